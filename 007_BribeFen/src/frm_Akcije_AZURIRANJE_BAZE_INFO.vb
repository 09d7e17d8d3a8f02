''' <summary>
''' Shows a version string for the Pritario program and one for the database, and lets the user
''' confirm or decline a database update. The caller passes both strings through SetData and reads
''' the outcome from DialogResult. OK means the update was confirmed at a Yes/No prompt. Cancel
''' comes from the cancel button or the Escape key.
''' </summary>
Public Class frm_Akcije_AZURIRANJE_BAZE_INFO

    Private Sub Frm_DB_Update_Info_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult closes a form shown with ShowDialog, so Escape works the
                ' same way as the cancel button.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Both strings are written to the labels exactly as given, so call this before the form is
    ''' shown.
    ''' </summary>
    Public Sub SetData(ByVal in_pritario_verzija As String, ByVal in_baza_verzija As String)
        Try
            lbl_verzija_pritario.Text = in_pritario_verzija
            lbl_verzija_baza_podataka.Text = in_baza_verzija
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_update_Click(sender As System.Object, e As System.EventArgs) Handles btn_update.Click
        Try
            ' Answering No leaves DialogResult unset, so the form stays open and the user can
            ' still cancel.
            If MessageBox.Show("Ažuriranje baze podataka na aktualnu verziju Pritario programa?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
