''' <summary>
''' A settings dialog for one external service's account: a username, a password and an email
''' address, all held in the shared object varConfig_EXT_SUSTAVI_MOJ_E_RACUN. The constructor styles
''' the controls and sets their captions. The current values appear only after a caller runs
''' DisplayCurrentConfig. Buttons and function keys both lead to the StartOption_ routines, which
''' prompt for a value and write it straight into the shared object. Any close, including Escape or
''' Cancel, passes through FormClosing, which serializes that object to a file in app_directory, so
''' accepted edits are saved even when the dialog is cancelled.
''' </summary>
Public Class frm_Service_Pod_ExtSus_ERACUN_MOJ_E_RACUN

#Region "Form Handlers"
    Public Sub New()

        ' InitializeComponent must run first because the next two calls read and change controls
        ' it creates. A failure here is only logged, so the form is still built, though it may be
        ' partly styled.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            Call Display_GUI()

            SetAllStaticStrings()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45078300" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Service_Pod_ExtSust_Moj_E_Racun_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' The whole object is written, not just the changed fields, and the write happens
            ' whatever DialogResult is set. Failures are logged without stopping the close.
            Call modFile_SaveObject_Serialized(varConfig_EXT_SUSTAVI_MOJ_E_RACUN, app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_MojERacun)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45078301" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Service_Pod_ExtSust_Moj_E_Racun_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Escape, F4, F6 and F8 do the same work as Cancel, Korisnicko_Ime, Lozinka and Email.
            ' In PC mode the buttons are hidden, so these keys are the only way in. Other keys are
            ' ignored.
            If e.KeyCode = Keys.Escape Then
                Call StartOption_EXIT()
            ElseIf e.KeyCode = Keys.F4 Then
                Call StartOption_KORISNICKO_IME()
            ElseIf e.KeyCode = Keys.F6 Then
                Call StartOption_LOZINKA()
            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOption_EMAIL()
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45078302" & vbCrLf & ex.ToString)
        End Try

    End Sub
#End Region

#Region "Functions - Public"
    ''' <summary>
    ''' This is public so the captions can be applied again. The window title and the headline use
    ''' the same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try
            Me.Text = str_Podes_Moj_ERacun_LblMain
            lbl_main.Text = str_Podes_Moj_ERacun_LblMain
            lbl_description.Text = str_Podes_Moj_ERacun_LblDescription
            lbl_stat1.Text = str_PT_KORISNICKO_IME
            lbl_stat2.Text = str_PT_LOZINKA
            lbl_stat3.Text = str_PT_EMAIL
            lbl_F_options_1.Text = str_Podes_Moj_ERacun_Foptions_1
            lbl_F_options_2.Text = str_Podes_Moj_ERacun_Foptions_2
            UltraButton_Lozinka.Text = str_Btn_LOZINKA
            UltraButton_Email.Text = str_Btn_EMAIL
            UltraButton_Korisnicko_Ime.Text = str_Btn_KORISNICKO_IME
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45078303" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The username and password are masked with star strings and the email is shown as stored.
    ''' Nothing in this class calls this method, so the opener must call it before showing the form.
    ''' </summary>
    Public Sub DisplayCurrentConfig()

        Try
            lbl_korisnicko_ime.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Korisnicko_Ime)
            lbl_lozinka.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka)
            lbl_email.Text = varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Email
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45078304" & vbCrLf & ex.ToString)
        End Try

    End Sub
#End Region

#Region "Functions - Private"
    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_korisnicko_ime)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_lozinka)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_email)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Lozinka)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Korisnicko_Ime)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Email)

            'mope biti promjena po komitentima ovisno o korisnickim potrebama
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraButton_Korisnicko_Ime.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Lozinka.Visible = False
                UltraButton_Email.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                UltraButton_Lozinka.Visible = True
                UltraButton_Email.Visible = True
                UltraButton_Korisnicko_Ime.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45078305" & vbCrLf & ex.ToString)
        End Try

    End Sub
#End Region

