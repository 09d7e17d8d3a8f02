' Lets the user type or load SQL script text, confirm it, and hand it to the shared wait dialog,
' which runs it as a SQL_SCRIPT job and reports back. The start handler reads the result and error
' text from that dialog after it closes. A second button fills the editor with a prepared script
' instead of running anything. Escape closes the form with Cancel, and the exit button closes it
' with OK.
Imports SolriBex.mod_constants


Public Class frm_Akcije_SQL_SKRIPTE

    Private Sub frm_akcije_SQL_FromFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Selecting and focusing the editor on load puts the caret there, so the user can
            ' start typing at once.
            txt_SQL.Select()
            txt_SQL.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frm_akcije_SQL_FromFile_KeyDown(ByVal sender As Object, _
                      ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult closes this modal form, so Escape returns Cancel to the caller
            ' rather than the OK that the exit button sets.
            If e.KeyCode = Keys.Escape Then Me.DialogResult = DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_start_script_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_start_script.Click
        Try
            ' Text made only of whitespace counts as empty and is rejected before the confirmation
            ' prompt or any execution.
            If txt_SQL.Text.Trim = "" Then
                MessageBox.Show("Greška u izvođenju SQL skripte. Skripta ne može biti prazana tekst.", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If MessageBox.Show("pokretanje SQL skripte?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then Exit Sub

            ' The wait dialog does the actual work: it gets the job type and the raw script text,
            ' and its DialogResult after ShowDialog signals success. On failure, its m_bw_ErrMess
            ' text is appended to the error message. Using disposes it only after both have been
            ' read.
            Using ofrmWAIT As New frm_pub_WAIT
                ofrmWAIT.var_Enum_DB_WAIT = Enum_DB_WAIT.SQL_SCRIPT
                ofrmWAIT.ArgumentObj_1 = txt_SQL.Text
                ofrmWAIT.ShowDialog()

                If ofrmWAIT.DialogResult = DialogResult.OK Then
                    MessageBox.Show("Postupak izvršavanje SQL skripte uspješno završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Postupak izvršavanje SQL skripte završen sa greškom." + vbNewLine + ofrmWAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_SQL_update_porezi_ID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_SQL_update_porezi_ID.Click
        Try
            ' Replaces any existing editor text with a prepared script; nothing runs until the
            ' user presses the start button.
            txt_SQL.Text = ""
            txt_SQL.Text = txt_SQL.Text + "---------------------------------------------------------- " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "--- postavljanje PDV PNP ID iz tablice artikala u tablicu " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "--- racuni_stavke " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "--- nakon ovoga je potrebno napraviti popravak racuna " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "--- da se nove vrijednosti poreza preracunaju. " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "---------------------------------------------------------- " + vbNewLine

            txt_SQL.Text = txt_SQL.Text + vbNewLine
            ' Each UPDATE…FROM…INNER JOIN copies one tax foreign key, PDV then PNP, from the
            ' matching ARTIKLI row into RACUNI_STAVKE. Items with no matching article are left
            ' unchanged.
            txt_SQL.Text = txt_SQL.Text + "UPDATE RACUNI_STAVKE " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "SET rs_gpdv_id_fk = ARTIKLI.ar_pdv_fk FROM RACUNI_STAVKE INNER JOIN " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "ARTIKLI ON RACUNI_STAVKE.rs_artikal_id_fk = ARTIKLI.ar_id_pk " + vbNewLine

            txt_SQL.Text = txt_SQL.Text + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "UPDATE RACUNI_STAVKE " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "SET rs_gpnp_id_fk = ARTIKLI.ar_pnp_fk FROM RACUNI_STAVKE INNER JOIN " + vbNewLine
            txt_SQL.Text = txt_SQL.Text + "ARTIKLI ON RACUNI_STAVKE.rs_artikal_id_fk = ARTIKLI.ar_id_pk"
       
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Try
            ' Closes with OK whether or not a script was run.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
