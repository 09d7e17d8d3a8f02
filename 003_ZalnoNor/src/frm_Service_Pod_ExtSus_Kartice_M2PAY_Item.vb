''' <summary>
''' Edits one cls_settings_ext_sust_kartice_m2pay_item in a modal dialog with three text boxes. A
''' caller may first pass an existing item to DisplayData to fill the boxes. UltraButton_OK_Click
''' then checks that no box is blank, builds a new object from the trimmed texts, stores it in
''' Var_Current_M2Pay_Obj and closes with OK, so the caller reads the result from that public field
''' after ShowDialog returns. txt_tip_uredaja can be filled from a selection list through F4 or a
''' click, and the other two boxes can use the shared touch keyboard. Display_GUI switches between
''' on-screen buttons for non-PC program types and an F-key hint label for PC.
''' </summary>
Public Class frm_Service_Pod_ExtSus_Kartice_M2PAY_Item

    ''' <summary>
    ''' Starts as an empty item, so the field is never Nothing even if DisplayData is not called.
    ''' DisplayData replaces it with the caller's reference, and OK replaces it with a freshly built
    ''' object.
    ''' </summary>
    Public Var_Current_M2Pay_Obj As New cls_settings_ext_sust_kartice_m2pay_item

    Sub New()

        Try
            InitializeComponent()
            ' Must run after InitializeComponent, because it styles and shows or hides controls
            ' that exist only once that call has created them.
            Call Display_GUI()
        Catch ex As Exception
            ' Each handler logs with its own fixed numeric prefix, so a log entry shows which
            ' handler failed.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Frm_M2Pay_Kartice_Item_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Captions are applied before focus is set, so the first field gets focus and the
            ' matching hint text from txt_ALL_GotFocus.
            Call Me.SetAllStaticStrings()
            txt_tip_uredaja.Select()
            txt_tip_uredaja.Focus()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Frm_M2Pay_Kartice_Item_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                ' Setting DialogResult on a form shown with ShowDialog closes it, so Escape works
                ' like the Cancel button.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F10 Then
                Call memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                Call memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' Passing Nothing is harmless because the OK handler uses neither sender nor e, so
                ' F9 runs the same validation and save as the button.
                Call UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' The window caption and the headline label use the same string.
            Me.Text = str_frmM2Pay_Item_Caption

            lbl_stat1.Text = str_PT_TIP_UREDAJA
            lbl_stat2.Text = str_PT_SERIJSKI_BROJ
            lbl_stat3.Text = str_PT_OPIS

            ' lab_F_options holds the general hint here, and txt_ALL_GotFocus later swaps it for
            ' the field being edited.
            lbl_headline.Text = str_frmM2Pay_Item_Caption

            lab_F_options.Text = str_frmM2Pay_Item_Foptions

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub ResetAllTextBoxesAndlabels()
        Try

            ' Clears only the visible boxes, while Var_Current_M2Pay_Obj keeps whatever it last
            ' held.
            txt_tip_uredaja.Text = ""
            txt_serijski_broj.Text = ""
            txt_opis.Text = ""

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayData(inObj As cls_settings_ext_sust_kartice_m2pay_item)
        Try

            ' Keeps the caller's reference itself. The form never writes into it, because OK
            ' builds a separate object. If inObj is Nothing, the field is set to Nothing and the
            ' next line throws, which ends in the error box below.
            Var_Current_M2Pay_Obj = inObj

            txt_tip_uredaja.Text = inObj.Tip_Uredaja
            txt_serijski_broj.Text = inObj.SerijskiBroj
            txt_opis.Text = inObj.Opis

        Catch ex As Exception
            ' Unlike most handlers here, this one shows the error to the user before logging it.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call frm.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tip_uredaja)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_serijski_broj)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_opis)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            '-------------- DISPLAY Select Buttons  --------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' On PC the touch buttons are hidden and the F-key hint is shown, and other
                ' program types get the reverse.
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lab_F_options.Visible = True
            Else
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lab_F_options.Visible = False
            End If
            '--------------------------------------------------------------

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_tip_uredaja.KeyDown, txt_serijski_broj.KeyDown, txt_opis.KeyDown
        Try
            Dim obj = CType(sender, TextBox)

            ' SelectNextControl here moves only between tab stops, includes nested controls and
            ' wraps around. Enter or Down moves forward, and Up moves backward.
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down) Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.F4 Then
                ' F4 opens the selection list only in the device type box and is ignored in the
                ' other two.
                If obj.Name = "txt_tip_uredaja" Then
                    Call StartOptions_SELECT_TIP_UREDAJA()
                End If
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_Click(sender As System.Object, e As System.EventArgs) Handles txt_tip_uredaja.Click, txt_serijski_broj.Click, txt_opis.Click
        Try

            ' On PC the fields are edited by plain typing, so clicks open neither the list nor the
            ' touch keyboard.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim objtxt = CType(sender, TextBox)
            Select Case objtxt.Name
                Case "txt_tip_uredaja"
                    StartOptions_SELECT_TIP_UREDAJA()

                Case "txt_serijski_broj"
                    ' The keyboard gets the current text, the box's MaxLength and a prompt. The
                    ' text is replaced only when the keyboard returns OK, so cancelling keeps the
                    ' old value, and focus goes back to the box either way.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_serijski_broj.Text, txt_serijski_broj.MaxLength, str_frmM2Pay_Item_Keyboard_SERIJSKI_BROJ)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_serijski_broj.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_serijski_broj.Select()
                    txt_serijski_broj.Focus()

                Case "txt_opis"
                    ' Same flow as the serial number box, with the description prompt.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_opis.Text, txt_opis.MaxLength, str_frmM2Pay_Item_Keyboard_OPIS)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then txt_opis.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_opis.Select()
                    txt_opis.Focus()

            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345008" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub txt_ALL_GotFocus(sender As System.Object, e As System.EventArgs) Handles txt_tip_uredaja.GotFocus, txt_serijski_broj.GotFocus, txt_opis.GotFocus
        Try
            Dim txt = CType(sender, TextBox)

            ' Applies the focused style first. The hint and keyboard button then depend on which
            ' box gained focus.
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt)

            Select Case txt.Name
                Case "txt_tip_uredaja"
                    ' The device type comes from a list rather than typing, so this box shows the
                    ' select hint and hides the keyboard button.
                    lab_F_options.Text = str_frmM2Pay_Item_Foptions_Select
                    UltraButton_Keyboard.Visible = False

                Case Else
                    lab_F_options.Text = str_frmM2Pay_Item_Foptions

                    ' The empty branch leaves the keyboard button hidden on PC, as Display_GUI set
                    ' it.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    Else
                        UltraButton_Keyboard.Visible = True
                    End If
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_serijski_broj.LostFocus, txt_opis.LostFocus, txt_tip_uredaja.LostFocus
        Try
            Dim txt = CType(sender, TextBox)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try

            ' Every box is required after trimming, so whitespace alone counts as empty. The first
            ' empty box shows the shared message and leaves the dialog open without changing
            ' Var_Current_M2Pay_Obj.
            If txt_tip_uredaja.Text.Trim = "" Then
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmM2Pay_Item_MsgBox_Error_NotAllFilled, Enum_MessageBox.MSG_ERROR)
                Call frm.ShowDialog()
                frm.Dispose()
                Exit Sub
            End If

            If txt_serijski_broj.Text.Trim = "" Then
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmM2Pay_Item_MsgBox_Error_NotAllFilled, Enum_MessageBox.MSG_ERROR)
                Call frm.ShowDialog()
                frm.Dispose()
                Exit Sub
            End If

            If txt_opis.Text.Trim = "" Then
                Dim frm As New frm_Pub_MESSAGEBOX(str_frmM2Pay_Item_MsgBox_Error_NotAllFilled, Enum_MessageBox.MSG_ERROR)
                Call frm.ShowDialog()
                frm.Dispose()
                Exit Sub
            End If

            ' A new object is built instead of changing the one given to DisplayData, so the
            ' caller's original is untouched unless it takes the result.
            Dim NewObj As New cls_settings_ext_sust_kartice_m2pay_item

            NewObj.Tip_Uredaja = txt_tip_uredaja.Text.Trim
            NewObj.SerijskiBroj = txt_serijski_broj.Text.Trim
            NewObj.Opis = txt_opis.Text.Trim

            Var_Current_M2Pay_Obj = NewObj

            ' Closes the modal dialog with OK, which tells the caller that Var_Current_M2Pay_Obj
            ' holds the entered values.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' The exception text goes through mod_public_Get_DBase_ErrorMessage before being
            ' shown, and the raw text is logged.
            Dim DBaseMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(DBaseMessage, Enum_MessageBox.MSG_ERROR)
            Call frm.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Keyboard_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' Reuses the click handler with the focused box as sender, so the keyboard or list
            ' opens for that box. If the active control is not a TextBox, the cast throws and the
            ' error is only logged.
            Dim c As Control = Me.ActiveControl
            Dim txtbox As TextBox = CType(c, TextBox)
            Call txt_ALL_Click(txtbox, Nothing)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' Same forward move as the Enter and Down keys in txt_All_KeyDown.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' Same backward move as the Up key.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOptions_SELECT_TIP_UREDAJA()
        Try

            ' A new list form is made on each call and disposed after use, unlike the shared
            ' memFrm keyboard. The enum value tells it which list it shows.
            Dim frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.M2PAY_TIP_UREDAJA
            Call frm.SetData(mod_datatables_get_M2PAY_TIP_UREDAJA)
            Call frm.ShowDialog()

            ' Only on OK is the selected row's "Name" cell copied into the box, and cancelling
            ' keeps the current text.
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                txt_tip_uredaja.Text = CType(frm.sel_SortByRow.Cells("Name").Value, String)
            End If
            frm.Dispose()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("8747345016" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