#Region "Options"
    Private Sub UltraButton_MAIN_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Email.Click, UltraButton_Korisnicko_Ime.Click, UltraButton_Lozinka.Click, UltraButton_Cancel.Click

        Try

            Dim SenderButton As Infragistics.Win.Misc.UltraButton
            SenderButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' The dispatch matches on the control's Name string. A button renamed in the designer
            ' matches no Case and its click does nothing.
            Select Case SenderButton.Name

                Case "UltraButton_Korisnicko_Ime"
                    Call StartOption_KORISNICKO_IME()

                Case "UltraButton_Lozinka"
                    Call StartOption_LOZINKA()

                Case "UltraButton_Email"
                    Call StartOption_EMAIL()

                Case "UltraButton_Cancel"
                    Call StartOption_EXIT()

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45078306" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_KORISNICKO_IME()

        Try
            ' The prompt opens empty, not with the stored name. Anything other than the cancel
            ' sentinel is accepted, including an empty string, which replaces the old value.
            Dim enteredPassword As String = mod_Input_INSERT_TEXT("", Enum_FORM_INPUT_MODE.MODE_PASSWORD, str_Podes_Moj_ERacun_keyboard_Msg_UNOS_KORISNICKO_IME)

            If (enteredPassword <> str_SYS_KEYBOARD_CANCELED) Then
                varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Korisnicko_Ime = enteredPassword
                lbl_korisnicko_ime.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Korisnicko_Ime)
            End If
        Catch ex As Exception
            ' The user sees a message built from the exception text, and the full exception goes
            ' to the error log.
            Dim tmpString As String = mod_public_Get_DBase_ErrorMessage(ex.Message)
            Dim Dialog As New frm_Pub_MESSAGEBOX(tmpString, Enum_MessageBox.MSG_ERROR)
            Dialog.ShowDialog()
            Call mod_log_ErrorFileWrite("45078307" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_LOZINKA()

        Try
            ' Same flow as the username: the prompt opens blank, and the value is stored unless
            ' the input was cancelled.
            Dim enteredPassword As String = mod_Input_INSERT_TEXT("", Enum_FORM_INPUT_MODE.MODE_PASSWORD, str_Podes_Moj_ERacun_keyboard_Msg_UNOS_LOZINKA)

            If (enteredPassword <> str_SYS_KEYBOARD_CANCELED) Then
                varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka = enteredPassword
                lbl_lozinka.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka)
            End If
        Catch ex As Exception
            Dim tmpString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Dialog As New frm_Pub_MESSAGEBOX(tmpString, Enum_MessageBox.MSG_ERROR)
            Dialog.ShowDialog()
            Call mod_log_ErrorFileWrite("45078308" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_EMAIL()

        Try
            Dim str_EnteredEMAIL As String
            ' Unlike the other two prompts, this one opens with the current email filled in, so
            ' the user can edit it rather than retype it.
            str_EnteredEMAIL = mod_Input_INSERT_TEXT(varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Email, Enum_FORM_INPUT_MODE.MODE_PASSWORD, str_eracun_Keyboard_Msg_UNOS_EMAIL)

            If (str_EnteredEMAIL <> str_SYS_KEYBOARD_CANCELED) Then
                ' Only an address that passes this check reaches the config. A rejected entry is
                ' shown back to the user followed by the format error, and the stored email stays
                ' as it was.
                Dim validateEmail As Boolean = mod_public_Check_Email_Address(str_EnteredEMAIL)

                If (validateEmail = True) Then
                    varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Email = str_EnteredEMAIL
                    lbl_email.Text = varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Email
                Else
                    Dim Dialog As New frm_Pub_MESSAGEBOX(str_EnteredEMAIL & " - " & frm_EmailRecipients_Msg_EmailFormatError, Enum_MessageBox.MSG_ERROR)
                    Dialog.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Dim tmpString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Dialog As New frm_Pub_MESSAGEBOX(tmpString, Enum_MessageBox.MSG_ERROR)
            Dialog.ShowDialog()
            Call mod_log_ErrorFileWrite("45078309" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_EXIT()

        Try
            ' Setting DialogResult on a form shown with ShowDialog closes it. That raises
            ' FormClosing, which saves the configuration.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45078310" & vbCrLf & ex.ToString)
        End Try

    End Sub
#End Region

End Class
