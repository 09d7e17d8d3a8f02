''' <summary>
''' AZURIRANJE_BAZE_INFO
''' </summary>
Public Class frm_Akcije_AZURIRANJE_BAZE_INFO

    ''' <summary>
    ''' Setting DialogResult on a form shown as a dialog closes it, so Escape acts like the cancel
    ''' button.
    ''' </summary>
    Private Sub Frm_DB_Update_Info_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the two version labels; call it before the form is shown so the user sees both values.
    ''' </summary>
    Public Sub SetData( _
                    ByVal in_pritario_verzija As String, _
                    ByVal in_baza_verzija As String _
                )
        Try
            lbl_verzija_pritario.Text = in_pritario_verzija
            lbl_verzija_baza_podataka.Text = in_baza_verzija
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Try
            ' Only a Yes answer sets OK and closes the dialog; No leaves the form open so the user
            ' can still cancel.
            If MessageBox.Show("Ažuriranje baze podataka na aktualnu verziju Pritario programa?", _
                             "Info", _
                             MessageBoxButtons.YesNo, _
                             MessageBoxIcon.Question _
                            ) = Windows.Forms.DialogResult.Yes Then
                DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel is the result the caller receives when the update is declined, the same result Escape
    ''' gives.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
