' Shows a modal dialog for entering or editing one text entry and saving it to the database. The
' caller calls SetData with an ID, the current text and a dialog mode, shows the form, and on an
' OK result reads Var_Nap_ID and Var_Nap_Name. On OK the text must be non-empty after trimming and
' must pass the Android special-character check; it is then inserted or updated according to the
' mode. The PC program type gets F-key hints, and the other type gets on-screen buttons and a
' touch keyboard.
Imports ZalnoNor.mod_CONSTANTS
Public Class frm_Osnovno_NAPOMENE_Item

    ''' <summary>
    ''' Set only by SetData and read only on OK. VIEW_NEW inserts and VIEW_EDIT updates; any other
    ''' value writes nothing but still closes with OK.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode

    'OUTPUT
    Public Var_Nap_ID As Integer
    Public Var_Nap_Name As String

    ''' <summary>
    ''' Styling and captions are applied here, before Load and before SetData can fill the textbox.
    ''' </summary>
    Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()

            Call SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Osnovno_Napomene_Item_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Puts the caret in the name box on open, so typing and Enter go straight to it.
            txt_name.Select()
            txt_name.Focus()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Osnovno_Napomene_Item_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a modal form closes it, so Escape acts like Cancel. F10 and
            ' F11 open the shared calculator and calendar forms modally over this dialog.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                mod_STARTUP.memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                mod_STARTUP.memFrm_Calendar.ShowDialog()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Call before ShowDialog. Var_Nap_Name keeps the untrimmed input here, so after Cancel it
    ''' still holds what was passed in, unless OK already trimmed it during a failed attempt.
    ''' </summary>
    Sub SetData(ByVal in_ID As Integer, ByVal inText As String, ByVal in_ViewInfo As Enum_DialogMode)
        Try
            Me.enum_FormMode = in_ViewInfo

            Me.Var_Nap_ID = in_ID
            Me.Var_Nap_Name = inText

            Me.txt_name.Text = inText

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            Me.Text = frm_admin_OsnNapItem_Caption
            Me.lbl_stat1.Text = frm_admin_OsnNapItem_LblStat1
            Me.lbl_F_options.Text = frm_admin_OsnNapItem_Foptions
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            'Set BACKCOLOR for this form
            Me.BackColor = ObjSkin_FORMS.Form_BackColor '----------(GUI)-----------

            'SET GUI LABELS.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            'SET GUI TEXTBOXES
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_name)

            'SET GUI BUTTONS
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' The PC layout hides the touch buttons and shows the F-key label. Every other program
            ' type does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.lbl_F_options.Visible = True
            Else
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.lbl_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
   Handles txt_name.KeyDown
        Try
            Dim Textbox1 As TextBox = DirectCast(sender, TextBox)

            ' Enter submits exactly like the OK button. The Nothing arguments are never read by
            ' the OK handler.
            If e.KeyCode = Keys.Enter Then
                'DO IT
                Call UltraButton_OK_Click(Nothing, Nothing)

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) _
        Handles txt_name.Click
        Try
            ' On PC the textbox is typed into directly, so a click opens no keyboard.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim txt_NAME_Input As TextBox = DirectCast(sender, TextBox)

            Select Case txt_NAME_Input.Name
                Case "txt_name"
                    ' The shared keyboard form is seeded with the current text and the textbox
                    ' MaxLength, so its input limit matches the field.
                    Call mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(Me.txt_name.Text, Me.txt_name.MaxLength, frm_admin_OsnNapItem_Keyboard_INSERT_NAPOMENA)
                    Call mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    ' The text is replaced only when the keyboard returns OK; otherwise the
                    ' previous text stays. Focus is then returned to the box either way.
                    If mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        Me.txt_name.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    Me.txt_name.Select()
                    Me.txt_name.Focus()

                Case Else

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles txt_name.GotFocus
        Try
            Dim Textbox1 As TextBox = DirectCast(sender, TextBox)

            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(Textbox1)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles txt_name.LostFocus
        Try
            Dim Textbox1 As TextBox = DirectCast(sender, TextBox)

            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Textbox1)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) _
        Handles UltraButton_OK.Click
        Try

            ' Whitespace-only text counts as empty. DialogResult is left unset, so the dialog
            ' stays open for correction.
            If Me.txt_name.Text.Trim = "" Then
                'PRAZAN STRING
                Dim frmINFO As New frm_Pub_MESSAGEBOX(frm_admin_OsnNapItem_Msg_EMPTY_NARUDZBA, Enum_MessageBox.MSG_ERROR)
                Call frmINFO.ShowDialog()
                Call frmINFO.Dispose()

                Exit Sub
            End If

            ' The trimmed value is stored before the character check, so a rejected name still
            ' overwrites Var_Nap_Name.
            Me.Var_Nap_Name = Me.txt_name.Text.Trim

            'CHECK IF NAME CONTAINS ANDROID SPECIAL CHARS
            Dim bln_Name_ContainsAndroidSpecialChars As Boolean = False
            bln_Name_ContainsAndroidSpecialChars = mod_public_Check_Text_Contains_AndroidSpecialChars(Me.Var_Nap_Name)
            If bln_Name_ContainsAndroidSpecialChars = True Then
                Dim fmsg As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(frm_admin_OsnNapItem_Msg_Error_Naziv_AndroidCharError, Enum_MessageBox.MSG_ERROR)
                fmsg.ShowDialog()
                fmsg.Dispose()
                Exit Sub
            End If

            ' Insert returns the new row ID. The update result also replaces Var_Nap_ID, so the
            ' caller must read it after OK rather than assume the ID it passed in.
            If Me.enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_NEW Then
                Var_Nap_ID = var_DatabaseObject.DBase_Insert_NARUDZBE_NAPOMENA(Me.Var_Nap_Name)

            ElseIf Me.enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT Then
                Var_Nap_ID = var_DatabaseObject.DBase_Update_NARUDZBE_NAPOMENA(Me.Var_Nap_ID, Me.Var_Nap_Name)

            End If

            ' Reached only when no step above threw, so a database failure never yields an OK
            ' result.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Any failure, including a database error, is turned into a user-facing message by
            ' mod_public_Get_DBase_ErrorMessage, shown, and then logged. The form stays open.
            Dim str_msg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim frmE As New frm_Pub_MESSAGEBOX(str_msg, Enum_MessageBox.MSG_ERROR)
            Call frmE.ShowDialog()
            Call frmE.Dispose()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) _
        Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) _
       Handles UltraButton_Keyboard.Click
        Try
            ' If the active control is not a TextBox, the cast throws and the error is only
            ' logged, so no keyboard opens.
            Dim ctrl As Control = Me.ActiveControl

            Dim txt_NAME_Input As TextBox = CType(ctrl, TextBox)

            ' Reuses the click handler, which dispatches on the control name. Only txt_name opens
            ' the keyboard, and the PC check there applies here too.
            Call txt_ALL_Click(txt_NAME_Input, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7880013" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
