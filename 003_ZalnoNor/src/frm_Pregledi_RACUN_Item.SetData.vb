' =====================================================================================================
' frm_Pregledi_RACUN_Item: SetData, which the bill lists call before ShowDialog (frm_Pregledi_RACUN_List_*,
' frm_Manag_RACUN_*, frm_Fisk2_RACUN_List, ...). No piece of the form held it: it keeps the bill in
' CurrentBill (which the print options read) and shows it - its labels, its items in the grid, the bill
' number as barcode. Written from the form's own controls and the fields of cls_main_RACUN.
' =====================================================================================================
Partial Public Class frm_Pregledi_RACUN_Item

    Public Sub SetData(ByVal inBill As cls_main_RACUN)
        Try
            CurrentBill = inBill
            If inBill Is Nothing Then Exit Sub

            lbl_broj.Text = inBill.Racun_Full_Nr
            lbl_vrijeme.Text = inBill.Nadnevak_Vrijeme.ToString("dd.MM.yyyy HH:mm:ss")
            lbl_nadnevak.Text = inBill.Nadnevak_Dan.ToString("dd.MM.yyyy")
            lbl_nadnevak_dospijeca.Text = DateText(inBill.Nadnevak_Dospijece)
            lbl_nadnevak_isporuke.Text = DateText(inBill.Nadnevak_Isporuke)
            lbl_konobar.Text = inBill.Konobar_Name
            lbl_stol.Text = inBill.Stol_Name
            lbl_kasa.Text = inBill.Kasa_Name
            lbl_napomena.Text = inBill.Napomena
            lbl_tvrtka.Text = inBill.Racun_Tvrtka_Name
            lbl_narucitelj.Text = inBill.Racun_Narucitelj_Name

            lbl_iznos.Text = inBill.Total_Ukupno.ToString("####,##0.00")
            lbl_iznos_bez_popusta.Text = inBill.Total_Bez_Popusta.ToString("####,##0.00")
            lbl_popust.Text = inBill.Popust.ToString("####,##0.00")
            lbl_PDV.Text = inBill.Total_PDV.ToString("####,##0.00")
            lbl_PNP.Text = inBill.Total_PNP.ToString("####,##0.00")

            lbl_placanje.Text = inBill.Racun_Placanje_Name
            lbl_placanje_1.Text = PaymentText(inBill.Racun_Placanje_1_ID, inBill.Racun_Placanje_1_Name, inBill.Racun_Placanje_1_IZNOS)
            lbl_placanje_2.Text = PaymentText(inBill.Racun_Placanje_2_ID, inBill.Racun_Placanje_2_Name, inBill.Racun_Placanje_2_IZNOS)
            lbl_placanje_3.Text = PaymentText(inBill.Racun_Placanje_3_ID, inBill.Racun_Placanje_3_Name, inBill.Racun_Placanje_3_IZNOS)

            ' Fiscalization of the bill
            lbl_fisk_uuid.Text = inBill.Fisk_uuid
            lbl_fisk_vrijeme_slanja.Text = DateTimeText(inBill.Fisk_fis_vrijeme_slanja)
            lbl_fisk_vrijeme_obrade.Text = DateTimeText(inBill.Fisk_fis_vrijeme_obrade)
            lbl_fisk_jir.Text = inBill.Fisk_fis_jir
            lbl_paragon_broj.Text = inBill.Fisk_fis_paragon_broj
            lbl_fisk_poslovnica.Text = inBill.Fisk_ozn_pos_pros
            lbl_fisk_prod_mjesto.Text = inBill.Fisk_ozn_nap_uredaja
            lbl_fisk_zast_kod.Text = inBill.Fisk_zastitni_kod
            lbl_fisk_stornirani_racun.Text = inBill.Fisk_storno_sign
            lbl_fisk_naknadna_dostava.Text = If(inBill.Fisk_naknadna_dostava, str_DA, str_NE)
            lbl_fisk_np.Text = inBill.Fisk_fis_np
            lbl_fisk_racun_poveznica.Text = inBill.Fisk_racun_source_full_nr
            lbl_fisk2_posrednik.Text = inBill.Fisk2_POSREDNIK
            lbl_fisk2_id.Text = inBill.Fisk2_ID

            ' Fiscalization of the tip
            lbl_nap_fisk_uuid.Text = inBill.Fisk_Nap_uuid
            lbl_nap_fisk_vrijeme_slanja.Text = DateTimeText(inBill.Fisk_Nap_vrijeme_slanja)
            lbl_nap_fisk_vrijeme_obrade.Text = DateTimeText(inBill.Fisk_Nap_vrijeme_obrade)
            lbl_nap_fisk_iznos_napojnice.Text = inBill.Fisk_Nap_Iznos.ToString("####,##0.00")
            lbl_nap_fisk_placanje_napojnice.Text = inBill.Fisk_Nap_Placanje_Name
            lbl_nap_fisk_np.Text = inBill.Fisk_Nap_np
            lbl_nap_fisk_fiskalizirano.Text = If(inBill.Fisk_Nap_Fiskalizirano, str_DA, str_NE)
            lbl_nap_fisk_naknadna_dostava.Text = If(inBill.Fisk_Nap_NaknadnaDostava, str_DA, str_NE)

            Me.Barcode_RacunNr.BarcodeData = inBill.Racun_Full_Nr
            UltraGrid_Main.DataSource = inBill.StavkeRacunaDTable

        Catch ex As Exception
            mod_log_ErrorFileWrite("840016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' A date the bill never got (DateTime.MinValue) shows as empty.
    Private Shared Function DateText(ByVal inDate As DateTime) As String
        If inDate = DateTime.MinValue Then Return ""
        Return inDate.ToString("dd.MM.yyyy")
    End Function

    Private Shared Function DateTimeText(ByVal inDate As DateTime) As String
        If inDate = DateTime.MinValue Then Return ""
        Return inDate.ToString("dd.MM.yyyy HH:mm:ss")
    End Function

    ' One of the (up to three) payments of a split bill; an unused one (ID 0) shows as empty.
    Private Shared Function PaymentText(ByVal inID As Integer, ByVal inName As String, ByVal inAmount As Double) As String
        If inID <= 0 Then Return ""
        Return inName & " " & inAmount.ToString("####,##0.00")
    End Function

End Class
