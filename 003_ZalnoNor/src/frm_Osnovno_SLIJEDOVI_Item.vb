''' <summary>
''' UNOS IZMJENA SLIJEDA OSNOVNE INFORMACIJE >> frm_Osn_Slijedovi
''' </summary>
''' <remarks></remarks>
Public Class frm_Osnovno_SLIJEDOVI_Item

#Region "DECLARATIONS"
    ''' <summary>
    ''' trenutni objekt koji se prikazuje/edituje na formi
    ''' </summary>
    ''' <remarks></remarks>
    Public Var_CurObj As cls_osn_SLIJED_Item
    ''' <summary>
    ''' status forme [EDIT ILI NEW] 
    ''' </summary>
    ''' <remarks></remarks>
    Dim enum_FormMode As mod_CONSTANTS.Enum_DialogMode
#End Region

#Region "GENERAL"

    ''' <summary>
    ''' Constructor styles the form right after the designer builds its controls, so colours and
    ''' button visibility are set before SetData fills the fields or the form is shown.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        Try

            InitializeComponent()
            Display_GUI()
            ' Add any initialization after the InitializeComponent() call.

        Catch ex As Exception
            ' Each handler logs under its own numeric prefix, so a log entry tells which handler
            ' failed; the exception is swallowed and the form stays open.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925000" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Osn_Narudzba_Slijedovi_Item_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Titles depend on enum_FormMode, so SetData must be called before the form is shown
            ' for the edit or new caption to appear.
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Osn_Narudzba_Slijedovi_Item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Escape and F9 mirror the Cancel and OK buttons, which stay hidden in PC mode, so on
            ' PC these keys are the way to close or confirm the dialog.
            If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel 'izlaz
            If e.KeyCode = Keys.F10 Then memFrm_Calculator.ShowDialog() 'kalkulator
            If e.KeyCode = Keys.F11 Then memFrm_Calendar.ShowDialog() 'kalendar
            ' Both arguments can be Nothing because the OK handler never reads them.
            If e.KeyCode = Keys.F9 Then UltraButton_OK_Click(Nothing, Nothing) 'potvrda

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Ucitava podatke za formu ...
    ''' </summary>
    ''' <param name="inObj"></param>
    ''' <param name="ViewInfo">status forme [EDIT ILI NEW]</param>
    ''' <remarks></remarks>
    Sub SetData(inObj As cls_osn_SLIJED_Item, ByVal ViewInfo As mod_CONSTANTS.Enum_DialogMode)
        Try

            ' The mode chosen here later picks both the caption in SetAllStaticStrings and, on OK,
            ' whether the record is updated or inserted.
            Me.enum_FormMode = ViewInfo
            ' The form keeps the caller's object itself, so on OK in edit mode the caller's
            ' instance holds the new Naziv and Oznaka.
            Me.Var_CurObj = inObj

            ' Setting the Oznaka text below also runs its TextChanged check, so a value not
            ' starting with a letter shows as empty and one that does shows in upper case.
            Me.txt_naziv_slijeda.Text = Var_CurObj.Naziv
            Me.txt_oznaka_slijeda.Text = Var_CurObj.Oznaka

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Postavlja sve statick stringove i labele na formi ...
    ''' </summary>
    ''' <remarks></remarks>
    Sub SetAllStaticStrings()
        Try

            Me.lbl_stat1.Text = mod_LANGUAGE.str_PT_NAZIV_SLIJEDA
            Me.lbl_stat2.Text = mod_LANGUAGE.str_PT_OZNAKA_SLIJEDA

            Me.lbl_F_options.Text = mod_LANGUAGE.frm_admin_SlijedItem_Foptions

            ' Only the edit and new modes set a caption; any other mode leaves the designer's
            ' title and headline text.
            Select Case Me.enum_FormMode
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = mod_LANGUAGE.frm_admin_SlijedItem_LblMain_Edit
                    Me.lbl_main.Text = mod_LANGUAGE.frm_admin_SlijedItem_LblMain_Edit

                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = mod_LANGUAGE.frm_admin_SlijedItem_LblMain_New
                    Me.lbl_main.Text = mod_LANGUAGE.frm_admin_SlijedItem_LblMain_New
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Podesava orgriz stranice i grafiku ...
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat2)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_naziv_slijeda)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_oznaka_slijeda)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' PC builds rely on the physical keyboard: the touch buttons are hidden and the label
            ' listing the F-key shortcuts is shown instead; other builds show the buttons and hide
            ' that label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.lbl_F_options.Visible = True
            Else
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925005" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "METHODS"


    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        txt_oznaka_slijeda.KeyDown, txt_naziv_slijeda.KeyDown

        Try
            Dim txtSender As TextBox = CType(sender, TextBox)

            ' SelectNextControl moves forward through tab stops, looks into nested containers and
            ' wraps, so Enter or Down on the last field goes back to the first.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925007" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles _
        txt_oznaka_slijeda.Click, _
        txt_naziv_slijeda.Click

        Try
            ' On PC a click on a field opens nothing; other builds open the full touch keyboard
            ' for the clicked field.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Exit Sub

            Else

                Dim txtSender As TextBox = CType(sender, TextBox)

                ' The field is picked by control name, so renaming either TextBox makes its click
                ' fall into the empty Case Else.
                Select Case txtSender.Name
                    Case "txt_naziv_slijeda"
                        ' The keyboard dialog gets the current text, the field's MaxLength as its
                        ' limit and a caption naming the field.
                        memFrm_Touch_Keyboard_FULL.SetData(Me.txt_naziv_slijeda.Text, Me.txt_naziv_slijeda.MaxLength, frm_admin_SlijedItem_Keyboard_NAZIV)
                        memFrm_Touch_Keyboard_FULL.ShowDialog()
                        ' The field is only overwritten when the keyboard closes with OK; any
                        ' other result keeps the old text.
                        If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then Me.txt_naziv_slijeda.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                        ' Focus goes back to the field after the modal keyboard closes, so the
                        ' got-focus styling is applied again.
                        Me.txt_naziv_slijeda.Select()
                        Me.txt_naziv_slijeda.Focus()

                    Case "txt_oznaka_slijeda"
                        memFrm_Touch_Keyboard_FULL.SetData(Me.txt_oznaka_slijeda.Text, Me.txt_oznaka_slijeda.MaxLength, frm_admin_SlijedItem_Keyboard_OZNAKA)
                        memFrm_Touch_Keyboard_FULL.ShowDialog()
                        If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then Me.txt_oznaka_slijeda.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                        Me.txt_oznaka_slijeda.Select()
                        Me.txt_oznaka_slijeda.Focus()

                    Case Else
                        'nista ...
                End Select

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925008" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles _
        txt_naziv_slijeda.GotFocus, _
        txt_oznaka_slijeda.GotFocus
        Try

            Dim txtSender As TextBox = DirectCast(sender, TextBox)
            ' Got-focus and lost-focus styling come in pairs from the GUI module, so the active
            ' field looks different from the other one.
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txtSender)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925009" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles _
        txt_naziv_slijeda.LostFocus, _
        txt_oznaka_slijeda.LostFocus
        Try

            Dim txtSender As TextBox = DirectCast(sender, TextBox)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txtSender)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub txt_oznaka_slijeda_TextChanged(sender As Object, e As EventArgs) Handles txt_oznaka_slijeda.TextChanged
        Try

            Dim txtSender As TextBox = CType(sender, TextBox)

            ' Only the first character is tested; CChar of an empty string yields the null
            ' character, which is not a letter, so empty text stays empty and text starting with a
            ' digit or symbol is cleared.
            If Not Char.IsLetter(CChar(txtSender.Text)) Then
                txtSender.Text = ""
            Else
                ' Assigning the upper-case text raises TextChanged once more; the text is then
                ' already upper case, so the second pass changes nothing. Typing "b" ends as "B".
                txtSender.Text = txtSender.Text.ToUpper()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925011" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub txt_oznaka_slijeda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_oznaka_slijeda.KeyPress
        Try

            ''allow only letters or !!! CONTROL CHARACTER (BACKSPACE, DELETE, etc.)
            Dim txtSender As TextBox = CType(sender, TextBox)

            If Not Char.IsControl(e.KeyChar) Then
                ' Every printable key replaces the whole field with that one character, and
                ' control keys such as Backspace are left to the TextBox; the TextChanged check
                ' then keeps or clears it.
                txtSender.Text = CStr(e.KeyChar)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try

            ' Both fields are checked after trimming, so a name of only spaces counts as empty;
            ' the message box is disposed after it closes and the dialog stays open.
            If Me.txt_naziv_slijeda.Text.Trim = "" Then
                Dim F_MsgBox As New frm_Pub_MESSAGEBOX(frm_admin_SlijedItem_Msg_EMPTY_NAME, Enum_MessageBox.MSG_ERROR)
                F_MsgBox.ShowDialog()
                F_MsgBox.Dispose()
                Exit Sub
            End If

            If Me.txt_oznaka_slijeda.Text.Trim = "" Then
                Dim F_MsgBox As New frm_Pub_MESSAGEBOX(frm_admin_SlijedItem_Msg_EMPTY_OZNAKA, Enum_MessageBox.MSG_ERROR)
                F_MsgBox.ShowDialog()
                F_MsgBox.Dispose()
                Exit Sub
            End If

            ' Trimmed values are written to the object only after both checks pass, so a refused
            ' OK leaves the object unchanged.
            Me.Var_CurObj.Naziv = Me.txt_naziv_slijeda.Text.Trim
            Me.Var_CurObj.Oznaka = Me.txt_oznaka_slijeda.Text.Trim

            ' The database call runs only for the edit and new modes; for any other mode the
            ' object is updated in memory and the dialog still closes with OK.
            If Me.enum_FormMode = Enum_DialogMode.VIEW_EDIT Then

                var_DatabaseObject.DBase_Update_NARUDZBE_SLIJEDOVI(Me.Var_CurObj)

            ElseIf Me.enum_FormMode = Enum_DialogMode.VIEW_NEW Then

                ' In new mode the object returned by the insert replaces the current one, so after
                ' OK the caller should read Var_CurObj again instead of its own reference.
                Me.Var_CurObj = var_DatabaseObject.DBase_Insert_NARUDZBE_SLIJEDOVI(Me.Var_CurObj)

            End If


            ' DialogResult is set only when validation and the database call both succeed; an
            ' exception skips this line and keeps the dialog open.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Database errors are turned into a user message by the public functions module and
            ' shown before the full exception text is logged.
            Dim strEx As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim F_MsgBox As New frm_Pub_MESSAGEBOX(strEx, Enum_MessageBox.MSG_ERROR)
            F_MsgBox.ShowDialog()
            F_MsgBox.Dispose()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925013" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925014" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' The keyboard button acts on whichever control has focus; if that control is not a
            ' TextBox the cast throws and the exception is logged, so no keyboard opens.
            Dim temp_control As Control = Me.ActiveControl
            Dim temp_text As TextBox = CType(temp_control, TextBox)
            ' The focused TextBox is passed as the sender, so the click handler picks the field by
            ' its name exactly as if it had been tapped.
            txt_ALL_Click(temp_text, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925015" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' The Down button acts like the Down key in a field: it moves forward through tab
            ' stops and wraps.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925016" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' The Up button moves backward through tab stops and wraps, so Up on the first field
            ' selects the last one.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("925017" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Class
