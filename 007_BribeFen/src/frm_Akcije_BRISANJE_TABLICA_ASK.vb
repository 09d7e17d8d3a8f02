''' <summary>
''' Dialog that lets the user tick which of eleven delete check boxes apply, then accept or cancel.
''' It performs no deletion itself: the caller reads DialogResult after ShowDialog returns and then
''' reads the boxes. The select and unselect buttons only toggle all boxes at once.
''' </summary>
Public Class frm_Akcije_BRISANJE_TABLICA_ASK

    ''' <summary>
    ''' Assigning DialogResult closes a form opened with ShowDialog and hands OK back, while the
    ''' check box states stay readable afterwards.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Cancel is returned the same way, leaving the boxes as ticked.
    ''' </summary>
    Private Sub btn_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CANCEL.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Ticks the same eleven boxes that btn_unselect_all_Click clears, so adding a box means
    ''' updating both lists.
    ''' </summary>
    Private Sub btn_select_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select_all.Click
        Me.chk_delete_ACTIVITY_LOG.Checked = True
        Me.chk_delete_DNEVNI_POLOG.Checked = True
        Me.chk_delete_INVENTURA.Checked = True
        Me.chk_delete_IZDATNICE.Checked = True
        Me.chk_delete_POCETNO_STANJE.Checked = True
        Me.chk_delete_ZPC.Checked = True
        Me.chk_delete_NARUDZBENICA.Checked = True
        Me.chk_delete_PONUDA.Checked = True
        Me.chk_delete_PRIMKE.Checked = True
        Me.chk_delete_RACUNI.Checked = True
        Me.chk_delete_START_LOG.Checked = True
    End Sub

    Private Sub btn_unselect_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_unselect_all.Click
        Me.chk_delete_ACTIVITY_LOG.Checked = False
        Me.chk_delete_DNEVNI_POLOG.Checked = False
        Me.chk_delete_INVENTURA.Checked = False
        Me.chk_delete_IZDATNICE.Checked = False
        Me.chk_delete_POCETNO_STANJE.Checked = False
        Me.chk_delete_ZPC.Checked = False
        Me.chk_delete_NARUDZBENICA.Checked = False
        Me.chk_delete_PONUDA.Checked = False
        Me.chk_delete_PRIMKE.Checked = False
        Me.chk_delete_RACUNI.Checked = False
        Me.chk_delete_START_LOG.Checked = False
    End Sub
End Class
