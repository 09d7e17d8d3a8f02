''' <summary>
''' Shows an error dialog with a caller-supplied detail text under skinned, localized labels, and
''' closes it with DialogResult Cancel from either the OK button or Escape. The constructor styles
''' the controls and picks which close hint to show, then sets the captions, then the detail text.
''' Each step logs its exception with a numeric prefix instead of rethrowing, so the dialog can
''' still appear partly set up.
''' </summary>
Public Class frm_Pub_MESSAGEBOX_ERROR_WITH_DESC

    Public Sub New(ByVal ErrorMsg As String)
        Try
            InitializeComponent()

            '  l10n
            Call Display_GUI()
            Call SetAllStaticStrings()
            ' Shares the Try with the two calls above, so if either of them throws, this line is
            ' skipped and the detail box stays empty.
            txt_detals.Text = ErrorMsg

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("377933000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_PUBLIC_error_description_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Other keys are ignored; setting DialogResult closes the form when it was shown with
            ' ShowDialog.
            If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("377933002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()

        Try
            Me.Text = frmErrorDesc_Caption

            lbl_main.Text = frmErrorDesc_LblMain
            lbl_description.Text = frmErrorDesc_LblDescription
            lab_F_options.Text = frmErrorDesc_Fopt

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3320933003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click

        Try

            ' Returns Cancel, the same result as Escape, so callers cannot tell the two ways of
            ' closing apart.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("377933005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)

            ' For PC the OK button is hidden and the F-options hint is shown instead; every other
            ' program type gets the button.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_OK.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_OK.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("377933006" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
