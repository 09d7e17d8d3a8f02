' Asks the user to tick which data groups to delete. OK, Cancel and Escape only set DialogResult,
' which closes the form when it is shown with ShowDialog and leaves the checkbox states for the
' caller to read.
Imports System.Windows.Forms
Public Class frm_Akcije_BRISANJE_TABLICA_ASK
    ''' <summary>
    ''' Escape counts as Cancel. The form gets key presses here only when KeyPreview is on or no
    ''' child control has focus.
    ''' </summary>
    Private Sub frm_Akcije_BRISANJE_TABLICA_ASK_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each button sets DialogResult instead of calling Close, so the caller can tell which button
    ''' ended the dialog.
    ''' </summary>
    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_CANCEL_Click(sender As Object, e As EventArgs) Handles btn_CANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Ticks all thirteen delete checkboxes. When a checkbox is added, it must also be added to
    ''' btn_unselect_all_Click.
    ''' </summary>
    Private Sub btn_select_all_Click(sender As Object, e As EventArgs) Handles btn_select_all.Click
        Me.chk_delete_ACTIVITY_LOG.Checked = True
        Me.chk_delete_DNEVNI_POLOG.Checked = True
        Me.chk_delete_INVENTURA.Checked = True
        Me.chk_delete_IZDATNICE.Checked = True
        Me.chk_delete_OTPISI.Checked = True
        Me.chk_delete_PRIMKE.Checked = True
        Me.chk_delete_RACUNI.Checked = True
        Me.chk_delete_RESERVATION.Checked = True
        Me.chk_delete_PONUDE.Checked = True
        Me.chk_delete_KONZUMACIJE.Checked = True
        Me.chk_delete_NARUDZBE.Checked = True
        Me.chk_delete_START_LOG.Checked = True
        Me.chk_delete_OTVORENI_RACUNI.Checked = True
    End Sub

    ''' <summary>
    ''' Mirrors select-all by clearing the same thirteen checkboxes.
    ''' </summary>
    Private Sub btn_unselect_all_Click(sender As Object, e As EventArgs) Handles btn_unselect_all.Click
        Me.chk_delete_ACTIVITY_LOG.Checked = False
        Me.chk_delete_DNEVNI_POLOG.Checked = False
        Me.chk_delete_INVENTURA.Checked = False
        Me.chk_delete_IZDATNICE.Checked = False
        Me.chk_delete_OTPISI.Checked = False
        Me.chk_delete_PRIMKE.Checked = False
        Me.chk_delete_RACUNI.Checked = False
        Me.chk_delete_RESERVATION.Checked = False
        Me.chk_delete_PONUDE.Checked = False
        Me.chk_delete_KONZUMACIJE.Checked = False
        Me.chk_delete_NARUDZBE.Checked = False
        Me.chk_delete_START_LOG.Checked = False
        Me.chk_delete_OTVORENI_RACUNI.Checked = False
    End Sub
End Class
