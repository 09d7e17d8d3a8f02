''' <summary>
''' Start dialog offering three choices. Each button only sets DialogResult, which closes a form
''' shown with ShowDialog and returns the choice to the caller: Yes for btn_UGO, No for btn_MAL and
''' Cancel for btn_EXIT.
''' </summary>
Public Class frm_Install_STARTUP
    '-- konstruktor 
    Public Sub New()
        '-- vizuelni dizajn
        Try
            InitializeComponent()
            ' Errors from building the form or filling this label are shown in a message box, and
            ' the constructor still finishes.
            lbl_verzija.Text = str_ZalnoNor_Setup_Version

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '-- Blue POS Ugostiteljstvo
    Private Sub btn_UGO_Click(sender As Object, e As EventArgs) Handles btn_UGO.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '-- Blue POS Maloprodaja
    Private Sub btn_MAL_Click(sender As Object, e As EventArgs) Handles btn_MAL.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.No

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '-- Exit
    Private Sub btn_EXIT_Click(sender As Object, e As EventArgs) Handles btn_EXIT.Click
        Try
            ' Cancel is also the result when the window is closed in any other way under
            ' ShowDialog.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
