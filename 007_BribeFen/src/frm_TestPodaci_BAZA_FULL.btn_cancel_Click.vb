' Asks the user to confirm stopping test database creation and, on OK, sets the form's cancel
' flag, showing any error in a message box.
Imports System.Security.Cryptography
Imports System.Data.SqlClient

Partial Public Class frm_TestPodaci_BAZA_FULL

    Inherits System.Windows.Forms.Form


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        Try

            ' Cancel or closing the dialog returns early, leaving the flag unchanged.
            If MessageBox.Show("Zaustavljanje postupka kreiranja testne baze podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Return

            ' Only sets the flag; nothing here stops work directly.
            Me.IsCanceled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class
