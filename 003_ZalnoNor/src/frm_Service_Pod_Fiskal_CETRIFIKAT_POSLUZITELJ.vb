' Shows a dialog that reports whether one specific root certificate is in the current user's
' trusted root store, and lets the user install it from a file in the application directory.
' Display_Certifikat_Info searches the store and stores the result in Is_Certifikat_Installed.
' StartOption_INSTALIRAJ_CERTIFIKAT reads that flag to refuse a repeat install, and after
' installing it calls Display_Certifikat_Info again to refresh the flag and the status label.
' Errors are logged with a code for each method, except during install, where they are shown to
' the user.
Imports System.Security.Cryptography.X509Certificates
Imports System
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Management

Public Class frm_Service_Pod_Fiskal_CETRIFIKAT_POSLUZITELJ

    ''' <summary>
    ''' Only Display_Certifikat_Info sets this flag, so it stays False until that method has run at
    ''' least once.
    ''' </summary>
    Public Is_Certifikat_Installed As Boolean = False

    ''' <summary>
    ''' Styling runs before the texts are set, and both sit in one Try, so a failure in Display_GUI
    ''' skips SetAllStaticStrings as well.
    ''' </summary>
    Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76902300" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' F8 starts the same install path as the install button, and it works even when that button is
    ''' hidden.
    ''' </summary>
    Private Sub frm_Service_Pod_Fiskal_CETRIFIKAT_PRODUKCIJSKI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOption_INSTALIRAJ_CERTIFIKAT()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76902301" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_Podes_Certifikat_Posluz_LblMain
            lbl_headline.Text = str_Podes_Certifikat_Posluz_LblMain
            lbl_description.Text = str_Podes_Certifikat_Posluz_Description
            lbl_stat_cert_info.Text = "cis.porezna-uprava.hr:"
            Me.UltraButton_Instaliraj_Certifikat.Text = str_Btn_INSTALIRAJ_CERTIFIKAT

            lbl_F_options.Text = str_Podes_Certifikat_Posluz_Foptions


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76902302" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub Display_GUI()
        Try

            'BACKROUND COLOR
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)

            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_cert_info)

            Call SET_GUI_FORMS_LABEL_STATIC2(lbl_status)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Instaliraj_Certifikat)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' In the PC program type the buttons are hidden and the function-key hints label is
            ' shown, so the keys are the only way to act; other types show the buttons and hide
            ' the hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Instaliraj_Certifikat.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True
            Else
                UltraButton_Instaliraj_Certifikat.Visible = True
                UltraButton_Cancel.Visible = True
                lbl_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76902303" & vbNewLine & ex.ToString)
        End Try


    End Sub

    Public Sub Display_Certifikat_Info()
        Try


            ' This is the current user's Root store, the same store the install writes to, so a
            ' fresh install is found by the next check.
            Dim certStore = New X509Store(StoreName.Root, StoreLocation.CurrentUser)

            certStore.Open(OpenFlags.MaxAllowed)
            Dim certCollection As X509Certificate2Collection
            ' Matches one fixed thumbprint with validOnly set to True, so a certificate that is
            ' present but fails chain validation is reported as not installed.
            certCollection = certStore.Certificates.Find(X509FindType.FindByThumbprint, "8DA6857A261F3F1E515003D2BD07069A2C8A3C6A", True)
            certStore.Close()

            ' An empty result marks the status as not installed and clears the flag; any match
            ' counts as installed.
            If certCollection.Count = 0 Then
                lbl_status.Text = str_NIJE_INSTALIRANO
                Call SET_GUI_FORMS_LABEL_ERROR(lbl_status)
                Is_Certifikat_Installed = False
            Else
                lbl_status.Text = str_INSTALIRANO
                Call SET_GUI_FORMS_LABEL_OK(lbl_status)
                Is_Certifikat_Installed = True
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76902304" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, which branches on the control's Name; renaming either
    ''' button would make its click do nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Instaliraj_Certifikat.Click, UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Dim Clicked_btn_name As String = btn.Name

            Select Case Clicked_btn_name

                Case "UltraButton_Instaliraj_Certifikat"
                    Call StartOption_INSTALIRAJ_CERTIFIKAT()

                Case "UltraButton_Cancel"
                    Call StartOption_EXIT()

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76902305" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_INSTALIRAJ_CERTIFIKAT()
        Try


            ' Relies on the flag from the last check instead of querying the store again.
            If Is_Certifikat_Installed = True Then

                Dim frmMsg As New frm_Pub_MESSAGEBOX(str_Podes_Certifikat_Posluz_MsgBox_AlreadyInstalled, Enum_MessageBox.MSG_ERROR)
                frmMsg.ShowDialog()
                Exit Sub
            End If

            Dim frmMsg2 As New frm_Pub_MESSAGEBOX(str_Podes_Certifikat_Posluz_MsgBox_Install_Ask, Enum_MessageBox.MSG_QUESTION)
            frmMsg2.ShowDialog()
            ' The store is only changed when the user answers OK to the question.
            If frmMsg2.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim cert_full_path = app_directory & "\" & str_CONFIG_FILE_NAME_Certifikat_Posluzitelj
                Dim cert As New X509Certificate2(cert_full_path)
                Dim certstore As New X509Store(StoreName.Root, StoreLocation.CurrentUser)
                certstore.Open(OpenFlags.MaxAllowed)
                ' Finally closes the store even if Add throws; the exception still reaches the
                ' outer Catch, and the refresh and success message are skipped.
                Try
                    certstore.Add(cert)
                Finally
                    certstore.Close()
                End Try

                ' Rechecks the store so the flag and label show the new state before the success
                ' message appears.
                Call Display_Certifikat_Info()

                Dim frmMsg3 As New frm_Pub_MESSAGEBOX(msgbox_startup_Certifikat_Posluzitelj_UspjesnoInstaliran, Enum_MessageBox.MSG_INFO)
                frmMsg3.ShowDialog()
            End If


        Catch ex As Exception
            ' Failures here, including a missing certificate file, are shown with the exception
            ' message and not written to the error log.
            Dim varMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varMsg.ShowDialog()
        End Try
    End Sub


    ''' <summary>
    ''' Gives the same Cancel result as the Escape key.
    ''' </summary>
    Public Sub StartOption_EXIT()
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76902307" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
