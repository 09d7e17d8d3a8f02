' Lets the user replace or reset two shared images, the company logo and the bill image, and shows
' each in its own picture box. The constructor styles the form, sets its texts and loads the
' current images from the shared config variables. Buttons and the F2, F4, F6 and F8 keys both
' route to the same four StartOption methods. A browse loads a chosen file into the shared
' variable, clears its default flag, shows it and saves it as JPEG in the application directory. A
' delete asks for confirmation, removes that file, restores a built-in resource image and sets the
' default flag back.
Option Explicit On
Public Class frm_Service_Pod_Ispis_LOGO
    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Me.Display_GUI()
            Call Me.SetAllStaticStrings()

            ' The picture boxes mirror the shared config images, which the StartOption methods
            ' later replace, so the form starts by showing whatever is currently in use.
            picbox_logo.Image = varConfig_COMP_LOGO_BMP
            picbox_bill_image.Image = varConfig_BILL_IMAGE_BMP

            ' Both browse methods share this one dialog, so the same title and the .jpg-only
            ' filter apply to the logo and to the bill image.
            OpenFileDialog_Logo.Title = str_Podes_FrmLogo_OpenFile_BMP
            OpenFileDialog_Logo.Filter = "Image files (*.jpg)|*.jpg"
        Catch ex As Exception
            ' Failures during construction are logged and not rethrown, so the form can still open
            ' with only part of its setup done.
            Call mod_log_ErrorFileWrite("2096400" & vbCrLf & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' F2 and F4 act on the bill image, while F6 and F8 act on the logo. Keys are the only way in
    ''' when Display_GUI hides the buttons.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_Logo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'Close
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                ' On a form shown with ShowDialog, setting DialogResult closes it.
                DialogResult = Windows.Forms.DialogResult.Cancel

                'EDIT - F2 button
            ElseIf e.KeyCode = Windows.Forms.Keys.F2 Then
                StartOption_IZMJENA_BILL_IMAGE()

                'DELETE - F4 button
            ElseIf e.KeyCode = Windows.Forms.Keys.F4 Then
                StartOption_BRISI_BILL_IMAGE()


                'EDIT - F6 button
            ElseIf e.KeyCode = Windows.Forms.Keys.F6 Then
                StartOption_IZMJENA_LOGO()

                'DELETE - F8 button
            ElseIf e.KeyCode = Windows.Forms.Keys.F8 Then
                StartOption_BRISI_LOGO()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2096401" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_FrmLogo_LblMain
            lbl_headline.Text = str_Podes_FrmLogo_LblMain

            lbl_stat_1.Text = str_Podes_FrmLogo_Lbl_Stat_1
            lbl_stat_2.Text = str_Podes_FrmLogo_Lbl_Stat_2

            UltraButton_Browse_Logo.Text = str_Btn_ODABERI_LOGO
            UltraButton_Delete_Logo.Text = str_Btn_BRISI_LOGO

            UltraButton_Browse_BillImage.Text = str_Btn_ODABERI_SLIKU_ZA_RACUN
            UltraButton_Delete_BillImage.Text = str_Btn_BRISI_SLIKU_ZA_RACUN

            lbl_F_options_1.Text = str_Podes_FrmLogo_Foptions_1
            lbl_F_options_2.Text = str_Podes_FrmLogo_Foptions_2
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2096403" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)


            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Browse_Logo)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Delete_Logo)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Browse_BillImage)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Delete_BillImage)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' Exactly one input style is visible. On the PC program type the buttons are hidden
            ' and the F-key hint labels are shown, and on any other type it is the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Browse_Logo.Visible = False
                UltraButton_Delete_Logo.Visible = False

                UltraButton_Browse_BillImage.Visible = False
                UltraButton_Delete_BillImage.Visible = False

                UltraButton_Cancel.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_Browse_Logo.Visible = True
                UltraButton_Delete_Logo.Visible = True

                UltraButton_Browse_BillImage.Visible = True
                UltraButton_Delete_BillImage.Visible = True

                UltraButton_Cancel.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2096404" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        UltraButton_Browse_Logo.Click, _
        UltraButton_Delete_Logo.Click, _
        UltraButton_Browse_BillImage.Click, _
        UltraButton_Delete_BillImage.Click, _
        UltraButton_Cancel.Click

        Try
            ' The cast throws for a sender that is not an UltraButton, and that error is caught
            ' and logged. Dispatch goes by the control's Name string, so renaming a button in the
            ' designer leaves it falling through the Select with no action.
            Dim oUltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case oUltraButton.Name

                Case "UltraButton_Browse_Logo"
                    Call StartOption_IZMJENA_LOGO()

                Case "UltraButton_Delete_Logo"
                    Call StartOption_BRISI_LOGO()

                Case "UltraButton_Browse_BillImage"
                    Call StartOption_IZMJENA_BILL_IMAGE()

                Case "UltraButton_Delete_BillImage"
                    Call StartOption_BRISI_BILL_IMAGE()

                Case "UltraButton_Cancel"
                    DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2096406" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_IZMJENA_LOGO()
        Try
            'open dialog
            If OpenFileDialog_Logo.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' If loading the file throws, nothing has changed yet. If the later save throws,
                ' the shared variable, the flag and the display are already updated but the file
                ' on disk is not.
                varConfig_COMP_LOGO_BMP = mod_public_Get_Image_From_file(OpenFileDialog_Logo.FileName)
                varConfig_COMP_LOGO_DEFAULT = False

                picbox_logo.Image = varConfig_COMP_LOGO_BMP

                ' The image is written as JPEG to a fixed file name in the application directory,
                ' overwriting any earlier choice.
                Call mod_public_Save_Image_To_file(varConfig_COMP_LOGO_BMP, app_directory & "\" & str_CONFIG_FILE_NAME_company_logo, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2096409" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_BRISI_LOGO()
        Try
            'ako je logo vec default, ne radi nista
            If varConfig_COMP_LOGO_DEFAULT = True Then
                Exit Sub
            End If

            'upita ga dali bas zeli brisat tj vratiti default
            Dim CMD As New frm_Pub_MESSAGEBOX(str_Podes_FrmLogo_MsgBox_AskDelete, Enum_MessageBox.MSG_QUESTION)
            CMD.ShowDialog()

            ' Only OK resets the image. Any other result leaves the image, the flag and the file
            ' as they were.
            If CMD.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The returned Boolean is not checked, so the in-memory reset below happens
                ' whatever the delete reports.
                Dim bConfig_CompLogo As Boolean = modFile_DeleteFile(app_directory & "\" & str_CONFIG_FILE_NAME_company_logo)

                ' The logo and the bill image both fall back to this same built-in resource image.
                varConfig_COMP_LOGO_BMP = My.Resources.img_bluepos_logo_300_x_100
                varConfig_COMP_LOGO_DEFAULT = True
                picbox_logo.Image = varConfig_COMP_LOGO_BMP

            End If
            ' The message box is disposed after both confirm and cancel, but an exception thrown
            ' before this line skips it.
            CMD.Dispose()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2096410" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_IZMJENA_BILL_IMAGE()
        Try
            'open dialog
            If OpenFileDialog_Logo.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' This mirrors the logo browse, but it uses the bill image variable, the bill
                ' image flag and the bill image file name.
                varConfig_BILL_IMAGE_BMP = mod_public_Get_Image_From_file(OpenFileDialog_Logo.FileName)
                varConfig_BILL_IMAGE_DEFAULT = False

                picbox_bill_image.Image = varConfig_BILL_IMAGE_BMP

                Call mod_public_Save_Image_To_file(varConfig_BILL_IMAGE_BMP, app_directory & "\" & str_CONFIG_FILE_NAME_bill_logo, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2096409" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_BRISI_BILL_IMAGE()
        Try
            'ako je logo vec default, ne radi nista
            If varConfig_BILL_IMAGE_DEFAULT = True Then
                Exit Sub
            End If

            'upita ga dali bas zeli brisat tj vratiti default
            Dim CMD As New frm_Pub_MESSAGEBOX(str_Podes_FrmLogo_MsgBox_AskDelete, Enum_MessageBox.MSG_QUESTION)
            CMD.ShowDialog()

            If CMD.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Only the bill image file is removed. The logo file is left untouched.
                Dim bConfig_BillLogo As Boolean = modFile_DeleteFile(app_directory & "\" & str_CONFIG_FILE_NAME_bill_logo)

                ' Resetting to the shared resource image means the bill image and the logo look
                ' the same until one of them is replaced again.
                varConfig_BILL_IMAGE_BMP = My.Resources.img_bluepos_logo_300_x_100
                varConfig_BILL_IMAGE_DEFAULT = True
                picbox_bill_image.Image = varConfig_BILL_IMAGE_BMP

            End If
            CMD.Dispose()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2096410" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
