''' <summary>
''' A settings form for editing a token and an email address held in the shared object
''' varConfig_EXT_SUSTAVI_IE_RACUNI, which it writes to a configuration file when it closes. The
''' constructor styles the controls, chooses between on-screen buttons and F-key hint labels, and
''' sets all fixed texts. The Escape, F4 and F8 keys and the three buttons all lead into the same
''' StartOption methods. Each edit is written straight into the shared object and its label. The
''' constructor never calls DisplayCurrentConfig, so a caller must call it to fill the value labels
''' before showing the form.
''' </summary>
Public Class frm_Service_Pod_ExtSus_ERACUN_IE_RACUN
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            '===============================================================================================================
            '
            ' SETUP GUI, LABELS, INPUTS
            Display_GUI()
            ' Display_GUI handles styling and visibility and this call handles texts, so the two
            ' do not depend on each other's order; each catches its own errors, so only a failure
            ' in InitializeComponent reaches the catch below.
            SetAllStaticStrings()
            '
            '===============================================================================================================

            ' Add any initialization after the InitializeComponent() call.

        Catch ex As Exception
            ' Each method logs with its own numeric code, so a log entry points back to the exact
            ' method that failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134100" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ======================================================================================================================================

    Private Sub frm_Service_Pod_ExtSust_IERacuni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving happens on every close, including Escape and Cancel, so edits made through
        ' StartOption_TOKEN or StartOption_EMAIL are kept even then; if saving throws, the error
        ' is only logged and the form still closes because e.Cancel is never set.
        Try
            '================================================================================================================================
            '
            ' SAVE CHANGES TO CONFIGURATION FILE
            modFile_SaveObject_Serialized(varConfig_EXT_SUSTAVI_IE_RACUNI, app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_IERacuni)
            '
            '================================================================================================================================

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134101" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Pod_ExtSust_IERacuni_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' These shortcuts work whatever the program type, even when Display_GUI has hidden the
            ' hint labels and shown the buttons instead.
            If e.KeyCode = Keys.Escape Then
                StartOption_EXIT()
            ElseIf e.KeyCode = Keys.F4 Then
                StartOption_TOKEN()
            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_EMAIL()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134102" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            '===============================================================================================================================================================================================
            '
            ' SET FORM TEXT
            Me.Text = str_Podes_IERacuni_LblMain

            ' SET STATIC STRINGS
            lbl_description.Text = str_Podes_IERacuni_LblDescription
            ' The label numbering skips 2, and only lbl_stat1 and lbl_stat3 are styled in
            ' Display_GUI.
            lbl_stat1.Text = str_PT_TOKEN
            lbl_stat3.Text = str_PT_EMAIL
            lbl_F_options_1.Text = str_Podes_IERacuni_Foptions_1
            lbl_F_options_2.Text = str_Podes_IERacuni_Foptions_2

            ' BUTTONS
            UltraButton_Token.Text = str_Btn_TOKEN
            UltraButton_Email.Text = str_Btn_EMAIL

            '
            '===============================================================================================================================================================================================
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134103" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The token is passed through mod_public_Get_StarsPasswordString before it is shown, while the
    ''' email is shown as stored; StartOption_TOKEN uses the same call so the label looks the same
    ''' after an edit.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            '=====================================================================================================================================================================
            '
            ' SHOW CURRENT CONFIGURATION
            lbl_token.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_IE_RACUNI.v_Token)
            lbl_email.Text = varConfig_EXT_SUSTAVI_IE_RACUNI.v_Email
            '
            '=====================================================================================================================================================================
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134104" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            '=====================================================================================================================================================================================================================================================================
            '
            ' FORM BACKGROUND COLOR
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' SET FONT AND COLOR, POSITION ON FORM...
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            ' Static labels name the fields, and the MAIN-styled labels hold the values.
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_MAIN(lbl_token)
            SET_GUI_FORMS_LABEL_MAIN(lbl_email)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Token)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Email)
            '
            '=====================================================================================================================================================================================================================================================================

            '=========================================================================================================================
            '
            ' SHOW LABELS AND BUTTONS FOR KEYBOARD-MODE ONLY
            '
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' A PC program type hides all three buttons and shows the F-key hint labels
                ' instead; any other type does the reverse, so exactly one of the two control sets
                ' is visible.
                UltraButton_Token.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Email.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                UltraButton_Email.Visible = True
                UltraButton_Token.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If
            '
            '=========================================================================================================================
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134105" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ======================================================================================================================================

    Private Sub UltraButton_MAIN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_Token.Click, UltraButton_Email.Click, UltraButton_Cancel.Click
        Try
            ' If the sender is not an UltraButton, CType throws, and the error is logged.
            Dim btn_MAIN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The dispatch matches on the control's Name string, so renaming a button in the
            ' designer would send its clicks to the empty Case Else without any error.
            Select Case btn_MAIN.Name

                Case "UltraButton_Token"
                    StartOption_TOKEN()

                Case "UltraButton_Email"
                    StartOption_EMAIL()

                Case "UltraButton_Cancel"
                    StartOption_EXIT()

                Case Else

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134106" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_TOKEN()
        Try
            '=== MODIFY CONFIGURATION ON SCREEN ===================================================================================================================================================
            Dim str_CHK_Insert_String As String = mod_Input_INSERT_TEXT("", 40, str_Podes_IERacuni_keyboard_Msg_UNOS_TOKEN)
            ' A cancelled entry returns the sentinel str_SYS_KEYBOARD_CANCELED and leaves the
            ' configuration unchanged; any other result, an empty one included, replaces the
            ' stored token.
            If str_CHK_Insert_String <> str_SYS_KEYBOARD_CANCELED Then
                varConfig_EXT_SUSTAVI_IE_RACUNI.v_Token = str_CHK_Insert_String
                lbl_token.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_IE_RACUNI.v_Token)
            End If
            '=========================================================================================================================================================================================
        Catch ex As Exception
            ' ERROR BOX
            Dim str_Message As String = mod_public_Get_DBase_ErrorMessage(ex.Message)
            ' Unlike the other handlers, the two edit options also tell the user about a failure
            ' through a modal error box, with the text derived from the exception message.
            Dim frm_Message As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_Message.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134107" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EMAIL()
        Try
            Dim str_CHK_Insert_String As String = mod_Input_INSERT_TEXT(varConfig_EXT_SUSTAVI_IE_RACUNI.v_Email, 50, str_Podes_IERacuni_keyboard_Msg_UNOS_EMAIL)
            ' Same rule as for the token: only the cancel sentinel leaves the email unchanged, and
            ' a blank entry clears it.
            If str_CHK_Insert_String <> str_SYS_KEYBOARD_CANCELED Then
                varConfig_EXT_SUSTAVI_IE_RACUNI.v_Email = str_CHK_Insert_String
                lbl_email.Text = varConfig_EXT_SUSTAVI_IE_RACUNI.v_Email
            End If
        Catch ex As Exception
            ' ERROR BOX
            Dim str_Message As String = mod_public_Get_DBase_ErrorMessage(ex.Message)
            Dim frm_Message As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_Message.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134108" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EXIT()
        Try
            ' When the form is shown with ShowDialog, setting DialogResult closes it, which raises
            ' FormClosing and therefore saves the configuration.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("408134109" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
