''' <summary>
''' Settings form that edits v_Lozinka in the shared varConfig_EXT_SUSTAVI_SOLVEVO object and writes
''' that object to disk when the form closes. The constructor styles the controls, then fills their
''' texts from the string variables. The same three actions, setting the value, the test dialogs and
''' exit, are reached by three buttons or by F6, F9 and Escape, and both paths call the same
''' StartOption_ methods. Edits go straight into the shared config object, so nothing is copied back
''' or committed separately. Each Catch logs its own numeric code, so a log entry points to the
''' handler that wrote it.
''' </summary>
Public Class frm_Service_Pod_ExtSus_SOLVEVO

#Region " CONSTRUCTOR, DESTRUCTOR,  --> frm_  "

    Public Sub New()
        ' InitializeComponent has to run first, because Display_GUI and SetAllStaticStrings both
        ' use controls that it creates. An exception here is only logged, so the form can still
        ' open only partly styled or labelled.
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            Call Display_GUI()

            Call SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078100" & vbNewLine & ex.ToString)
        End Try
    End Sub 'New

    Private Sub frm_Service_Pod_ExtSust_Solvevo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Runs on every close, including a Cancel through StartOption_EXIT. Any value already
            ' stored by StartOption_LOZINKA is therefore saved whichever way the user leaves the
            ' form.
            Call mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_EXT_SUSTAVI_SOLVEVO, app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_Solvevo)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078101" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_ExtSust_Solvevo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape, F6 and F9 lead to the same methods as the Cancel, Lozinka and Test buttons.
            ' In the PC layout from Display_GUI, those buttons are hidden and only these keys
            ' remain.
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                Call StartOption_EXIT()
            ElseIf e.KeyCode = Windows.Forms.Keys.F6 Then
                Call StartOption_LOZINKA()
            ElseIf e.KeyCode = Windows.Forms.Keys.F9 Then
                Call StartOption_TEST()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078102" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "      PUBLIC SUBs     "

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_Solvevo_LblMain
            Me.lbl_main.Text = str_Podes_Solvevo_LblMain
            Me.lbl_description.Text = str_Podes_Solvevo_LblDescription
            Me.lbl_stat2.Text = str_PT_LOZINKA
            Me.lbl_F_options_1.Text = str_Podes_Solvevo_Foptions_1
            Me.lbl_F_options_2.Text = str_Podes_Solvevo_Foptions_2
            Me.UltraButton_Lozinka.Text = str_Btn_LOZINKA
            Me.UltraButton_Test.Text = str_Btn_TEST

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078103" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayCurrentConfig()
        Try
            ' Shows the stored value through mod_public_Get_StarsPasswordString instead of the raw
            ' text. StartOption_LOZINKA uses the same call.
            Me.lbl_lozinka.Text = mod_PUBLIC_FUNCTIONS.mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_SOLVEVO.v_Lozinka)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078104" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat2)


            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_lozinka)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)


            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Lozinka)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Test)

            ' The layout has two modes. For the PC program type, the three buttons are hidden and
            ' the F-option labels are shown; for any other type it is the reverse. Controls
            ' outside this branch keep their Designer visibility.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Lozinka.Visible = False
                Me.UltraButton_Test.Visible = False
                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True
            Else
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Lozinka.Visible = True
                Me.UltraButton_Test.Visible = True
                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078105" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_MAIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Lozinka.Click, UltraButton_Test.Click, UltraButton_Cancel.Click
        Try
            ' Depends on sender being an UltraButton, since the Handles clause attaches only those
            ' three controls. Dispatch goes by the control's Name string, so renaming a button in
            ' the Designer makes its click fall through every Case and do nothing.
            Dim ObjSender As Infragistics.Win.Misc.UltraButton = sender
            Select Case ObjSender.Name
                Case "UltraButton_Lozinka"
                    Call StartOption_LOZINKA()

                Case "UltraButton_Test"
                    Call StartOption_TEST()

                Case "UltraButton_Cancel"
                    Call StartOption_EXIT()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078106" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "      SUBs SUBs, subs_FUNCTIONs  "

    Public Sub StartOption_LOZINKA()
        Try
            ' Opens the text input with an empty starting value. Anything returned other than the
            ' str_SYS_KEYBOARD_CANCELED sentinel is accepted, including an empty string.
            Dim objCheck As String = mod_Input_INSERT_TEXT("", 20, str_Podes_Solvevo_keyboard_Msg_UNOS_LOZINKA)
            If objCheck <> str_SYS_KEYBOARD_CANCELED Then
                ' Writes straight into the shared config object. It becomes persistent only when
                ' FormClosing serializes that object.
                varConfig_EXT_SUSTAVI_SOLVEVO.v_Lozinka = objCheck
                Me.lbl_lozinka.Text = mod_PUBLIC_FUNCTIONS.mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_SOLVEVO.v_Lozinka)
            End If

        Catch ex As Exception
            ' DEFINE *** ERROR MESSAGE
            Dim strMsg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            ' The error is shown to the user first and logged afterwards. The log write waits
            ' until the modal message box is dismissed.
            Dim objMSG As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(strMsg, Enum_MessageBox.MSG_ERROR)
            objMSG.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078108" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_TEST()
        Try
            ' An empty stored value stops the test with an error message before the confirmation
            ' question is asked.
            If varConfig_EXT_SUSTAVI_SOLVEVO.v_Lozinka = "" Then
                'PRIKAZ -->  Ovo polje ne može biti prazno!
                Dim objMSG As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Podes_Solvevo_MsgBox_TEST_ERROR_EMPTY_PASSWORD, Enum_MessageBox.MSG_ERROR)
                objMSG.ShowDialog()
                Exit Sub
            End If

            ' ASK -->  Želite li testirati vezu ??
            Dim objMSG_ASK As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Podes_Solvevo_MsgBox_TEST_ASK, Enum_MessageBox.MSG_QUESTION)
            objMSG_ASK.ShowDialog()
            ' Only an OK from the question dialog goes on; any other result ends the method
            ' without a further message.
            If objMSG_ASK.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim objMSG As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Podes_Solvevo_MsgBox_TEST_ERROR + vbNewLine + "Nepoznata adresa servera!", Enum_MessageBox.MSG_ERROR)
                objMSG.ShowDialog()
            End If


        Catch ex As Exception
            ' DEFINE *** ERROR MESSAGE
            Dim strMsg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim objMSG As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(strMsg, Enum_MessageBox.MSG_ERROR)
            objMSG.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078109" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EXIT()
        Try
            ' Setting DialogResult is what closes the form when it is shown modally. FormClosing
            ' still runs afterwards and saves the config.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078110" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
