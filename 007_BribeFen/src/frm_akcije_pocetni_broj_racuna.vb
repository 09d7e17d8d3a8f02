''' <summary>
''' Dialog that lets the user pick a starting receipt number, asks for confirmation, and closes with
''' OK only when the user confirms. After the dialog returns OK, the caller reads the chosen number
''' from SelBroj.
''' </summary>
Public Class frm_akcije_pocetni_broj_racuna

    ''' <summary>
    ''' Set only on confirmed OK, so ignore it after Cancel.
    ''' </summary>
    Public SelBroj As Integer

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try

            DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Try

            ' Answering No leaves the dialog open for another attempt.
            If MessageBox.Show("Potvrdite postavljanje početnog broja računa?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                SelBroj = Convert.ToInt32(num_broj.Value)

                ' Assigning DialogResult closes a modal form.
                DialogResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
