''' <summary>
''' Edits a username and password held in the shared varConfig_EXT_SUSTAVI_GOCRYPTO object and
''' writes that object to a file in the application directory when the form closes. The constructor
''' styles the controls and then fills in the language strings. Each action can be started by a
''' function key or by a button, and both lead into the same StartOption_ methods. Those methods
''' change the config object in place, so nothing reaches disk until FormClosing runs. Every handler
''' catches its own exceptions and logs them with a distinct numeric code.
''' </summary>
Public Class frm_Service_Pod_ExtSus_GOCRYPTO

    ''' <summary>
    ''' InitializeComponent has to run first because Display_GUI and SetAllStaticStrings both use
    ''' designer controls. If any step throws, the error is logged under 45078000 and the form is
    ''' still constructed, possibly only partly styled.
    ''' </summary>
    Sub New()

        MyBase.New()

        Try
            InitializeComponent()

            ' GUI
            Display_GUI()

            ' Set Language Strings
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The save runs on every close, including Escape and Cancel. Any username or password entered
    ''' while the form was open is therefore kept even when the user leaves through Cancel.
    ''' </summary>
    Private Sub frm_Service_Pod_ExtSust_GoCrypto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Save Setup File
            modFile_SaveObject_Serialized(varConfig_EXT_SUSTAVI_GOCRYPTO, app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_GoCrypto)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_ExtSust_GoCrypto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            ' The keys F4, F6, F9 and Escape start the same actions as the four buttons. This
            ' matters in PC mode, where Display_GUI hides the buttons and only the F-option labels
            ' point the user to these keys.
            If e.KeyCode = Keys.Escape Then ' IZLAZ
                StartOption_EXIT()
            ElseIf e.KeyCode = Keys.F4 Then ' KORISNICKO_IME
                StartOption_KORISNICKO_IME()
            ElseIf e.KeyCode = Keys.F6 Then ' LOZINKA
                StartOption_LOZINKA()
            ElseIf e.KeyCode = Keys.F9 Then ' TEST
                StartOption_TEST()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "++++++++++++++++++++++++++++++++++++++++++++++++ GUI +++++++++++++++++++++++++++++++++++++++++++++++"

    ''' <summary>
    ''' All texts come from global language string variables. The window title and lbl_main use the
    ''' same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            ' Set Form Text
            Me.Text = str_Podes_GoCrypto_LblMain
            lbl_main.Text = str_Podes_GoCrypto_LblMain
            lbl_description.Text = str_Podes_GoCrypto_LblDescription

            lbl_stat1.Text = str_PT_KORISNICKO_IME
            lbl_stat2.Text = str_PT_LOZINKA
            lbl_F_options_1.Text = str_Podes_GoCrypto_Foptions_1
            lbl_F_options_2.Text = str_Podes_GoCrypto_Foptions_2

            Me.UltraButton_Lozinka.Text = str_Btn_LOZINKA
            Me.UltraButton_Korisnicko_Ime.Text = str_Btn_KORISNICKO_IME
            Me.UltraButton_Test.Text = str_Btn_TEST

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both values pass through mod_public_Get_StarsPasswordString, the same function the edit
    ''' methods use, so the labels look the same after an edit as after a refresh. The constructor
    ''' does not call this method.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try

            ' KorisnickoIme
            lbl_korisnicko_ime.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_GOCRYPTO.v_Korisnicko_Ime)

            ' Lozinka
            lbl_lozinka.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_GOCRYPTO.v_Lozinka)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Labels
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat2)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_korisnicko_ime)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_lozinka)
            ' opcije
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)

            ' Buttons
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Lozinka)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Korisnicko_Ime)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Test)

            ' For the PC program type, all four buttons are hidden and the two F-option labels are
            ' shown. Any other type does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.UltraButton_Korisnicko_Ime.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Lozinka.Visible = False
                Me.UltraButton_Test.Visible = False
                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True

            Else

                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Lozinka.Visible = True
                Me.UltraButton_Test.Visible = True
                Me.UltraButton_Korisnicko_Ime.Visible = True
                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "+++++++++++++++++++++++++++++++++++++++++++++ MAIN EVENT HANDLER ++++++++++++++++++++++++++++++++++++++"

    ''' <summary>
    ''' One handler serves all four buttons and picks the action by the control's Name string. If a
    ''' button is renamed in the designer, no Case matches and the click does nothing.
    ''' </summary>
    Private Sub UltraButton_MAIN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Korisnicko_Ime.Click, UltraButton_Lozinka.Click, UltraButton_Test.Click
        Try

            ' GRAB THE NAME OF THE BUTTON
            Select Case CType(sender, Infragistics.Win.Misc.UltraButton).Name

                Case "UltraButton_Korisnicko_Ime" : StartOption_KORISNICKO_IME()
                Case "UltraButton_Lozinka" : StartOption_LOZINKA()
                Case "UltraButton_Test" : StartOption_TEST()
                Case "UltraButton_Cancel" : StartOption_EXIT()


            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "++++++++++++++++++++++++++++++++++++++++++++++++ CONTENT +++++++++++++++++++++++++++++++++++++++++++++"

    Public Sub StartOption_KORISNICKO_IME()
        Dim KeyboardResult As String
        Try
            ' The input starts empty instead of showing the current value, so whatever is
            ' confirmed replaces the whole username.
            KeyboardResult = mod_INPUT.mod_Input_INSERT_TEXT("", CStr(20), str_Podes_GoCrypto_keyboard_Msg_UNOS_KORISNICKO_IME)
            ' When the keyboard returns the cancel sentinel, both the config and the label are
            ' left unchanged. Otherwise the new value goes into the shared config object, which is
            ' only saved on FormClosing.
            If KeyboardResult = str_SYS_KEYBOARD_CANCELED Then Exit Sub
            'Startup
            varConfig_EXT_SUSTAVI_GOCRYPTO.v_Korisnicko_Ime = KeyboardResult
            ' Display
            lbl_korisnicko_ime.Text = mod_PUBLIC_FUNCTIONS.mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_GOCRYPTO.v_Korisnicko_Ime)

        Catch ex As Exception
            ' This error path passes ex.Message, while the password and test methods pass
            ' ex.ToString to the same function.
            Dim DatabaseError As String = mod_public_Get_DBase_ErrorMessage(ex.Message)
            Dim MsgINSERT_ERROR As New frm_Pub_MESSAGEBOX(DatabaseError, Enum_MessageBox.MSG_ERROR)
            MsgINSERT_ERROR.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_LOZINKA()
        Dim KeyboardResult As String
        Try
            ' This follows the same flow as the username: the input starts empty, a cancel leaves
            ' everything unchanged, and any other result overwrites v_Lozinka and refreshes the
            ' masked label.
            KeyboardResult = mod_INPUT.mod_Input_INSERT_TEXT("", CStr(20), str_Podes_GoCrypto_keyboard_Msg_UNOS_LOZINKA)
            If KeyboardResult = str_SYS_KEYBOARD_CANCELED Then Exit Sub
            'Startup
            varConfig_EXT_SUSTAVI_GOCRYPTO.v_Lozinka = KeyboardResult
            ' Display
            lbl_lozinka.Text = mod_PUBLIC_FUNCTIONS.mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_GOCRYPTO.v_Lozinka)

        Catch ex As Exception
            Dim DatabaseError As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgINSERT_ERROR As New frm_Pub_MESSAGEBOX(DatabaseError, Enum_MessageBox.MSG_ERROR)
            MsgINSERT_ERROR.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_TEST()
        Try
            ' The user is asked first, and the test branch runs only when the question dialog
            ' closes with OK.
            Dim res_MsgTestQuestion As New frm_Pub_MESSAGEBOX(str_Podes_GoCrypto_MsgBox_TEST_ASK, Enum_MessageBox.MSG_QUESTION)
            res_MsgTestQuestion.ShowDialog()

            If res_MsgTestQuestion.DialogResult = DialogResult.OK Then

                ' This message is built from the test-error string plus fixed text. It reads
                ' neither the stored username nor the stored password.
                Dim result As New frm_Pub_MESSAGEBOX(str_Podes_GoCrypto_MsgBox_TEST_ERROR & vbNewLine & "Nepoznata adresa servera!", Enum_MessageBox.MSG_ERROR)
                result.ShowDialog()

            End If

        Catch ex As Exception
            Dim DatabaseError As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgINSERT_ERROR As New frm_Pub_MESSAGEBOX(DatabaseError, Enum_MessageBox.MSG_ERROR)
            MsgINSERT_ERROR.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EXIT()
        Try

            ' Setting DialogResult closes a form shown with ShowDialog. That raises FormClosing,
            ' so exiting also saves the config.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078010" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
