''' <summary>
''' Shows an error message dialog. The constructor builds the controls, styles them and loads the
''' fixed captions, then puts the passed message in lbl_err_description. On the PC program type the
''' OK button is hidden and a key hint label is shown instead, so the dialog is answered with Escape
''' or Enter. Every method catches exceptions and writes them to the error log with a numeric code.
''' </summary>
Public Class frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA

    Public Sub New(ByVal ErrorMsg As String)

        Try
            ' This call is required by the designer.
            InitializeComponent()


            'Set GUI
            Call Display_GUI()
            'Set All Static Strings
            Call SetAllStaticStrings()

            ' This is set after styling and the static strings so that they cannot overwrite it.
            ' If an earlier step throws, the catch skips this line and the message stays empty.
            lbl_err_description.Text = ErrorMsg

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("320933000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_PUBLIC_fiskalizacija_error_Info_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape gives Cancel and Enter gives OK. When the form is shown with ShowDialog,
            ' setting DialogResult closes it. Other keys are ignored.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("320933002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()

        Try

            ' The captions are read from shared string variables at call time. Because this method
            ' is public, calling it again after those values change refreshes the form.
            Me.Text = frmFiskConError_Caption
            lbl_description.Text = frmFiskConError_Description

            lab_F_options.Text = frmFiskConError_Fopt


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3320933003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("320933005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_ERROR(lbl_description)
            Call SET_GUI_FORMS_LABEL_ERROR(lbl_err_description)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)

            ' Exactly one of the two controls is visible. PC builds show the key hint label, and
            ' all other program types get a clickable OK button.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_OK.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_OK.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("320933006" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
