''' <summary>
''' Shows whether fiscalization is switched on in the shared configuration and lets the user run an
''' echo test against the fiscal web service. The constructor styles the controls first and then
''' fills in their texts; DisplayCurrentConfig is public but not called from within the form, so the
''' code that opens the form must call it to set the status label. The Escape, F5 and F8 keys and
''' the three buttons lead to the same three StartOption methods, so both ways of giving input
''' behave the same. Each handler catches its own exceptions and writes them to the error log with
''' its own code.
''' </summary>
Public Class frm_Service_Pod_Fiskal_STATUS

    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            ' If either call throws, the exception is logged and construction still completes, so
            ' the form can open with only part of its styling or text applied.
            call SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434000" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

    Private Sub frm_fisk_info_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Any key other than these three falls through with no action.
            Select Case e.KeyCode

                Case Keys.Escape
                    Call StartOption_EXIT()
                Case Keys.F5
                    Call StartOption_TURN_ON_OFF()
                Case Keys.F8
                    Call StartOption_TEST()

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434003" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' Texts are read from module-level strings each time this runs, so calling it again
            ' picks up values changed since construction.
            Me.Text = str_Podes_FiskInfo_Caption
            lbl_main.Text = str_Podes_FiskInfo_LblMain
            lbl_F_options_1.Text = str_Podes_FiskInfo_Foptions_1
            lbl_F_options_2.Text = str_Podes_FiskInfo_Foptions_2
            UltraButton_Test.Text = str_Btn_TEST_WEB_POSLUZITELJA
            UltraButton_Turn_OnOff.Text = str_Btn_TURN_ON_OFF_FISKALIZACIJA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434004" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

    Public Sub DisplayCurrentConfig()
        Try

            ' Only this shared flag decides the label: True gives the started text in the skin's
            ' OK colour, False gives the not-started text in the error colour.
            If varConfig_FISKALIZACIJA.v_UseFiskalizacija Then
                Me.lbl_description.Text = str_Podes_FiskInfo_STARTED
                Me.lbl_description.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                Me.lbl_description.Text = str_Podes_FiskInfo_NOT_STARTED
                Me.lbl_description.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434005" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Test)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Turn_OnOff)

            'VISIBLE
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Turn_OnOff.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Test.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                UltraButton_Test.Visible = True
                UltraButton_Turn_OnOff.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434006" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_MAIN_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Turn_OnOff.Click,
    UltraButton_Test.Click
        Try

            Dim btn_clicked As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is by the control's Name string, so renaming a button in the designer makes
            ' its clicks fall through silently.
            Select Case btn_clicked.Name
                Case "UltraButton_Test"
                    Call StartOption_TEST()
                Case "UltraButton_Turn_OnOff"
                    Call StartOption_TURN_ON_OFF()
                Case "UltraButton_Cancel"
                    Call StartOption_EXIT()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434008" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_TEST()
        Try
            'Ljudska potvrda
            Dim CustomMsgBox As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Podes_FiskInfo_MsgBox_Ask_TEST, Enum_MessageBox.MSG_QUESTION)
            ' The question dialog blocks; any result other than OK cancels the test before
            ' anything is sent.
            Dim dlgAnswer As System.Windows.Forms.DialogResult = CustomMsgBox.ShowDialog()
            CustomMsgBox.Dispose()
            If dlgAnswer <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            Dim Fiskal_EchoObj As New cls_fis_ECHO
            Fiskal_EchoObj.EchoMessage = "BluePOS_ECHO"
            ' The wait form receives the configured host name, the ECHO service kind, the echo
            ' request, the demo flag and the database object, and performs the call while it is
            ' shown modally.
            Dim frm_Pub_Wait_Fiskal As frm_Pub_WAIT_FISKALIZACIJA_RACUNI = New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName,
                                                                                                     Nothing,
                                                                                                     Enum_WebService_Info.ECHO,
                                                                                                     Fiskal_EchoObj,
                                                                                                     varConfig_LICENCE_WORK.var_ADD_DEMO,
                                                                                                     var_DatabaseObject)
            frm_Pub_Wait_Fiskal.ShowDialog()
            ' Repaints this form and processes pending messages so the area under the closed wait
            ' form is redrawn before the result dialog opens.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' CType throws InvalidCastException if the result object is of another type, which
            ' sends control to the Catch below.
            Fiskal_EchoObj = CType(frm_Pub_Wait_Fiskal.var_ResultObject, cls_fis_ECHO)
            ' Success is judged only by an empty error description from the wait form, not by the
            ' contents of the echo result.
            If frm_Pub_Wait_Fiskal.Var_ErrorDescription <> "" Then
                'Greska u testiranju
                Dim CustomMsgBoxErr As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Podes_FiskInfo_MsgBox_ERROR & " - " & frm_Pub_Wait_Fiskal.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                CustomMsgBoxErr.ShowDialog()
                CustomMsgBoxErr.Dispose()
            Else
                'Uspjesan test
                Dim CustomMsgBoxOk As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Podes_FiskInfo_MsgBox_TEST_OK, Enum_MessageBox.MSG_INFO)
                CustomMsgBoxOk.ShowDialog()
                CustomMsgBoxOk.Dispose()
            End If
            frm_Pub_Wait_Fiskal.Dispose()

        Catch ex As Exception
            ' The user sees a message built from ex.Message, while the log receives the full
            ' exception text with its stack trace.
            Dim strMsg As String = mod_public_Get_DBase_ErrorMessage(ex.Message)
            Dim CustomMsgBox As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(strMsg, Enum_MessageBox.MSG_ERROR)
            CustomMsgBox.ShowDialog()
            CustomMsgBox.Dispose()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434009" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_TURN_ON_OFF()
        Try

            Dim CustomMsgBox As frm_Pub_MESSAGEBOX
            ' This always shows an error dialog and returns; the fiscalization flag is never
            ' changed here, so the status shown by DisplayCurrentConfig stays the same.
            CustomMsgBox = New frm_Pub_MESSAGEBOX("Odabranu opciju nije moguće mijenjati! Fiskalizacija je uvijek uključena u BluePOS sustavu!", Enum_MessageBox.MSG_ERROR)
            CustomMsgBox.ShowDialog()
            Exit Sub

        Catch ex As Exception
            Dim strMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim CustomMsgBox As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(strMsg, Enum_MessageBox.MSG_ERROR)
            CustomMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434010" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EXIT()
        Try
            ' When the form is shown with ShowDialog, setting DialogResult closes it and returns
            ' Cancel to the caller; Escape and the Cancel button both end up here.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2555434011" & vbNewLine &
                                       ex.ToString)
        End Try
    End Sub

End Class
