''' <summary>
''' Builds a cls_man_PONUDA_Item or a cls_man_KONZUMACIJA_Item from a cls_temp_racun, and a
''' cls_sklad_primka from stock-state tables. The two bill conversions copy header values, then turn
''' each DataRowView of the bill's StavkeRacunaDView into a new row of the target's item table.
''' Along the way they map rs_ columns onto pns_ or kzs_ columns and leave the row's own key and
''' parent key as DBNull. Finally they point the target's view at that table's DefaultView. The new
''' documents get ID -1 and a zero or empty number. None of these functions catches exceptions, so a
''' missing column or a failed conversion reaches the caller.
''' </summary>
Public Module mod_object_to_object
    Public Function mod_object_to_object_Get_PONUDA_From_RACUN(ByVal inRacun As cls_temp_racun) As cls_man_PONUDA_Item
        Dim TmpCls_man_PONUDA_Item As New cls_man_PONUDA_Item
        TmpCls_man_PONUDA_Item.ID = -1
        TmpCls_man_PONUDA_Item.Broj = 0
        TmpCls_man_PONUDA_Item.Nadnevak = inRacun.Racun_Dan
        TmpCls_man_PONUDA_Item.Konobar_ID = inRacun.Konobar_ID
        TmpCls_man_PONUDA_Item.Konobar_Name = inRacun.Konobar_Name
        TmpCls_man_PONUDA_Item.Tvrtka_ID = inRacun.Racun_Tvrtka_ID
        TmpCls_man_PONUDA_Item.Napomena = inRacun.Napomena
        TmpCls_man_PONUDA_Item.Popust = inRacun.Popust
        TmpCls_man_PONUDA_Item.Tot_Bez_Popusta = inRacun.Total_Bez_Popusta
        TmpCls_man_PONUDA_Item.Tot_PDV = inRacun.Total_PDV
        TmpCls_man_PONUDA_Item.Tot_PNP = inRacun.Total_PNP
        TmpCls_man_PONUDA_Item.Tot_Ukupno = inRacun.Total
        ' The base is derived rather than copied: a total of 125 with PDV 25 and PNP 0 gives 100.
        TmpCls_man_PONUDA_Item.Tot_Osnovica = TmpCls_man_PONUDA_Item.Tot_Ukupno - TmpCls_man_PONUDA_Item.Tot_PDV - TmpCls_man_PONUDA_Item.Tot_PNP


        Dim TmpKRStavke_DataRow As DataRow
        ' Each item yielded by the bill's view becomes one item row, in the view's order.
        For Each TmpKRStavke_DataRowView As DataRowView In inRacun.StavkeRacunaDView
            ' NewRow takes the target table's schema, so every column named below has to exist
            ' there; assigning an unknown column name throws.
            TmpKRStavke_DataRow = TmpCls_man_PONUDA_Item.Stavke_Ponuda_DTable.NewRow
            TmpKRStavke_DataRow("pns_id_pk") = DBNull.Value
            TmpKRStavke_DataRow("pns_ponuda_id_fk") = DBNull.Value

            'Pravi podaci
            TmpKRStavke_DataRow("pns_artikal_id_fk") = TmpKRStavke_DataRowView("rs_artikal_id_fk")
            TmpKRStavke_DataRow("pns_gpdv_id_fk") = TmpKRStavke_DataRowView("rs_gpdv_id_fk")
            TmpKRStavke_DataRow("pns_gpnp_id_fk") = TmpKRStavke_DataRowView("rs_gpnp_id_fk")
            TmpKRStavke_DataRow("pns_popust") = TmpKRStavke_DataRowView("rs_popust")
            TmpKRStavke_DataRow("pns_cijena_bez_popusta") = TmpKRStavke_DataRowView("rs_cijena_bez_popusta")
            TmpKRStavke_DataRow("pns_cijena") = TmpKRStavke_DataRowView("rs_cijena")
            TmpKRStavke_DataRow("pns_kolicina") = TmpKRStavke_DataRowView("rs_kolicina")
            TmpKRStavke_DataRow("pns_pdv") = TmpKRStavke_DataRowView("rs_pdv")
            TmpKRStavke_DataRow("pns_pnp") = TmpKRStavke_DataRowView("rs_pnp")
            TmpKRStavke_DataRow("pns_iznos_bez_popusta") = TmpKRStavke_DataRowView("rs_iznos_bez_popusta")
            TmpKRStavke_DataRow("pns_iznos") = TmpKRStavke_DataRowView("rs_iznos")

            ' Article and tax-group display columns are cleared rather than copied, so only the
            ' foreign-key IDs identify the article and the groups.
            TmpKRStavke_DataRow("ar_sifra") = DBNull.Value
            TmpKRStavke_DataRow("ar_naziv") = DBNull.Value
            TmpKRStavke_DataRow("ar_jmj") = DBNull.Value

            TmpKRStavke_DataRow("gpdv_name") = DBNull.Value
            TmpKRStavke_DataRow("gpdv_postotak") = DBNull.Value
            TmpKRStavke_DataRow("gpnp_name") = DBNull.Value
            TmpKRStavke_DataRow("gpnp_postotak") = DBNull.Value

            TmpCls_man_PONUDA_Item.Stavke_Ponuda_DTable.Rows.Add(TmpKRStavke_DataRow)
        Next
        ' Callers reading Stavke_Ponuda_DView see every copied row through the filled table's
        ' DefaultView.
        TmpCls_man_PONUDA_Item.Stavke_Ponuda_DView = TmpCls_man_PONUDA_Item.Stavke_Ponuda_DTable.DefaultView


        Return TmpCls_man_PONUDA_Item
    End Function
    ''' <summary>
    ''' Follows the pattern of the conversion above, and also copies time, bill ID and number,
    ''' register, orderer and table. Every company field is set to -1 or empty instead of being
    ''' copied.
    ''' </summary>
    Public Function mod_object_to_object_Get_KONZUMACIJA_From_RACUN(ByVal inRacun As cls_temp_racun) As cls_man_KONZUMACIJA_Item
        Dim TmpKonzumacija_man_PONUDA_Item As New cls_man_KONZUMACIJA_Item



        TmpKonzumacija_man_PONUDA_Item.ID = -1
        TmpKonzumacija_man_PONUDA_Item.Broj_Dnevni = 0
        TmpKonzumacija_man_PONUDA_Item.Broj_Full = ""
        TmpKonzumacija_man_PONUDA_Item.Vrijeme = inRacun.Racun_Vrijeme
        TmpKonzumacija_man_PONUDA_Item.Nadnevak = inRacun.Racun_Dan
        TmpKonzumacija_man_PONUDA_Item.Total_Popust_Postotak = inRacun.Popust
        TmpKonzumacija_man_PONUDA_Item.Total_Bez_Popusta = inRacun.Total_Bez_Popusta
        TmpKonzumacija_man_PONUDA_Item.Total_PDV = inRacun.Total_PDV
        TmpKonzumacija_man_PONUDA_Item.Total_PNP = inRacun.Total_PNP
        TmpKonzumacija_man_PONUDA_Item.Total_Ukupno = inRacun.Total
        TmpKonzumacija_man_PONUDA_Item.Racun_ID = inRacun.Racun_ID
        TmpKonzumacija_man_PONUDA_Item.Racun_Broj_Full = inRacun.Racun_BrojFull
        TmpKonzumacija_man_PONUDA_Item.Konobar_ID = inRacun.Konobar_ID
        TmpKonzumacija_man_PONUDA_Item.Konobar_Name = inRacun.Konobar_Name
        TmpKonzumacija_man_PONUDA_Item.Kasa_ID = inRacun.Kasa_ID
        TmpKonzumacija_man_PONUDA_Item.Kasa_Name = inRacun.Kasa_Name
        TmpKonzumacija_man_PONUDA_Item.Narucitelj_ID = inRacun.Racun_Narucitelj_ID
        TmpKonzumacija_man_PONUDA_Item.Narucitelj_Name = inRacun.Racun_Narucitelj_Name
        TmpKonzumacija_man_PONUDA_Item.Tvrtka_ID = -1
        TmpKonzumacija_man_PONUDA_Item.Tvrtka_Name = ""
        TmpKonzumacija_man_PONUDA_Item.Tvrtka_Address_Name = ""
        TmpKonzumacija_man_PONUDA_Item.Tvrtka_Address_Number = ""
        TmpKonzumacija_man_PONUDA_Item.Tvrtka_Mjesto_PostanskiBroj = -1
        TmpKonzumacija_man_PONUDA_Item.Tvrtka_Mjesto_Name = ""
        TmpKonzumacija_man_PONUDA_Item.Tvrtka_OIB = ""
        TmpKonzumacija_man_PONUDA_Item.Stol_ID = inRacun.Stol_ID
        TmpKonzumacija_man_PONUDA_Item.Stol_Nr = inRacun.Stol_Number
        TmpKonzumacija_man_PONUDA_Item.Napomena = inRacun.Napomena


        Dim TmpKRStavke_DataRow As DataRow
        For Each TmpKRStavke_DataRowView As DataRowView In inRacun.StavkeRacunaDView
            TmpKRStavke_DataRow = TmpKonzumacija_man_PONUDA_Item.StavkeDTable.NewRow
            TmpKRStavke_DataRow("kzs_id_pk") = DBNull.Value
            TmpKRStavke_DataRow("kzs_kzz_id_fk") = DBNull.Value

            'Pravi podaci
            TmpKRStavke_DataRow("kzs_artikal_id_fk") = TmpKRStavke_DataRowView("rs_artikal_id_fk")
            ' Unlike the previous conversion, article name and code are copied from the bill's
            ' view; barcode, unit, note and the tax-group names and percentages are cleared.
            TmpKRStavke_DataRow("ar_naziv") = TmpKRStavke_DataRowView("ar_naziv")
            TmpKRStavke_DataRow("ar_sifra") = TmpKRStavke_DataRowView("ar_sifra")
            TmpKRStavke_DataRow("ar_barcode") = DBNull.Value
            TmpKRStavke_DataRow("ar_jmj") = DBNull.Value

            TmpKRStavke_DataRow("kzs_kolicina") = TmpKRStavke_DataRowView("rs_kolicina")
            TmpKRStavke_DataRow("kzs_cijena") = TmpKRStavke_DataRowView("rs_cijena")
            TmpKRStavke_DataRow("kzs_popust") = TmpKRStavke_DataRowView("rs_popust")
            TmpKRStavke_DataRow("kzs_iznos") = TmpKRStavke_DataRowView("rs_iznos")
            TmpKRStavke_DataRow("kzs_cijena_bez_popusta") = TmpKRStavke_DataRowView("rs_cijena_bez_popusta")
            TmpKRStavke_DataRow("kzs_iznos_bez_popusta") = TmpKRStavke_DataRowView("rs_iznos_bez_popusta")
            TmpKRStavke_DataRow("kzs_pdv") = TmpKRStavke_DataRowView("rs_pdv")
            TmpKRStavke_DataRow("kzs_pnp") = TmpKRStavke_DataRowView("rs_pnp")
            TmpKRStavke_DataRow("kzs_gpdv_id_fk") = TmpKRStavke_DataRowView("rs_gpdv_id_fk")
            TmpKRStavke_DataRow("kzs_gpnp_id_fk") = TmpKRStavke_DataRowView("rs_gpnp_id_fk")

            TmpKRStavke_DataRow("gpnp_name") = DBNull.Value
            TmpKRStavke_DataRow("gpnp_postotak") = DBNull.Value
            TmpKRStavke_DataRow("gpdv_name") = DBNull.Value
            TmpKRStavke_DataRow("gpdv_postotak") = DBNull.Value
            TmpKRStavke_DataRow("kzs_napomena") = DBNull.Value

            TmpKonzumacija_man_PONUDA_Item.StavkeDTable.Rows.Add(TmpKRStavke_DataRow)
        Next
        TmpKonzumacija_man_PONUDA_Item.StavkeDView = TmpKonzumacija_man_PONUDA_Item.StavkeDTable.DefaultView

        Return TmpKonzumacija_man_PONUDA_Item
    End Function

    ''' <summary>
    ''' The opening goods receipt of the external stock action: one line for every source row in
    ''' STATE "OK" (found in the destination and with quantity and value above zero), on the
    ''' destination's raw material (si_id_pk_DEST) and its VAT group, at the stock quantity and
    ''' value. The receipt is dated today, has no supplier and is booked; totals are the sums of
    ''' the lines.
    ''' </summary>
    Public Function mod_object_to_object_Get_PRIMKA_From_STANJE_SKLADISTA(ByVal in_StanjeObj As cls_temp_stanje_skladista_to_document) As cls_sklad_primka
        Dim oPrimka As New cls_sklad_primka
        oPrimka.ID = -1
        oPrimka.RedniBrojUSistemu = -1
        oPrimka.Broj = "1"
        oPrimka.Dobavljac_ID = -1
        oPrimka.Dobavljac_NAME = ""
        oPrimka.Time = Today
        oPrimka.Time_Knjizenja = Today
        oPrimka.Time_Dospijece = Today
        oPrimka.CreationTime = Now
        oPrimka.Napomena = "Početno stanje skladišta"
        oPrimka.Proknjizeno = True
        oPrimka.KnjigaUlaznihRacuna = False

        ' The line table gets its own schema here, and column order matters because Rows.Add below
        ' fills values by position.
        Dim DT As New DataTable
        DT.Columns.Add("ps_si_id_fk", GetType(Integer))
        DT.Columns.Add("ps_si_nabavljena_kolicina", GetType(Double))
        DT.Columns.Add("ps_si_cijena_osnovna_netto", GetType(Double))
        DT.Columns.Add("ps_rabat_postotak", GetType(Double))
        DT.Columns.Add("ps_pdv_id_fk", GetType(Integer))
        DT.Columns.Add("ps_tot_osnovica", GetType(Double))
        DT.Columns.Add("ps_tot_pdv", GetType(Double))
        DT.Columns.Add("ps_tot_ukupno", GetType(Double))
        DT.Columns.Add("ps_tot_povratna_naknada", GetType(Double))

        For Each src As DataRow In in_StanjeObj.DTable_Stanje_Skladista_SRC.Rows
            ' Rows whose STATE is anything but "OK" add no line and nothing to the totals.
            If mod_convert_data_DB_To_APP_Get_TEXT(src("STATE")) <> "OK" Then Continue For
            Dim SirID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(src("si_id_pk_DEST"))
            Dim Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(src("KolicinaNaSkladistu"))
            Dim Vrijednost As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(src("VrijednostZalihe"))
            Dim PovNak As Double = 0
            ' SirPovNak is optional; without that column, the return fee is 0 for every line.
            If src.Table.Columns.Contains("SirPovNak") Then PovNak = mod_convert_data_DB_To_APP_Get_DOUBLE(src("SirPovNak"))
            Dim PdvID As Object = DBNull.Value
            ' A linear search of the destination materials for the matching si_id_pk. If none
            ' matches, the line's VAT group stays DBNull.
            For Each dest As DataRow In in_StanjeObj.DTable_Sirovine_DEST.Rows
                If mod_convert_data_DB_To_APP_Get_INTEGER(dest("si_id_pk")) = SirID Then
                    PdvID = dest("si_pdv_id_fk")
                    Exit For
                End If
            Next
            ' The unit net price is value over quantity to four places, e.g. 50 / 3 = 16.6667.
            ' Discount and VAT amount are 0, so base and total both equal the stock value. The
            ' return fee is quantity times fee to two places, e.g. 3 × 0.07 = 0.21.
            DT.Rows.Add(SirID, Kolicina, Math.Round(Vrijednost / Kolicina, 4), 0, PdvID, Vrijednost, 0, Vrijednost, Math.Round(Kolicina * PovNak, 2))
            ' The header sums use the same values as the line, with the fee rounded per line, so
            ' they match the sums of the line columns.
            oPrimka.Iznos_Netto += Vrijednost
            oPrimka.Iznos_Total += Vrijednost
            oPrimka.Iznos_POV_NAK += Math.Round(Kolicina * PovNak, 2)
        Next
        ' The Count_ totals are plain copies of the accumulated sums.
        oPrimka.Iznos_Count_Netto = oPrimka.Iznos_Netto
        oPrimka.Iznos_Count_Total = oPrimka.Iznos_Total
        oPrimka.Iznos_Count_POV_NAK = oPrimka.Iznos_POV_NAK

        ' The table and its DefaultView are attached only after every line has been added.
        oPrimka.SirovineList_DTable = DT
        oPrimka.SirovineList_DView = DT.DefaultView
        Return oPrimka
    End Function

End Module
