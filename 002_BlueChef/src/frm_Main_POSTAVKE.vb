' Partial settings form whose constructor builds its controls, then runs display setup and
' static-text assignment, logging any failure with a numeric code before showing it in an error
' box; pressing Escape cancels the form.
Partial Public Class frm_Main_POSTAVKE
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New
        Try

            InitializeComponent()
            ' Runs after InitializeComponent so that the controls it touches already exist.
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1407000" & vbNewLine & ex.ToString())
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

    Private Sub frm_settings_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Setting DialogResult closes the form when it is shown modally.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1407001" & vbNewLine & ex.ToString())
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

End Class
