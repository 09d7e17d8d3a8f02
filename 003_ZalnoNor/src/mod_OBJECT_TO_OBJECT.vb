''' <summary>
''' Converts one business document into another by copying header fields and rebuilding item tables
''' row by row: open bills to archived bills, offers and consumption records and back, reservations
''' to open bills, consumption to stock issues via article normativ rows, stock levels and external
''' receipts to receipts, and warehouse documents to and from their auto-correction forms. Most
''' functions fill an empty item table, attach its DefaultView, then call the target's
''' recalculation, so rows must be in place before totals are formed. Some read globals such as
''' var_DatabaseObject and varConfig_LICENCE_WORK, and some insert records while building. The
''' auto-correction functions work in pairs through added _NEW and _DIFF columns.
''' </summary>
Module mod_OBJECT_TO_OBJECT

    ''' <summary>
    ''' Builds an archived bill from an open bill. Header, discount, totals, the main payment plus
    ''' three numbered payment slots, company and customer data are copied field by field. Every
    ''' item row that has an article id is copied into a fresh archive item table under rs_ column
    ''' names, with no key or parent id. Recalculate_ALL runs once all rows are present.
    ''' mod_object_to_object_Get_RACUN_OTVORENI_From_RACUN_ARCHIVE performs the reverse mapping.
    ''' </summary>
    Public Function mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(ByVal in_Racun_Work As cls_main_OTVORENI_RACUN) As cls_main_RACUN

        Dim newObj As New cls_main_RACUN

        newObj.Nadnevak_Vrijeme = in_Racun_Work.Vrijeme
        newObj.Konobar_ID = in_Racun_Work.Konobar_ID
        newObj.Konobar_Name = in_Racun_Work.Konobar_Name
        newObj.Konobar_OIB = in_Racun_Work.Konobar_OIB
        newObj.Konobar_Oznaka = in_Racun_Work.Konobar_Oznaka
        newObj.Konobar_Status = in_Racun_Work.Konobar_Status
        newObj.Stol_ID = in_Racun_Work.Stol_ID
        newObj.Stol_Number = in_Racun_Work.Stol_Number
        newObj.Stol_Name = in_Racun_Work.Stol_Name
        newObj.Popust = in_Racun_Work.Total_Popust_Postotak
        newObj.Napomena = in_Racun_Work.Napomena


        newObj.Total_Bez_Popusta = in_Racun_Work.Total_Bez_Popusta
        newObj.Total_PDV = in_Racun_Work.Total_PDV
        newObj.Total_PNP = in_Racun_Work.Total_PNP
        newObj.Total_Osnovica = in_Racun_Work.Total_Osnovica
        newObj.Total_Ukupno = in_Racun_Work.Total_Ukupno

        ' This replaces the value taken from Total_Popust_Postotak above, so the archived bill
        ' ends up holding in_Racun_Work.Popust; removing either line changes which source wins.
        newObj.Popust = in_Racun_Work.Popust

        ' Each payment slot is copied as id, name and amount, including slots that hold no
        ' payment, so the archive keeps the open bill's payment data as it is.
        newObj.Racun_Placanje_ID = in_Racun_Work.Racun_Placanje_ID
        newObj.Racun_Placanje_Name = in_Racun_Work.Racun_Placanje_Name
        newObj.Racun_Placanje_MainCategory_ID = in_Racun_Work.Racun_Placanje_MainCategory_ID

        newObj.Racun_Placanje_1_ID = in_Racun_Work.Racun_Placanje_1_ID
        newObj.Racun_Placanje_1_Name = in_Racun_Work.Racun_Placanje_1_Name
        newObj.Racun_Placanje_1_IZNOS = in_Racun_Work.Racun_Placanje_1_IZNOS

        newObj.Racun_Placanje_2_ID = in_Racun_Work.Racun_Placanje_2_ID
        newObj.Racun_Placanje_2_Name = in_Racun_Work.Racun_Placanje_2_Name
        newObj.Racun_Placanje_2_IZNOS = in_Racun_Work.Racun_Placanje_2_IZNOS

        newObj.Racun_Placanje_3_ID = in_Racun_Work.Racun_Placanje_3_ID
        newObj.Racun_Placanje_3_Name = in_Racun_Work.Racun_Placanje_3_Name
        newObj.Racun_Placanje_3_IZNOS = in_Racun_Work.Racun_Placanje_3_IZNOS
        ' *************************************************************************************************************

        newObj.Racun_Tvrtka_ID = in_Racun_Work.Racun_Tvrtka_ID
        newObj.Racun_Tvrtka_Name = in_Racun_Work.Racun_Tvrtka_Name
        newObj.Racun_Tvrtka_Address_Name = in_Racun_Work.Racun_Tvrtka_Address_Name
        newObj.Racun_Tvrtka_Address_Number = in_Racun_Work.Racun_Tvrtka_Address_Number
        newObj.Racun_Tvrtka_Mjesto_Name = in_Racun_Work.Racun_Tvrtka_Mjesto_Name
        newObj.Racun_Tvrtka_Mjesto_PostanskiBroj = in_Racun_Work.Racun_Tvrtka_Mjesto_PostanskiBroj
        newObj.Racun_Tvrtka_Drzava = in_Racun_Work.Racun_Tvrtka_Drzava
        newObj.Racun_Tvrtka_MB = in_Racun_Work.Racun_Tvrtka_MB
        newObj.Racun_Tvrtka_OIB = in_Racun_Work.Racun_Tvrtka_OIB
        newObj.Racun_Tvrtka_PorezniBroj = in_Racun_Work.Racun_Tvrtka_PorezniBroj
        newObj.Racun_Tvrtka_Sifra = in_Racun_Work.Racun_Tvrtka_Sifra
        newObj.Racun_Tvrtka_Email = in_Racun_Work.Racun_Tvrtka_Email
        newObj.Racun_Tvrtka_Kontakt_Osoba = in_Racun_Work.Racun_Tvrtka_Kontakt_Osoba
        ' *************************************************************************************************************

        newObj.Racun_Narucitelj_ID = in_Racun_Work.Racun_Narucitelj_ID
        newObj.Racun_Narucitelj_Name = in_Racun_Work.Racun_Narucitelj_Name
        newObj.Racun_Narucitelj_Adresa = in_Racun_Work.Racun_Narucitelj_Adresa
        newObj.Racun_Narucitelj_Mjesto = in_Racun_Work.Racun_Narucitelj_Mjesto
        newObj.Racun_Narucitelj_Napomena = in_Racun_Work.Racun_Narucitelj_Napomena
        newObj.Racun_Narucitelj_OIB = in_Racun_Work.Racun_Narucitelj_OIB

        ' Source and target spell the delivery date property differently (Nadnevak_Isporuka versus
        ' Nadnevak_Isporuke); the reverse conversion maps them the same way.
        newObj.Nadnevak_Dospijece = in_Racun_Work.Nadnevak_Dospijece
        newObj.Nadnevak_Isporuke = in_Racun_Work.Nadnevak_Isporuka

        ' A new empty table from mod_datatables_empty_Get_RACUN_ARCHIVE_STAVKE receives the rows,
        ' so the open bill's own table is never modified and the archive rows get the archive
        ' schema.
        newObj.StavkeRacunaDTable = mod_datatables_empty_Get_RACUN_ARCHIVE_STAVKE()

        Dim newSRow As DataRow

        ' Iterating the DataView rather than the table means the view's current RowFilter and Sort
        ' decide which rows are copied and in which order.
        For Each row As DataRowView In in_Racun_Work.Stavke_DView

            ' Rows with no article id are left out of the archive; for example, a view of five
            ' rows where one has DBNull in wkss_artikal_id_fk yields four archive rows.
            If row("wkss_artikal_id_fk") Is System.DBNull.Value Then
                Continue For
            End If

            newSRow = newObj.StavkeRacunaDTable.NewRow

            ' The item key and the parent bill id stay DBNull, so the row is not linked to any
            ' stored bill until it is saved.
            newSRow("rs_id_pk") = System.DBNull.Value
            newSRow("rs_racun_id_fk") = System.DBNull.Value

            newSRow("ar_sifra") = row("ar_sifra")
            newSRow("ar_naziv") = row("ar_naziv")

            ' wkss_artikal_id_fk was checked above, so rs_artikal_id_fk is set on every row that
            ' reaches the archive table.
            newSRow("rs_artikal_id_fk") = row("wkss_artikal_id_fk")

            newSRow("rs_cijena") = row("wkss_cijena")
            newSRow("rs_popust") = row("wkss_popust")
            newSRow("rs_kolicina") = row("wkss_kolicina")
            newSRow("rs_iznos") = row("wkss_iznos")

            newSRow("rs_pdv") = row("wkss_pdv")
            newSRow("rs_pnp") = row("wkss_pnp")

            newSRow("rs_cijena_bez_popusta") = row("wkss_cijena_bez_popusta")
            newSRow("rs_iznos_bez_popusta") = row("wkss_iznos_bez_popusta")

            ' The tax keys change names on the way: wkss_pdv_id_fk goes to rs_gpdv_id_fk and
            ' wkss_pnp_id_fk to rs_gpnp_id_fk.
            newSRow("rs_gpdv_id_fk") = row("wkss_pdv_id_fk")
            newSRow("rs_gpnp_id_fk") = row("wkss_pnp_id_fk")

            newSRow("gpnp_name") = row("gpnp_name")
            newSRow("gpnp_postotak") = row("gpnp_postotak")

            newSRow("gpdv_name") = row("gpdv_name")
            newSRow("gpdv_postotak") = row("gpdv_postotak")
            newSRow("gpdv_type") = row("gpdv_type")

            newSRow("gpdv_text_porezne_obveze") = row("gpdv_text_porezne_obveze")
            newSRow("ar_barcode") = row("ar_barcode")
            newSRow("ar_jmj") = row("ar_jmj")
            newSRow("ar_kpd_sifra") = row("ar_kpd_sifra")

            ' The order note from the open bill is kept per line as rs_narudzba_napomena.
            newSRow("rs_narudzba_napomena") = row("wkss_nar_napomena")

            newObj.StavkeRacunaDTable.Rows.Add(newSRow)

        Next

        ' Recalculate_ALL is called only after the loop so it works on the complete item table;
        ' until then the object holds the totals copied from the open bill.
        newObj.Recalculate_ALL()
        ' IsCopy is set to False explicitly on the result.
        newObj.IsCopy = False

        Return newObj

    End Function
    ''' <summary>
    ''' Builds an offer from an open bill. The offer gets ID and Broj of -1, the current time and
    ''' the waiter, while item rows with an article id are copied into an empty offer item table
    ''' under pns_ names. Only price, quantity, tax and article display columns are mapped; the open
    ''' bill's company, customer and payment fields are not carried over. Totals come from
    ''' Recalculate_TOTALS after the rows and the view are set.
    ''' </summary>
    Public Function mod_object_to_object_Get_PONUDA_From_RACUN_OTVORENI(ByVal in_Racun_Work As cls_main_OTVORENI_RACUN) As cls_man_PONUDA_Item

        Dim newObj As New cls_man_PONUDA_Item

        ' -1 for both ID and Broj marks an offer that has not been stored or numbered yet.
        newObj.ID = -1
        newObj.Broj = -1

        ' The offer is dated with the current time, not with the open bill's own Vrijeme.
        newObj.Nadnevak = Now()

        newObj.Konobar_ID = in_Racun_Work.Konobar_ID
        newObj.Konobar_Name = in_Racun_Work.Konobar_Name


        newObj.Stavke_Ponuda_DTable = mod_datatables_empty_Get_PONUDA_STAVKE()

        Dim newSRow As DataRow

        For Each row As DataRowView In in_Racun_Work.Stavke_DView
            ' Same rule as the archive conversion: an item with no article id does not become an
            ' offer line.
            If row("wkss_artikal_id_fk") Is System.DBNull.Value Then Continue For

            newSRow = newObj.Stavke_Ponuda_DTable.NewRow

            ' No key and no parent offer id yet; both stay DBNull until the offer is saved.
            newSRow("pns_id_pk") = DBNull.Value
            newSRow("pns_ponuda_id_fk") = DBNull.Value
            newSRow("pns_artikal_id_fk") = row("wkss_artikal_id_fk")

            ' The open bill's tax keys go to pns_gpdv_id_fk and pns_gpnp_id_fk.
            newSRow("pns_gpdv_id_fk") = row("wkss_pdv_id_fk")
            newSRow("pns_gpnp_id_fk") = row("wkss_pnp_id_fk")

            newSRow("pns_popust") = row("wkss_popust")

            newSRow("pns_cijena_bez_popusta") = row("wkss_cijena_bez_popusta")
            newSRow("pns_cijena") = row("wkss_cijena")

            newSRow("pns_kolicina") = row("wkss_kolicina")

            newSRow("pns_pdv") = row("wkss_pdv")
            newSRow("pns_pnp") = row("wkss_pnp")

            newSRow("pns_iznos_bez_popusta") = row("wkss_iznos_bez_popusta")
            newSRow("pns_iznos") = row("wkss_iznos")

            newSRow("ar_sifra") = row("ar_sifra")
            newSRow("ar_naziv") = row("ar_naziv")
            newSRow("ar_jmj") = row("ar_jmj")

            newSRow("gpdv_name") = row("gpdv_name")
            newSRow("gpdv_postotak") = row("gpdv_postotak")

            newSRow("gpnp_name") = row("gpnp_name")
            newSRow("gpnp_postotak") = row("gpnp_postotak")


            newObj.Stavke_Ponuda_DTable.Rows.Add(newSRow)
        Next

        ' The view is attached first and Recalculate_TOTALS runs last, so it sees every copied
        ' line.
        newObj.Stavke_Ponuda_DView = newObj.Stavke_Ponuda_DTable.DefaultView


        newObj.Recalculate_TOTALS()


        Return newObj

    End Function
    ''' <summary>
    ''' Builds a consumption record from an open bill. Header values not tied to the bill are reset
    ''' (ID and Racun_ID -1, number fields empty or 0, customer and company blanked), time fields
    ''' come from the clock and the register from varConfig_KASA_INFO, while totals, waiter, table
    ''' and note are copied. Every row of the bill's view is copied into the record's item table. No
    ''' recalculation is called, so the copied totals stay as they were.
    ''' </summary>
    Public Function mod_object_to_object_Get_KONZUMACIJA_From_RACUN_OTVORENI(ByVal inOtvRacun As cls_main_OTVORENI_RACUN) As cls_man_KONZUMACIJA_Item

        Dim newKonzum As New cls_man_KONZUMACIJA_Item

        newKonzum.ID = -1

        ' Daily and full numbers start as 0 and empty text; nothing in this function assigns real
        ' numbers.
        newKonzum.Broj_Dnevni = 0
        newKonzum.Broj_Full = ""

        ' Now() is read twice, once for Vrijeme and once for the working date derived by
        ' mod_public_Get_NadnevakRada_From_DateTime, so the two fields come from two clock reads a
        ' moment apart.
        newKonzum.Vrijeme = Now()
        newKonzum.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(Now())


        ' Only the percentage, pre-discount, PDV, PNP and final totals are copied; Total_Osnovica
        ' is not taken from the bill.
        newKonzum.Total_Popust_Postotak = inOtvRacun.Total_Popust_Postotak

        newKonzum.Total_Bez_Popusta = inOtvRacun.Total_Bez_Popusta
        newKonzum.Total_PDV = inOtvRacun.Total_PDV
        newKonzum.Total_PNP = inOtvRacun.Total_PNP

        newKonzum.Total_Ukupno = inOtvRacun.Total_Ukupno

        ' Racun_ID -1 and an empty Racun_Broj_Full leave the record unlinked to any archived bill.
        newKonzum.Racun_ID = -1
        newKonzum.Racun_Broj_Full = ""


        newKonzum.Konobar_ID = inOtvRacun.Konobar_ID
        newKonzum.Konobar_Name = inOtvRacun.Konobar_Name
        newKonzum.Konobar_Oznaka = inOtvRacun.Konobar_Oznaka
        newKonzum.Konobar_Status = inOtvRacun.Konobar_Status
        newKonzum.Konobar_OIB = inOtvRacun.Konobar_OIB

        ' Register id and name come from the global varConfig_KASA_INFO, not from the bill, so
        ' they describe the register this code runs on.
        newKonzum.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
        newKonzum.Kasa_Name = varConfig_KASA_INFO.Kasa_Name


        ' Customer and company are cleared with -1 ids and empty strings even when the open bill
        ' has them filled.
        newKonzum.Narucitelj_ID = -1
        newKonzum.Narucitelj_Name = ""
        newKonzum.Tvrtka_ID = -1
        newKonzum.Tvrtka_Name = ""

        newKonzum.Tvrtka_Address_Name = ""
        newKonzum.Tvrtka_Address_Number = ""

        newKonzum.Tvrtka_Mjesto_PostanskiBroj = ""
        newKonzum.Tvrtka_Mjesto_Name = ""

        newKonzum.Tvrtka_OIB = ""


        newKonzum.Stol_ID = inOtvRacun.Stol_ID
        newKonzum.Stol_Nr = inOtvRacun.Stol_Number
        newKonzum.Stol_Name = inOtvRacun.Stol_Name

        newKonzum.Napomena = inOtvRacun.Napomena


        Dim newRowK As DataRow
        ' Unlike the archive and offer conversions there is no article-id check: every row in the
        ' view becomes a consumption line, including ones whose wkss_artikal_id_fk is DBNull.
        For Each rowRacun As DataRowView In inOtvRacun.Stavke_DView

            ' StavkeDTable is not created in this function, so a new cls_man_KONZUMACIJA_Item must
            ' already hold a table with the kzs_ columns written below, or NewRow fails.
            newRowK = newKonzum.StavkeDTable.NewRow

            ' Key and parent ids stay DBNull until the record is stored.
            newRowK("kzs_id_pk") = DBNull.Value
            newRowK("kzs_kzz_id_fk") = DBNull.Value
            newRowK("kzs_artikal_id_fk") = rowRacun("wkss_artikal_id_fk")

            newRowK("ar_naziv") = rowRacun("ar_naziv")
            newRowK("ar_sifra") = rowRacun("ar_sifra")
            newRowK("ar_barcode") = rowRacun("ar_barcode")

            newRowK("ar_jmj") = rowRacun("ar_jmj")

            newRowK("kzs_kolicina") = rowRacun("wkss_kolicina")
            newRowK("kzs_cijena") = rowRacun("wkss_cijena")
            newRowK("kzs_popust") = rowRacun("wkss_popust")

            newRowK("kzs_iznos") = rowRacun("wkss_iznos")
            newRowK("kzs_cijena_bez_popusta") = rowRacun("wkss_cijena_bez_popusta")
            newRowK("kzs_iznos_bez_popusta") = rowRacun("wkss_iznos_bez_popusta")

            newRowK("kzs_pdv") = rowRacun("wkss_pdv")
            newRowK("kzs_pnp") = rowRacun("wkss_pnp")

            newRowK("kzs_gpdv_id_fk") = rowRacun("wkss_pdv_id_fk")
            newRowK("kzs_gpnp_id_fk") = rowRacun("wkss_pnp_id_fk")

            newRowK("gpnp_name") = rowRacun("gpnp_name")
            newRowK("gpnp_postotak") = rowRacun("gpnp_postotak")
            newRowK("gpdv_name") = rowRacun("gpdv_name")
            newRowK("gpdv_postotak") = rowRacun("gpdv_postotak")
            ' The open bill's order note wkss_nar_napomena becomes the line's kzs_napomena.
            newRowK("kzs_napomena") = rowRacun("wkss_nar_napomena")

            newKonzum.StavkeDTable.Rows.Add(newRowK)

        Next

        ' The view is attached last; no totals method is called, so the header keeps the totals
        ' copied from the bill.
        newKonzum.StavkeDView = newKonzum.StavkeDTable.DefaultView

        Return newKonzum

    End Function
    ''' <summary>
    ''' Builds a new open bill from a reservation. For each reservation line the article row is
    ''' fetched by its code; the new line takes article id, quantity, price and note from the
    ''' reservation, and tax keys, display data and rates from the article row. Computed amounts
    ''' start at zero and order fields are reset, then Recalculate_STAVKE and Recalculate_TOTALS
    ''' fill in line amounts and totals.
    ''' </summary>
    Public Function mod_object_to_object_Get_RACUN_OTVORENI_From_REZERVACIJA(ByVal inObj As cls_man_REZERVACIJA_Item) As cls_main_OTVORENI_RACUN

        Dim otvReNewObj As New cls_main_OTVORENI_RACUN

        ' ID -1 together with Is_Used False gives an open bill that is neither stored nor marked
        ' as in use.
        otvReNewObj.ID = -1

        otvReNewObj.Vrijeme = Now()

        otvReNewObj.Is_Used = False

        otvReNewObj.Konobar_ID = inObj.Konobar_ID
        otvReNewObj.Konobar_Name = inObj.Konobar_Name

        otvReNewObj.Stol_ID = inObj.Stol_ID
        ' CInt converts the reservation's table number; a value that cannot be turned into an
        ' Integer raises an exception here.
        otvReNewObj.Stol_Number = CInt(inObj.Stol_Number)

        otvReNewObj.Napomena = inObj.Description ' Uzimamo opis iz rezervacije kao i Full_Opis


        ' A fresh line table, so the result holds only the reservation's lines.
        otvReNewObj.Stavke_DTable = mod_datatables_empty_Get_RACUN_OTVORENI_STAVKE()

        Dim newRowOtv As DataRow
        Dim rowArt As DataRow

        Dim artikalID As Integer

        ' The loop walks the table's Rows, not a view, so every reservation line is used, in table
        ' order, regardless of any filter on the reservation.
        For Each rowRez As DataRow In inObj.StavkeDTable.Rows

            ' The value read is the line's ar_sifra code converted to Integer; it is the lookup
            ' key for the article row, not an article id.
            artikalID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(rowRez("ar_sifra"))

            ' rowArt is indexed below without a check, so each reservation code must match an
            ' article row; otherwise the first indexing throws and no bill is returned.
            rowArt = mod_KONOBAR.modKonobar_Get_ARTIKAL_BySifra_Row(artikalID)

            newRowOtv = otvReNewObj.Stavke_DTable.NewRow()

            newRowOtv("wkss_id_pk") = DBNull.Value
            newRowOtv("wkss_wks_id_fk") = DBNull.Value
            ' The article id comes from rzs_ar_id_fk of the reservation, while the display data
            ' below comes from the row found by code, so the two come from different sources.
            newRowOtv("wkss_artikal_id_fk") = rowRez("rzs_ar_id_fk")
            ' Tax keys are the article's current ones, read at conversion time rather than stored
            ' with the reservation.
            newRowOtv("wkss_pdv_id_fk") = rowArt("ar_pdv_fk")
            newRowOtv("wkss_pnp_id_fk") = rowArt("ar_pnp_fk")

            newRowOtv("wkss_kolicina") = rowRez("rzs_kolicina")
            ' Discount starts at 0, so price and price before discount both hold the reservation
            ' price.
            newRowOtv("wkss_popust") = 0

            newRowOtv("wkss_cijena_bez_popusta") = rowRez("rzs_cijena") ' Cijena moze biti promijenjena ???
            newRowOtv("wkss_cijena") = rowRez("rzs_cijena") ' Cijena moze biti promijenjena ???

            ' Tax amounts and line totals are set to 0 here; Recalculate_STAVKE at the end is the
            ' step that computes them.
            newRowOtv("wkss_pdv") = 0
            newRowOtv("wkss_pnp") = 0
            newRowOtv("wkss_iznos_bez_popusta") = 0
            newRowOtv("wkss_iznos") = 0

            ' The line is marked as not yet ordered (wkss_nar_naruceno False) with no order
            ' status, times or sequence data, the same state as a line just added to a bill.
            newRowOtv("wkss_nar_ns_id_pk") = DBNull.Value
            newRowOtv("wkss_nar_naruceno") = False
            newRowOtv("wkss_nar_status") = DBNull.Value
            ' The reservation line's note is carried over as the order note.
            newRowOtv("wkss_nar_napomena") = rowRez("rzs_napomena")

            newRowOtv("wkss_nar_vrijeme_izdavanja") = DBNull.Value
            newRowOtv("wkss_nar_vrijeme_prihvacanja") = DBNull.Value
            newRowOtv("wkss_nar_vrijeme_spremnosti") = DBNull.Value
            newRowOtv("wkss_nar_vrijeme_dostave") = DBNull.Value

            newRowOtv("wkss_nar_slijed_priority") = DBNull.Value
            newRowOtv("wkss_nar_slijed_name") = DBNull.Value
            newRowOtv("wkss_nar_slijed_oznaka") = DBNull.Value


            newRowOtv("ar_sifra") = rowArt("ar_sifra") ' Stavlja vrijednosti iz artikla jer u rezervaciji pripremamo samo Sifru artikla
            newRowOtv("ar_barcode") = rowArt("ar_barcode") ' Stavlja vrijednosti iz artikla jer u rezervaciji pripremamo samo Sifru artikla
            newRowOtv("ar_naziv") = rowArt("ar_naziv") ' Stavlja vrijednosti iz artikla jer u rezervaciji pripremamo samo Sifru artikla
            newRowOtv("ar_jmj") = rowArt("ar_jmj")
            ' The article prices copied here are the article's current ones, while wkss_cijena
            ' above keeps the reservation's price; the two can differ.
            newRowOtv("ar_cijena") = rowArt("ar_cijena")
            newRowOtv("ar_cijena_popust") = rowArt("ar_cijena_popust")
            newRowOtv("ar_cijena_popust_2") = rowArt("ar_cijena_popust_2")
            newRowOtv("ar_cijena_popust_3") = rowArt("ar_cijena_popust_3")
            newRowOtv("ar_mjesto_izdavanja_fk") = rowArt("ar_mjesto_izdavanja_fk")

            newRowOtv("gpdv_postotak") = rowArt("gpdv_postotak")
            newRowOtv("gpdv_name") = rowArt("gpdv_name")
            newRowOtv("gpnp_postotak") = rowArt("gpnp_postotak")
            newRowOtv("gpnp_name") = rowArt("gpnp_name")

            newRowOtv("mi_oznaka") = rowArt("mi_oznaka")

            otvReNewObj.Stavke_DTable.Rows.Add(newRowOtv)

        Next

        ' The view is attached before the recalculations run.
        otvReNewObj.Stavke_DView = otvReNewObj.Stavke_DTable.DefaultView

        ' Line-level recalculation runs first and totals second, the same order used by the
        ' archive-to-open conversion further down.
        otvReNewObj.Recalculate_STAVKE()
        otvReNewObj.Recalculate_TOTALS()

        Return otvReNewObj

    End Function
    ''' <summary>
    ''' Builds a posted stock issue from a consumption record by expanding each consumed article
    ''' into raw materials through its normativ rows (raw material id and quantity per article). For
    ''' each raw material the average price from the stock card up to the record's date gives base,
    ''' PDV and total. A raw material already in the issue is merged by adding quantity and amounts;
    ''' otherwise a new line is added. Articles without normativ rows contribute nothing, and each
    ''' normativ row costs two database calls.
    ''' </summary>
    Public Function mod_object_to_object_Get_IZDATNICA_From_KONZUMACIJA(ByVal inObj As cls_man_KONZUMACIJA_Item) As cls_sklad_IZDATNICA_Item

        '*********************************************************************************************************************************************************
        '*********************************************************************************************************************************************************
        ' Po NOVOM IZ ARTIKLA VADIMO NORMATIVE PO RECEPTURI I SMANJUJEMO KOLICINE NA SKLADISTU
        '*********************************************************************************************************************************************************
        '*********************************************************************************************************************************************************

        Dim newIzdatnica As New cls_sklad_IZDATNICA_Item
        Dim newRow As DataRow

        Dim Kolicina_Artikala As Double

        Dim artikalID As Integer
        Dim artikalName As String

        Dim dTable As DataTable

        Dim finalSirID As String
        Dim finalSir_Kol As Double


        Dim final_tot_OSN As Double
        Dim final_tot_PDV As Double
        Dim final_tot_UK As Double

        ' 6.3.2.2 Iz konzumacije
        newIzdatnica.ID = -1
        newIzdatnica.Broj = -1 ' Automatska provjera broja je po dokumentima i godini
        newIzdatnica.Time = Now
        ' No dispatch place is set: id -1 and an empty name.
        newIzdatnica.MjestoOtpremeID = -1
        newIzdatnica.MjestoOtpremeName = ""
        newIzdatnica.Opis = ""
        ' The note carries the consumption's full number, the only link back to the source record
        ' on the issue.
        newIzdatnica.Napomena = "Kreirano iz konzumacije br: " & inObj.Broj_Full
        ' The issue is created already marked as posted.
        newIzdatnica.Proknjizeno = True

        newIzdatnica.CreationTime = Now

        newIzdatnica.SirovineList_DTable = mod_datatables_empty_Get_IZDATNICA_STAVKE()



        ' artikalUlaz records whether the current raw material was merged into an existing line;
        ' it is reset for every normativ row so one match does not stop the next material from
        ' being added.
        Dim artikalUlaz As Boolean

        For Each rowArt As DataRow In inObj.StavkeDTable.Rows

            ' Uvijek ispitujemo stavke, dok god stvaramo internu sirovinu sa recepturom mozemo mijenjat Normative ovise o Ctu
            '************************************************************************************
            '************************************************************************************

            artikalUlaz = False

            ' Number of article units consumed on this line; it multiplies every normativ quantity
            ' below.
            Kolicina_Artikala = rowArt("kzs_kolicina")

            artikalID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(rowArt("kzs_artikal_id_fk"))
            artikalName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(rowArt("ar_naziv"))

            ' Normativ rows are read from the database once per consumption line.
            dTable = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(artikalID)

            ' An article without normativ rows is skipped and leaves no line in the issue.
            If dTable.Rows.Count = 0 Then Continue For

            Dim rowCount As Integer = dTable.Rows.Count
            Dim rowC As Integer

            finalSirID = ""
            finalSir_Kol = 0

            final_tot_OSN = 0
            final_tot_PDV = 0
            final_tot_UK = 0

            For rowC = 0 To rowCount - 1

                artikalUlaz = False

                ' The raw material id is kept as text so it can be compared with the ids already
                ' in the issue, which are turned into text the same way.
                finalSirID = CStr(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dTable.Rows(rowC)("no_sirovina_id_fk")))
                ' no_kolicina is the amount of this raw material used per one article unit.
                finalSir_Kol = CDbl(dTable.Rows(rowC)("no_kolicina"))

                ' Trebamo iscitati sirovinu koja ima ID
                Dim finalSIR_OBJ As cls_osn_SIROVINA_Item = var_DatabaseObject.DBase_Get_SIROVINA_BY_ID(CInt(finalSirID))


                ' The price lookup uses a range from 1 January of
                ' var_Config_DBASE.CurrentBussinessYear to the consumption date, and date_2 is
                ' passed for both the end and the following argument.
                Dim date_1 As New DateTime(var_Config_DBASE.CurrentBussinessYear, 1, 1, 0, 0, 0)
                Dim date_2 As DateTime = inObj.Nadnevak

                Dim sirovinaInfoObj As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CInt(finalSirID), date_1, date_2, date_2, DateTime.MinValue)

                '**** DIJELI ILI MNOZI cijenu 
                Dim finalOSN As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(sirovinaInfoObj.v_kartica_End_CIJENA_PROSJECNA * finalSir_Kol * Kolicina_Artikala, 2)
                ' Base cost is average price × normativ quantity × article units, rounded to 2
                ' decimals, and PDV is that base times the raw material's percentage. Example:
                ' price 2.50, normativ 0.2 and 3 units give base 1.50; at 25% PDV is 0.375,
                ' rounded to 0.38, and the total is 1.88.
                Dim finalPDV As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(finalOSN * finalSIR_OBJ.GrupaPDV_Postotak / 100, 2)
                Dim finalUK As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(finalOSN + finalPDV, 2)
                '**** DIJELI ILI MNOZI cijenu 


                ' Provjera da li vec postoji u tabeli stavki izdatnice i dodavanje KOLICINE

                For Each izdatnicaRow As DataRow In newIzdatnica.SirovineList_DTable.Rows

                    ' Each existing line's raw material id is turned into text the same way as
                    ' finalSirID, so 17 becomes "17" on both sides and equal ids match.
                    Dim finalSirIDSRC As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(izdatnicaRow("is_si_id_fk"))

                    If finalSirIDSRC = finalSirID Then

                        ' Merging adds the new quantity with rounding to 4 decimals and the money
                        ' amounts with rounding to 2. Example: raw material 17 used 0.2 per unit
                        ' for 3 units of one article and 0.1 per unit for 2 units of another ends
                        ' as one line with quantity 0.8.
                        izdatnicaRow("is_kolicina") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(izdatnicaRow("is_kolicina") + (finalSir_Kol * Kolicina_Artikala), 4)
                        izdatnicaRow("is_tot_osnovica") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(izdatnicaRow("is_tot_osnovica")) + finalOSN, 2)
                        izdatnicaRow("is_tot_pdv") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(izdatnicaRow("is_tot_pdv")) + finalPDV, 2)
                        izdatnicaRow("is_tot_ukupno") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(izdatnicaRow("is_tot_ukupno")) + finalUK, 2)

                        ' The returnable fee total adds quantity × fee per unit, rounded to 2, to
                        ' what the line already holds.
                        izdatnicaRow("is_tot_pov_nak") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(izdatnicaRow("is_tot_pov_nak")) + mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(finalSir_Kol * Kolicina_Artikala * finalSIR_OBJ.PovratnaNaknada, 2), 2)

                        ' Exit For stops at the first matching line, so each raw material ends
                        ' with at most one line built by this function.
                        artikalUlaz = True
                        Exit For

                    End If
                Next


                ' No line exists yet for this raw material, so one is added with its catalog data
                ' from finalSIR_OBJ.
                If Not artikalUlaz Then


                    newRow = newIzdatnica.SirovineList_DTable.NewRow


                    ' Line key and parent issue id stay DBNull until the issue is stored.
                    newRow("is_id_pk") = DBNull.Value
                    newRow("is_iz_id_fk") = DBNull.Value

                    newRow("is_si_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(finalSIR_OBJ.ID)

                    newRow("si_sifra") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(finalSIR_OBJ.Sifra)
                    newRow("si_ime") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(finalSIR_OBJ.Naziv)
                    newRow("si_jmj") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(finalSIR_OBJ.JMJ)
                    newRow("si_povratna_naknada") = finalSIR_OBJ.PovratnaNaknada

                    newRow("si_grupa_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(finalSIR_OBJ.GrupaSir_ID)
                    newRow("si_kategorija_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(finalSIR_OBJ.Kategorija_ID)
                    newRow("sysk_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(finalSIR_OBJ.Kategorija_Naziv)
                    newRow("gs_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(finalSIR_OBJ.GrupaSir_Naziv)

                    newRow("is_pdv_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(finalSIR_OBJ.GrupaPDV_ID)
                    newRow("gpdv_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(finalSIR_OBJ.GrupaPDV_Naziv)
                    newRow("gpdv_postotak") = finalSIR_OBJ.GrupaPDV_Postotak

                    ' Cijena u izdatnici je predstavnik NABAVNE PROSJECNE CIJENE.
                    newRow("is_cijena") = sirovinaInfoObj.v_kartica_End_CIJENA_PROSJECNA

                    ' Quantity is normativ quantity × article units rounded to 4 decimals, the
                    ' same rule used when merging.
                    newRow("is_kolicina") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(finalSir_Kol * Kolicina_Artikala, 4)


                    ' The money amounts are the values computed above, already rounded to 2.
                    newRow("is_tot_osnovica") = finalOSN
                    newRow("is_tot_pdv") = finalPDV
                    newRow("is_tot_ukupno") = finalUK


                    ' Fee total is quantity × fee per unit, rounded to 2, matching the merge
                    ' branch.
                    newRow("is_tot_pov_nak") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(finalSir_Kol * Kolicina_Artikala * finalSIR_OBJ.PovratnaNaknada, 2)


                    newIzdatnica.SirovineList_DTable.Rows.Add(newRow)

                End If

            Next

        Next
        ' The view is attached and Recalculate_TOTAL runs only after every consumption line has
        ' been expanded.
        newIzdatnica.SirovineList_DView = newIzdatnica.SirovineList_DTable.DefaultView

        newIzdatnica.Recalculate_TOTAL()
        '*********************************************************************************************************************************************************
        '*********************************************************************************************************************************************************
        '*********************************************************************************************************************************************************

        Return newIzdatnica


    End Function
    ''' <summary>
    ''' Builds an opening-balance receipt for a business year from a detailed stock report: one line
    ''' per raw material with positive stock, priced at its average purchase price. The line table
    ''' is built here with its own 15 columns and filled with positional Rows.Add, so the value
    ''' order must follow the column order. Header totals are summed as lines are added, and no
    ''' recalculation method is called. in_SirovineListObj is only counted.
    ''' </summary>
    Public Function mod_object_to_object_Get_PRIMKA_From_STANJE_SKLADISTA(ByVal in_StanjeSkladista_Detaljno_Obj As cls_sklad_REPORT_Stanje_Detaljno, ByVal in_SirovineListObj As cls_osn_SIROVINA_List, ByVal in_poslovna_godina As Integer) As cls_sklad_PRIMKA_MAIN_Item

        Dim newPrimka_MAIN As New cls_sklad_PRIMKA_MAIN_Item

        Dim sirovinaIDROW As Integer

        Dim pdvID As Integer = -1
        Dim pdvPostotak As Integer = 0
        Dim pdvName As String = ""

        Dim Kolicina As Double
        Dim PovratnaNaknada As Double

        Dim ProsjNabCijena As Double

        Dim rowCount As Integer
        Dim rowC As Integer

        Dim Total_OSN As Double
        Dim Total_PDV As Double
        Dim Total_UK As Double
        Dim Total_POV_NAK As Double


        ' The receipt number is fixed text and the note comes from
        ' str_OpenYear_Skladiste_StartPrimka_Napomena.
        newPrimka_MAIN.Broj = "Početno stanje"
        newPrimka_MAIN.Napomena = str_OpenYear_Skladiste_StartPrimka_Napomena

        ' Dobavljac is not created here, so the new cls_sklad_PRIMKA_MAIN_Item must already hold a
        ' supplier object; id -1 leaves no supplier linked.
        newPrimka_MAIN.Dobavljac.ID = -1
        ' Document and booking dates are both 1 January of in_poslovna_godina, and
        ' DateTime.MinValue is used for the due date.
        newPrimka_MAIN.Time = New DateTime(in_poslovna_godina, 1, 1)
        newPrimka_MAIN.Time_Knjizenja = New DateTime(in_poslovna_godina, 1, 1)
        newPrimka_MAIN.Time_Dospijece = DateTime.MinValue
        newPrimka_MAIN.Proknjizeno = True

        ' Header totals start at 0 and grow only as lines are added below.
        newPrimka_MAIN.Iznos_PovratnaNaknada = 0
        newPrimka_MAIN.Iznos_Netto = 0
        newPrimka_MAIN.Iznos_PDV = 0
        newPrimka_MAIN.Iznos_Total = 0

        ' A plain DataTable is built here, so the columns declared below are the only ones it has.
        newPrimka_MAIN.SirovineList_DTable = New DataTable

        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_id_fk", System.Type.GetType("System.Int32"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_nabavljena_kolicina", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_cijena_osnovna_netto", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_pdv_id_fk", System.Type.GetType("System.Int32"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_rabat_postotak", System.Type.GetType("System.Double"))

        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_osnovica", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_pdv", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_ukupno", System.Type.GetType("System.Double"))

        newPrimka_MAIN.SirovineList_DTable.Columns.Add("si_povratna_naknada", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_povratna_naknada", System.Type.GetType("System.Double"))

        ' Other Columns
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("gpdv_name", System.Type.GetType("System.String"))
        ' gpdv_name, gpdv_postotak and the three columns after them are extra display columns; the
        ' loop fills them with the tax name and rate, the fee again, the average price again and a
        ' discount total of 0.
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("gpdv_postotak", System.Type.GetType("System.Double"))

        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_povratna_naknada", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_neto", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_added_rabat_ukupno", System.Type.GetType("System.Double"))


        ' Row count and row access both go through the report's DataView, so its filter and sort
        ' decide which rows are read.
        rowCount = in_StanjeSkladista_Detaljno_Obj.ResultListDView_STANJE_SKLADISTA.Count
        Dim rowCount_Sirovina As Integer = in_SirovineListObj.Lista_DTable.Rows.Count

        For rowC = 0 To rowCount - 1

            sirovinaIDROW = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(in_StanjeSkladista_Detaljno_Obj.ResultListDView_STANJE_SKLADISTA(rowC)("SirID")))

            pdvID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(in_StanjeSkladista_Detaljno_Obj.ResultListDView_STANJE_SKLADISTA(rowC)("SirPdvID")))
            ' The percentage is forced to Integer with CInt, which rounds to the nearest whole
            ' number with halves to even: 13.0 stays 13 and 5.5 becomes 6.
            pdvPostotak = CInt(mod_convert_data_DB_To_APP_Get_DOUBLE(in_StanjeSkladista_Detaljno_Obj.ResultListDView_STANJE_SKLADISTA(rowC)("SirPdvPostotak")))
            pdvName = mod_convert_data_DB_To_APP_Get_TEXT(in_StanjeSkladista_Detaljno_Obj.ResultListDView_STANJE_SKLADISTA(rowC)("SirPdvName"))

            PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(in_StanjeSkladista_Detaljno_Obj.ResultListDView_STANJE_SKLADISTA(rowC)("SirPovNak"))

            ' Quantity and price are rounded to 4 decimals before any amount is computed from
            ' them.
            Kolicina = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(in_StanjeSkladista_Detaljno_Obj.ResultListDView_STANJE_SKLADISTA(rowC)("KolicinaNaSkladistu")), 4)

            ProsjNabCijena = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(in_StanjeSkladista_Detaljno_Obj.ResultListDView_STANJE_SKLADISTA(rowC)("ProsjNabCijena")), 4)

            'gpdv_postotak Ova vrijednost je postotak PDV-a
            '----------------------------------------------------------

            Total_OSN = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ProsjNabCijena * Kolicina, 2)
            ' Example: quantity 4, price 2.50, PDV 25% and fee 0.07 give base 10.00, PDV 2.50 and
            ' fee total 0.28, so the total is 12.78. The total is the sum of the three
            ' already-rounded parts.
            Total_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_OSN * pdvPostotak / 100, 2)
            Total_POV_NAK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Kolicina * PovratnaNaknada, 2)
            Total_UK = Total_OSN + Total_PDV + Total_POV_NAK

            ' Only positive stock becomes a line; zero or negative quantities are dropped and add
            ' nothing to the header totals.
            If Kolicina > 0 Then

                ' Values follow the 15 columns in declaration order: id, quantity, price, PDV key,
                ' discount 0, base, PDV, total, fee per unit, fee total, PDV name, rate, fee
                ' again, price again, 0.
                newPrimka_MAIN.SirovineList_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(sirovinaIDROW), Kolicina, ProsjNabCijena, mod_convert_data_APP_To_DB_Get_INTEGER(pdvID), 0, Total_OSN, Total_PDV, Total_UK, PovratnaNaknada, Total_POV_NAK, pdvName, pdvPostotak, PovratnaNaknada, ProsjNabCijena, 0)

                newPrimka_MAIN.Iznos_Netto += Total_OSN
                newPrimka_MAIN.Iznos_PDV += Total_PDV
                newPrimka_MAIN.Iznos_Total += Total_UK
                newPrimka_MAIN.Iznos_PovratnaNaknada += Total_POV_NAK

            End If

        Next

        ' ************************************************************

        newPrimka_MAIN.SirovineList_DView = newPrimka_MAIN.SirovineList_DTable.DefaultView


        Return newPrimka_MAIN

    End Function
    ''' <summary>
    ''' Builds an opening-balance receipt dated 1 January of the current calendar year from a
    ''' manually prepared stock table in which each row maps to a destination raw material
    ''' (si_id_pk_DEST). Lines are added only for positive quantities with a mapped destination,
    ''' with base, PDV and fee computed like the function above but in a 10-column table with a
    ''' different column order. Header totals are summed as lines are added.
    ''' </summary>
    Public Function mod_object_to_object_Get_PRIMKA_From_STANJE_SKLADISTA_MANUAL(ByVal in_Stanje As cls_man_SKLADISTE_POCETNA_PRIMKA_Item) As cls_sklad_PRIMKA_MAIN_Item

        Dim newPrimka_MAIN As New cls_sklad_PRIMKA_MAIN_Item

        Dim sirovinaIDROW As Integer

        Dim pdvID As Integer
        Dim pdvPostotak As Double

        Dim Kolicina As Double
        Dim PovratnaNaknada As Double

        Dim ProsjNabCijena As Double
        Dim zalihaSkla As Double

        Dim rowCount As Integer
        Dim rowC As Integer

        Dim Total_OSN As Double
        Dim Total_PDV As Double
        Dim Total_UK As Double
        Dim Total_POV_NAK As Double


        ' Empty number and RedniBrojUSistemu 1 for this manual opening receipt.
        newPrimka_MAIN.Broj = ""
        newPrimka_MAIN.RedniBrojUSistemu = 1

        ' A fresh supplier object is created and given id -1, so no supplier is linked.
        newPrimka_MAIN.Dobavljac = New cls_osn_DOBAVLJAC_Item
        newPrimka_MAIN.Dobavljac.ID = -1

        ' The year comes from Now.Year, not from a business-year argument as in the function
        ' above.
        newPrimka_MAIN.Time = New DateTime(Now.Year, 1, 1)
        newPrimka_MAIN.Time_Knjizenja = New DateTime(Now.Year, 1, 1)
        newPrimka_MAIN.Time_Dospijece = DateTime.MinValue

        newPrimka_MAIN.Napomena = "POČETNO STANJE"
        newPrimka_MAIN.Proknjizeno = True

        newPrimka_MAIN.Iznos_Netto = 0
        newPrimka_MAIN.Iznos_PDV = 0
        newPrimka_MAIN.Iznos_Total = 0
        newPrimka_MAIN.Iznos_PovratnaNaknada = 0

        newPrimka_MAIN.SirovineList_DTable = New DataTable

        ' This table's order differs from the previous function: si_povratna_naknada is the fourth
        ' column here, and the positional Rows.Add below follows this order.
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_id_fk", System.Type.GetType("System.Int32"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_nabavljena_kolicina", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_cijena_osnovna_netto", System.Type.GetType("System.Double"))

        newPrimka_MAIN.SirovineList_DTable.Columns.Add("si_povratna_naknada", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_pdv_id_fk", System.Type.GetType("System.Int32"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_rabat_postotak", System.Type.GetType("System.Double"))

        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_osnovica", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_pdv", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_ukupno", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_povratna_naknada", System.Type.GetType("System.Double"))


        rowCount = in_Stanje.DTable_Stanje_Skladista_SRC.Rows.Count

        For rowC = 0 To rowCount - 1

            ' The destination id goes integer → Double → rounded to 4 → CInt, which returns the
            ' same whole number; -1 marks a row with no destination.
            sirovinaIDROW = CInt(mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CDbl(mod_convert_data_DB_To_APP_Get_INTEGER(in_Stanje.DTable_Stanje_Skladista_SRC.Rows(rowC)("si_id_pk_DEST"))), 4))

            Kolicina = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stanje.DTable_Stanje_Skladista_SRC.Rows(rowC)("KolicinaNaSkladistu")), 4)

            PovratnaNaknada = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stanje.DTable_Stanje_Skladista_SRC.Rows(rowC)("SirPovNak")), 4)

            ProsjNabCijena = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stanje.DTable_Stanje_Skladista_SRC.Rows(rowC)("ProsjNabCijena")), 4)


            zalihaSkla = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stanje.DTable_Stanje_Skladista_SRC.Rows(rowC)("VrijednostZalihe")), 4)

            pdvID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(in_Stanje.DTable_Stanje_Skladista_SRC.Rows(rowC)("SirPdvID")))
            ' The PDV rate stays a Double rounded to 2 decimals here rather than an Integer, so a
            ' rate such as 5.5 is used as is.
            pdvPostotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stanje.DTable_Stanje_Skladista_SRC.Rows(rowC)("SirPdvPostotak")), 2)

            ' Same formulas as above: base = price × quantity and PDV = base × rate / 100, each
            ' rounded to 2; fee = quantity × fee per unit rounded to 2; total is their sum.
            Total_OSN = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ProsjNabCijena * Kolicina, 2)
            Total_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_OSN * pdvPostotak / 100, 2)

            Total_POV_NAK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Kolicina * PovratnaNaknada, 2)
            Total_UK = Total_OSN + Total_PDV + Total_POV_NAK

            ' Rows with zero or negative quantity, or without a destination raw material (-1), are
            ' skipped and add nothing to the totals.
            If Kolicina > 0 And sirovinaIDROW <> -1 Then
                ' Ten values in column order: id, quantity, price, fee per unit, PDV key, discount
                ' 0, base, PDV, total, fee total.
                newPrimka_MAIN.SirovineList_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(sirovinaIDROW), Kolicina, ProsjNabCijena, PovratnaNaknada, mod_convert_data_APP_To_DB_Get_INTEGER(pdvID), 0, Total_OSN, Total_PDV, Total_UK, Total_POV_NAK)

                newPrimka_MAIN.Iznos_Netto += Total_OSN
                newPrimka_MAIN.Iznos_PDV += Total_PDV
                newPrimka_MAIN.Iznos_Total += Total_UK
                newPrimka_MAIN.Iznos_PovratnaNaknada += Total_POV_NAK
            End If

        Next


        newPrimka_MAIN.SirovineList_DView = newPrimka_MAIN.SirovineList_DTable.DefaultView


        Return newPrimka_MAIN

    End Function
    ''' <summary>
    ''' Builds a posted receipt from an external receipt. It first reserves the next free system
    ''' number, then finds the supplier by OIB and inserts a new supplier when none is found. Each
    ''' external line whose raw material is known is added with amounts taken straight from the
    ''' external totals, and a PDV group for the line's rate is inserted when missing. Lines with
    ''' si_id_pk of -1 are skipped. The supplier and PDV group writes happen while the receipt is
    ''' built, before it is saved.
    ''' </summary>
    Public Function mod_object_to_object_Get_PRIMKA_From_PRIMKA_EXTERNAL(ByVal in_Primka_External As cls_sklad_PRIMKA_EXT_Item) As cls_sklad_PRIMKA_MAIN_Item

        Dim newPrimka_MAIN As New cls_sklad_PRIMKA_MAIN_Item
        Dim newRowStavke As DataRow


        ' The system number is read from the database at the start, before the supplier and lines
        ' are processed.
        Dim newSYSNumberInt As Integer = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_NEXT_FREE_SYS_NUMBER
        Dim dobavljacObj As cls_osn_DOBAVLJAC_Item
        Dim pdvObj As cls_osn_GRUPA_PDV_Item

        Dim sirovinaIDROW As Integer

        Dim Kolicina As Double
        Dim Kolicina_Ukupno As Double
        Dim ProsjNabCijena As Double

        Dim Total_OSN As Double
        Dim Total_UK As Double
        Dim Total_POV_NAK As Double

        Dim Porezi_int As Integer
        Dim Rabati As Double = 0
        Dim Total_PDV As Double

        Dim Jedinicna_Cijena_OSNOVNA_NETTO As Double

        Dim Naknada As Double

        ' Prvo radimo validicanju Dobavljaca
        dobavljacObj = var_DatabaseObject.DBase_Get_DOBAVLJAC_BY_SIFRA_OR_OIB("", in_Primka_External.dob_oib)
        ' The lookup passes an empty code and the external OIB; Nothing means no supplier matched,
        ' so a new one is built from the external supplier fields and inserted.
        If dobavljacObj Is Nothing Then
            dobavljacObj = New cls_osn_DOBAVLJAC_Item
            dobavljacObj.Naziv = in_Primka_External.dob_naziv
            ' Address and place are joined with a space and trimmed afterwards; an address name
            ' "Ilica" with an empty number gives "Ilica ", which Trim turns into "Ilica".
            dobavljacObj.Adresa = in_Primka_External.dob_adresa_NAZIV & " " & in_Primka_External.dob_adresa_BROJ
            dobavljacObj.Mjesto = in_Primka_External.dob_mjesto_CODE & " " & in_Primka_External.dob_mjesto_NAZIV
            dobavljacObj.OIB = in_Primka_External.dob_oib
            dobavljacObj.ZiroRacun = in_Primka_External.dob_iban

            dobavljacObj.Adresa = dobavljacObj.Adresa.Trim
            dobavljacObj.Mjesto = dobavljacObj.Mjesto.Trim

            ' The object returned by the insert replaces the local one and supplies the id used
            ' for Dobavljac.ID below.
            dobavljacObj = var_DatabaseObject.DBase_Insert_DOBAVLJACI(dobavljacObj)
        End If

        newPrimka_MAIN.RedniBrojUSistemu = newSYSNumberInt

        ' Ovu vrijednost stavljamo kao loš broj da se može pretraživati
        newPrimka_MAIN.Broj = mod_public_Get_External_PRIMKA_BROJ_From_LANRERA_BROJ(in_Primka_External.broj)

        ' Only the supplier id is set, on the Dobavljac object the new receipt already holds.
        newPrimka_MAIN.Dobavljac.ID = dobavljacObj.ID

        ' Document, booking and due dates come from the external receipt unchanged.
        newPrimka_MAIN.Time = in_Primka_External.datum
        newPrimka_MAIN.Time_Knjizenja = in_Primka_External.datum_knjizenja
        newPrimka_MAIN.Time_Dospijece = in_Primka_External.datum_dospijeca

        ' Note and posted flag are fixed: str_AUTO_UNOS_IZ_LANRERA_SUSTAVA and True.
        newPrimka_MAIN.Napomena = str_AUTO_UNOS_IZ_LANRERA_SUSTAVA

        newPrimka_MAIN.Proknjizeno = True

        newPrimka_MAIN.Iznos_PovratnaNaknada = 0

        newPrimka_MAIN.Iznos_Netto = 0
        newPrimka_MAIN.Iznos_PDV = 0
        newPrimka_MAIN.Iznos_Total = 0

        newPrimka_MAIN.SirovineList_DTable = New DataTable

        ' Ten columns matching the ones filled by name in the loop; the table is built here rather
        ' than by an empty-table helper.
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_id_fk", System.Type.GetType("System.Int32"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_nabavljena_kolicina", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_si_cijena_osnovna_netto", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_pdv_id_fk", System.Type.GetType("System.Int32"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_rabat_postotak", System.Type.GetType("System.Double"))


        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_osnovica", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_pdv", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_ukupno", System.Type.GetType("System.Double"))

        newPrimka_MAIN.SirovineList_DTable.Columns.Add("si_povratna_naknada", System.Type.GetType("System.Double"))
        newPrimka_MAIN.SirovineList_DTable.Columns.Add("ps_tot_povratna_naknada", System.Type.GetType("System.Double"))

        For Each row As DataRowView In in_Primka_External.Stavke_DView

            ' si_id_pk is the matched raw material; -1 marks a line with no match, which the check
            ' further down skips.
            sirovinaIDROW = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row("si_id_pk"))

            Naknada = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_si_pov_nak"))

            Kolicina = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_kolicina")), 4)

            ' Unit net price from pes_si_cijena_vpc, rounded to 2 decimals.
            Jedinicna_Cijena_OSNOVNA_NETTO = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_si_cijena_vpc")), 2)

            ' ProsjNabCijena here holds sxt_jmj_paket_kol rounded to 2, and it multiplies the
            ' external quantity below.
            ProsjNabCijena = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("sxt_jmj_paket_kol")), 2)

            ' Example: pes_kolicina 3 and sxt_jmj_paket_kol 24 give 72, which becomes the line's
            ' ps_si_nabavljena_kolicina; the unit price is not scaled by the same factor.
            Kolicina_Ukupno = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE((Kolicina * ProsjNabCijena), 2)
            Rabati = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_rabat_postotak")), 2)

            ' The tax percent is rounded to 2 decimals and then cast with CInt, so 25.00 becomes
            ' 25 and the group lookup uses a whole-number rate.
            Porezi_int = CInt(mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_porez_postotak")), 2))

            ' Line totals are read from the external pes_uk_ columns and rounded to 2, not
            ' recomputed from price and quantity.
            Total_OSN = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_uk_VPC")), 2)
            Total_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_uk_PDV")), 2)
            Total_POV_NAK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_uk_POV_NAK")), 2)
            Total_UK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("pes_uk_MPC")), 2)

            ' The PDV group lookup runs for each line, including lines the check below skips.
            pdvObj = var_DatabaseObject.DBase_Get_PDV_GRUPA_BY_POSTOTAK_POREZA(Porezi_int)


            ' *********************************************************************************************************************************************************************
            ' *********************************************************************************************************************************************************************

            ' PROCEDURA PROVJERE STAVKU IMA LI SIROVINU U SIFRARNIKU

            If sirovinaIDROW <> -1 Then

                ' Provjera da li ima porez u sifrarniku GRUPA_PDV
                If pdvObj Is Nothing Then

                    ' Trebmo napraviti novi porez
                    pdvObj = New cls_osn_GRUPA_PDV_Item
                    ' A missing group is named from the rate, so 13 gives "PDV (13%)", with
                    ' Tip_Poreza_Int 1 and str_POREZNA_STOPA; the inserted object then supplies
                    ' the id written on the line.
                    pdvObj.Naziv = "PDV (" & Porezi_int.ToString & "%)"
                    pdvObj.Postotak = Porezi_int
                    pdvObj.Tip_Poreza_Int = 1
                    pdvObj.Tip_Poreza_Name = str_POREZNA_STOPA

                    ' Upis u sifrarnik GRUPA PDV
                    pdvObj = var_DatabaseObject.DBase_Insert_PDV_GRUPA(pdvObj)
                End If

                ' The line is filled by column name, so column order does not matter here.
                newRowStavke = newPrimka_MAIN.SirovineList_DTable.NewRow

                newRowStavke("ps_si_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(sirovinaIDROW)
                newRowStavke("ps_si_nabavljena_kolicina") = Kolicina_Ukupno
                newRowStavke("ps_si_cijena_osnovna_netto") = Jedinicna_Cijena_OSNOVNA_NETTO
                newRowStavke("ps_pdv_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(pdvObj.ID)
                newRowStavke("ps_rabat_postotak") = Rabati
                newRowStavke("ps_tot_osnovica") = Total_OSN
                newRowStavke("ps_tot_pdv") = Total_PDV
                newRowStavke("ps_tot_ukupno") = Total_UK

                newRowStavke("si_povratna_naknada") = Naknada
                newRowStavke("ps_tot_povratna_naknada") = Total_POV_NAK

                newPrimka_MAIN.SirovineList_DTable.Rows.Add(newRowStavke)

                ' Header totals are sums of the external line totals after each was rounded to 2.
                newPrimka_MAIN.Iznos_Netto += Total_OSN
                newPrimka_MAIN.Iznos_PDV += Total_PDV
                newPrimka_MAIN.Iznos_Total += Total_UK
                newPrimka_MAIN.Iznos_PovratnaNaknada += Total_POV_NAK

            End If
            ' *********************************************************************************************************************************************************************
            ' *********************************************************************************************************************************************************************

        Next

        ' The view is attached; no recalculation runs, so header totals are the sums built in the
        ' loop.
        newPrimka_MAIN.SirovineList_DView = newPrimka_MAIN.SirovineList_DTable.DefaultView


        Return newPrimka_MAIN

    End Function
    ''' <summary>
    ''' Returns a new archive item table in which lines with the same article, price, PDV key and
    ''' PNP key are merged into one: quantity, amount, PDV, PNP and pre-discount amount are added,
    ''' and other columns keep the values of the first such line. The input table is only read. Each
    ''' input line is compared with every line already in the result, so the work grows with the
    ''' square of the line count.
    ''' </summary>
    Public Function mod_object_to_object_Get_RACUN_STAVKE_GROUPING(ByVal in_Stavke_DTable As DataTable) As DataTable

        '********************************************************************************************************************
        '********************************************************************************************************************
        '********************************************************************************************************************
        ' OVO SE RADI ISKLJUČIVO ZBOG PORUKE PORUKE IPS KASE -- ZBOG NARUDZBI
        ' Za račun moramo spojiti sve ITEME NARUDZBI po artiklima da se na RACUNU prikazu pojedinačne stavke
        ' Kuhinja ima sve narudžbe rastavljene a recepcioner ima sve spojene.
        ' Trebamo prikazati sve spojene.

        Dim retTable As DataTable = mod_datatables_empty_Get_RACUN_ARCHIVE_STAVKE()

        ' These hold the input line being placed, and the _ostali variables hold the result line
        ' it is compared with; newRowC indexes the input and oldRowC the result, despite their
        ' names.
        Dim staroARID As Integer
        Dim staraARCijena As Double
        Dim starapdvID As Integer
        Dim staraGpnpID As Integer

        Dim ARID_ostali As Integer
        Dim ARCijena_ostali As Double
        Dim pdvID_ostali As Integer
        Dim gpnpID_ostali As Integer

        Dim oldRowCount As Integer
        Dim oldRowC As Integer

        Dim newRowCount As Integer
        Dim newRowC As Integer


        Dim ArtikelFound As Boolean

        oldRowCount = in_Stavke_DTable.Rows.Count

        For newRowC = 0 To oldRowCount - 1

            staroARID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(in_Stavke_DTable.Rows(newRowC)("rs_artikal_id_fk")))
            staraARCijena = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stavke_DTable.Rows(newRowC)("rs_cijena")))

            starapdvID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(in_Stavke_DTable.Rows(newRowC)("rs_gpdv_id_fk")))
            staraGpnpID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(in_Stavke_DTable.Rows(newRowC)("rs_gpnp_id_fk")))


            ArtikelFound = False
            ' The result's count is read again for each input line because lines may have been
            ' imported for earlier ones.
            newRowCount = retTable.Rows.Count

            For oldRowC = 0 To newRowCount - 1
                ARID_ostali = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(retTable.Rows(oldRowC)("rs_artikal_id_fk")))
                ARCijena_ostali = CDbl(mod_convert_data_DB_To_APP_Get_DOUBLE(retTable.Rows(oldRowC)("rs_cijena")))

                pdvID_ostali = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(retTable.Rows(oldRowC)("rs_gpdv_id_fk")))
                gpnpID_ostali = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(retTable.Rows(oldRowC)("rs_gpnp_id_fk")))

                ' AKO NADJE ITEM OSTALICE SPAJAMO KOLICINU
                '******************************************************************************************************************************
                If staroARID = ARID_ostali And staraARCijena = ARCijena_ostali And starapdvID = pdvID_ostali And staraGpnpID = gpnpID_ostali Then
                    ' Prices are compared as exact Double values, so 2.00 and 2.0000001 stay
                    ' separate lines. Example: two lines of article 7 at 2.00 with quantities 1
                    ' and 2 and amounts 2.00 and 4.00 become one line with quantity 3 and amount
                    ' 6.00.
                    retTable.Rows(oldRowC)("rs_kolicina") += mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stavke_DTable.Rows(newRowC)("rs_kolicina"))
                    retTable.Rows(oldRowC)("rs_iznos") += mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stavke_DTable.Rows(newRowC)("rs_iznos"))

                    retTable.Rows(oldRowC)("rs_pdv") += mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stavke_DTable.Rows(newRowC)("rs_pdv"))
                    retTable.Rows(oldRowC)("rs_pnp") += mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stavke_DTable.Rows(newRowC)("rs_pnp"))

                    retTable.Rows(oldRowC)("rs_iznos_bez_popusta") += mod_convert_data_DB_To_APP_Get_DOUBLE(in_Stavke_DTable.Rows(newRowC)("rs_iznos_bez_popusta"))

                    ' The search stops at the first match, so each key has at most one result
                    ' line.
                    ArtikelFound = True

                    Exit For
                    '******************************************************************************************************************************
                End If

            Next

            ' AKO NEMA DODAJ NOVI ITEM U RET TABELU
            '******************************************************************************************************************************
            If Not ArtikelFound Then
                ' ImportRow copies the whole input line with all its values into the result as a
                ' new line; later matching lines add to it.
                retTable.ImportRow(in_Stavke_DTable.Rows(newRowC))
            End If

        Next
        '********************************************************************************************************************
        '********************************************************************************************************************
        '********************************************************************************************************************


        Return retTable

    End Function
    ''' <summary>
    ''' Fills the data for a PDF417 payment barcode from an archived bill: fixed header, currency,
    ''' model and purpose code, the bill total as amount, the bill's company as payer, the licence
    ''' company as recipient, and the bill number as reference. When the payment main category id is
    ''' 2 or no company IBAN is configured, it returns early with only var_ERROR set. Any exception
    ''' is caught into var_ERROR, so callers check var_ERROR rather than expect an exception.
    ''' </summary>
    Public Function mod_object_to_object_Get_BARCODE417_From_RACUN(ByVal in_racun As cls_main_RACUN) As cls_rest_BARCODE_PDF417

        Dim retObj As New cls_rest_BARCODE_PDF417

        Try

            ' *******************************************************************
            ' *******************************************************************
            ' ZA BARCODE PDF417 nam treba
            If in_racun.Racun_Placanje_MainCategory_ID = 2 Or varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN = "" Then
                ' Or evaluates both conditions, and either one alone returns the object with only
                ' the error text filled.
                retObj.var_ERROR = "BarCode PDF417 nema sve podatke za prikaz!"
                Return retObj
            End If
            ' *******************************************************************
            ' *******************************************************************

            '3.	Iznos: 00000000001234 (iznos uplate u populjena s nulama. Posljednje dvije nule predstavljaju centime. Dakle, u gornjem primjeru iznos uplate je 12,34 kuna)
            '6.	Naziv primatelja (Naziv primatelja iz dizajna obrasca: PU-PL15)
            '7.	Adresa primatelja (Ulica na kojoj se nalaze poslovni objekt i kućni broj. Ukupno maximalno 30 znakova, od toga na ulicu se odnosi zadnjih par karaktera a ostalo ide na Mjesto)
            '8.	Mjesto primatelja (Mjesto primatelja, u obliku %:SSS mjesto, gdje je % poštanski broj, SSS je oznaka države, msjesto je naziv mjesta. Mjesto.naziv se odnosi na dio naziva prije crtice, a ostalo ulazi u Ulica.Naziv u AR1).
            '9.	Račun primatelja (Ovdje ide IBAN račun primatelja. Mora biti 21 znak brojčanih znakova. Znak H se na obradi zamjenjuje s posebnim kodom, koji je za Hrvatsku 17)
            '10.	Model: HR00 (model poziva na broj)
            '11.	Poziv na broj primatelja (sadrži poziv na broj primatelja, ukupno najviše 22 karaktera)
            '12.	Šifra namjene: COST (ukupno četiri slova. Popis šifri namjena definira NKS)
            '13.	Opis plačanja: Naknada za uredski materijal (ukupno maksimalno 35 slova. Obično služi za dodatno identificiranje uplate. Ukoliko je dizajniranjem određeno da prvo polje opisa plačanja sadrži obvezno specificiranu vrstu dokumenta (račun, opomena, ...) i njegov broj, onda se to ovdje vodi kao jedan blok ceh-ASCII ],[ znakova, i u ovaj dio potrebno je staviti točno to što piše u prvom polju OP.)


            With retObj

                .var_01_zaglavlje = "HRVHUB30" ' STRING (8, obvezno) - 'HRVHUB30'
                .var_02_valuta_placanja = "EUR" ' STRING (3, obvezno) - 'EUR'
                ' The amount is the bill's Total_Ukupno as it is; no zero padding or scaling to
                ' cents happens in this function.
                .var_03_iznos_placanja = in_racun.Total_Ukupno ' NUM (15, obvezno) - Iznos u populjena s nulama. Posljednje dvije nule predstavljaju centime. Dakle, u gornjem primjeru iznos uplate je 12,34 kuna)

                ' Payer fields come from the company stored on the bill; a bill with no company
                ' data gives an empty name and single-space address and place strings.
                .var_04_platitelj_naziv = in_racun.Racun_Tvrtka_Name ' STRING (max 30)
                .var_05_platitelj_adresa = in_racun.Racun_Tvrtka_Address_Name & " " & in_racun.Racun_Tvrtka_Address_Number ' STRING (max 30)
                .var_06_platitelj_mjesto = in_racun.Racun_Tvrtka_Mjesto_PostanskiBroj & " " & in_racun.Racun_Tvrtka_Mjesto_Name ' STRING (max 27)

                ' Recipient fields come from the global varConfig_LICENCE_WORK, the same object
                ' checked for the IBAN above.
                .var_07_primatelj_naziv = varConfig_LICENCE_WORK.str_CONFIG_CompanyName ' STRING (max 25)
                .var_08_primatelj_adresa = varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj ' STRING (max 25)
                .var_09_primatelj_mjesto = varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name ' STRING (max 27)

                .var_10_primatelj_iban = varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN ' NUM (21)
                .var_11_primatelj_model_racuna = "HR00" ' STRING (4) - model plaćanja broj e HR00
                ' Racun_Broj goes into the reference and Racun_Full_Nr into the description; the
                ' lengths in the trailing comments are not enforced in this function.
                .var_12_primatelj_poziv_na_broj = in_racun.Racun_Broj.ToString ' STRING (max 22)
                .var_13_sifra_namjene = "COST" ' CHAR(4) - VALJDA I NE TREBA POPUNJAVATI
                .var_14_opis_placanja = "Plaćanje računa " & in_racun.Racun_Full_Nr ' STRING (max 35) - Opis na uplatnici

            End With

        Catch ex As Exception
            ' Fields are set in order inside the With block, so the object can be partly filled
            ' when an exception is caught.
            retObj.var_ERROR = ex.Message
        End Try


        Return retObj

    End Function
    ''' <summary>
    ''' Copies article rows from a view into an empty article list table, keeping only the rows that
    ''' pass the chosen icon or image filter, and adds two text columns saying whether an image and
    ''' an icon exist.
    ''' </summary>
    Public Function mod_object_to_object_Get_LISTA_ARTIKALA_From_Data_VIEW(ByVal in_DataView As DataView, ByVal in_Enum_Artikli_Print_Idex As Enum_Artikli_Print_Idex) As DataTable

        Dim newDTable As DataTable = mod_datatables_empty_Get_ARTIKLI_LISTA()

        Dim newRow As DataRow

        Dim rowCount As Integer
        Dim rowC As Integer

        Dim condition_Pass As Boolean

        ' Two extra string columns for the list: DA when the image or icon exists, NE when it does
        ' not.
        newDTable.Columns.Add("ar_image_DESC", System.Type.GetType("System.String"))
        newDTable.Columns.Add("ar_icon_DESC", System.Type.GetType("System.String"))

        ' Count and indexing go through the view, so its filter and sort apply to the result.
        rowCount = in_DataView.Count


        For rowC = 0 To rowCount - 1

            condition_Pass = False


            ' ALL takes each row, NO_ICON only rows without an icon, NO_IMAGE only rows without an
            ' image, NO_ICON_OR_IMAGE rows missing either; any other value leaves condition_Pass
            ' False and the row is not copied. Example: icon True and image False is dropped by
            ' NO_ICON but kept by NO_ICON_OR_IMAGE.
            Select Case in_Enum_Artikli_Print_Idex

                Case Enum_Artikli_Print_Idex.ALL
                    condition_Pass = True
                Case Enum_Artikli_Print_Idex.NO_ICON
                    If in_DataView(rowC)("ar_icon_exists") = False Then condition_Pass = True
                Case Enum_Artikli_Print_Idex.NO_IMAGE
                    If in_DataView(rowC)("ar_image_exists") = False Then condition_Pass = True
                Case Enum_Artikli_Print_Idex.NO_ICON_OR_IMAGE
                    If in_DataView(rowC)("ar_icon_exists") = False Or in_DataView(rowC)("ar_image_exists") = False Then condition_Pass = True

            End Select

            If condition_Pass Then
                newRow = newDTable.NewRow

                newRow("ar_id_pk") = in_DataView(rowC)("ar_id_pk")
                newRow("ar_type") = in_DataView(rowC)("ar_type")

                newRow("ar_sifra") = in_DataView(rowC)("ar_sifra")
                newRow("ar_barcode") = in_DataView(rowC)("ar_barcode")
                newRow("ar_naziv") = in_DataView(rowC)("ar_naziv")
                newRow("ar_jmj") = in_DataView(rowC)("ar_jmj")

                newRow("ar_kategorija_fk") = in_DataView(rowC)("ar_kategorija_fk")
                newRow("ar_grupa_fk") = in_DataView(rowC)("ar_grupa_fk")
                newRow("ar_pdv_fk") = in_DataView(rowC)("ar_pdv_fk")
                newRow("ar_pnp_fk") = in_DataView(rowC)("ar_pnp_fk")
                newRow("ar_mjesto_izdavanja_fk") = in_DataView(rowC)("ar_mjesto_izdavanja_fk")
                newRow("ar_grupa_pica_fk") = in_DataView(rowC)("ar_grupa_pica_fk")

                newRow("ar_cijena") = in_DataView(rowC)("ar_cijena")
                newRow("ar_cijena_popust") = in_DataView(rowC)("ar_cijena_popust")
                newRow("ar_cijena_popust_2") = in_DataView(rowC)("ar_cijena_popust_2")
                newRow("ar_cijena_popust_3") = in_DataView(rowC)("ar_cijena_popust_3")
                newRow("ar_description") = in_DataView(rowC)("ar_description")

                newRow("ar_color_index") = in_DataView(rowC)("ar_color_index")
                newRow("ar_size_index") = in_DataView(rowC)("ar_size_index")
                newRow("ar_index") = in_DataView(rowC)("ar_index")
                newRow("ar_is_active") = in_DataView(rowC)("ar_is_active")
                newRow("ar_time_inserted") = in_DataView(rowC)("ar_time_inserted")

                newRow("syak_name") = in_DataView(rowC)("syak_name")
                newRow("ga_name") = in_DataView(rowC)("ga_name")
                newRow("mi_oznaka") = in_DataView(rowC)("mi_oznaka")
                newRow("sypk_name") = in_DataView(rowC)("sypk_name")

                newRow("gpnp_name") = in_DataView(rowC)("gpnp_name")
                newRow("gpdv_name") = in_DataView(rowC)("gpdv_name")
                newRow("gpdv_postotak") = in_DataView(rowC)("gpdv_postotak")
                newRow("gpnp_postotak") = in_DataView(rowC)("gpnp_postotak")


                ' Example: ar_image_exists False gives ar_image_DESC "NE"; True gives "DA". The
                ' icon column below follows the same rule.
                If in_DataView(rowC)("ar_image_exists") = False Then
                    newRow("ar_image_DESC") = "NE"
                Else
                    newRow("ar_image_DESC") = "DA"
                End If

                If in_DataView(rowC)("ar_icon_exists") = False Then
                    newRow("ar_icon_DESC") = "NE"
                Else
                    newRow("ar_icon_DESC") = "DA"
                End If

                newDTable.Rows.Add(newRow)
            End If

        Next

        Return newDTable

    End Function

    ''' <summary>
    ''' Returns a new inventory object with the same header, sort settings and totals and a separate
    ''' item table. ToTable on the source view copies only the rows the view shows, in its sort
    ''' order. The totals are copied from the source object, not recomputed from the copied rows.
    ''' </summary>
    Public Function mod_object_to_object_Get_INVENTURA_From_INVENTURA(ByVal inObj As cls_sklad_INVENTURA_Item) As cls_sklad_INVENTURA_Item

        Dim outObj As New cls_sklad_INVENTURA_Item

        outObj.ID = inObj.ID
        outObj.Broj = inObj.Broj


        outObj.Nadnevak = inObj.Nadnevak
        outObj.Knjizenje = inObj.Knjizenje

        outObj.Proknjizeno = inObj.Proknjizeno
        outObj.Napomena = inObj.Napomena

        ' ToTable builds a new table, so edits to the copy's rows do not reach the source
        ' inventory.
        outObj.SirovineList_DTable = inObj.SirovineList_DView.ToTable
        outObj.SirovineList_DView = outObj.SirovineList_DTable.DefaultView


        ' Sort index and description carry over here, while the auto-correction conversions below
        ' reset them.
        outObj.SortBy_Index = inObj.SortBy_Index
        outObj.SortBy_Description = inObj.SortBy_Description

        outObj.Total_Fin_Razlika = inObj.Total_Fin_Razlika
        outObj.Total_Fin_Blagajna = inObj.Total_Fin_Blagajna
        outObj.Total_Fin_Zateceno = inObj.Total_Fin_Zateceno

        outObj.Total_Fin_PovNak = inObj.Total_Fin_PovNak

        Return outObj

    End Function


    ''' <summary>
    ''' Creates the auto-correction form of a write-off: header and totals are copied, the item
    ''' table is deep-copied with DataTable.Copy, and ten Double columns are added, a _NEW and a
    ''' _DIFF for price, fee, base, PDV and total.
    ''' mod_object_to_object_Get_OTPIS_From_OTPIS_AUTOKOREKCIJA later reads the _NEW columns back
    ''' into a write-off.
    ''' </summary>
    Public Function mod_object_to_object_Get_OTPIS_AUTOKOREKCIJA_From_OTPIS(ByVal in_Otpis As cls_sklad_OTPIS_Item) As cls_sklad_OTPIS_AutoKorekcija_Item

        Dim newOTPIS_AK As New cls_sklad_OTPIS_AutoKorekcija_Item

        ' **************************************************************************************
        ' Dodajem da bi kopirao OTPIS u OTPIS AutoKorekciju
        ' **************************************************************************************
        newOTPIS_AK.ID = in_Otpis.ID
        newOTPIS_AK.Broj = in_Otpis.Broj

        newOTPIS_AK.Time = in_Otpis.Time

        newOTPIS_AK.Opis = in_Otpis.Opis
        newOTPIS_AK.Napomena = in_Otpis.Napomena

        newOTPIS_AK.Count_POV_NAK = in_Otpis.Count_POV_NAK

        newOTPIS_AK.Count_OSNOVICA = in_Otpis.Count_OSNOVICA
        newOTPIS_AK.Count_PDV = in_Otpis.Count_PDV
        newOTPIS_AK.Count_TOTAL = in_Otpis.Count_TOTAL


        newOTPIS_AK.Proknjizeno = in_Otpis.Proknjizeno
        newOTPIS_AK.CreationTime = in_Otpis.CreationTime

        newOTPIS_AK.DozvoljeniOtpis = in_Otpis.DozvoljeniOtpis

        ' Copy duplicates schema and rows, so adding columns below leaves the source write-off's
        ' table unchanged.
        newOTPIS_AK.SirovineList_DTable = in_Otpis.SirovineList_DTable.Copy
        ' The view is left Nothing; the reverse conversion iterates SirovineList_DView, so a view
        ' must be set on the object before that call.
        newOTPIS_AK.SirovineList_DView = Nothing

        ' Sort settings are reset to 0 and empty text.
        newOTPIS_AK.SortBy_Index = 0
        newOTPIS_AK.SortBy_Description = ""
        ' **************************************************************************************
        ' **************************************************************************************


        ' **************************************************************************************
        ' Dodajem kolumne koje prikazuju razliku za prikaze u AUTOKOREKCIJAMA
        ' **************************************************************************************
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_si_cijena_NEW", System.Type.GetType("System.Double"))
        ' The added columns start as DBNull in every row; nothing in this function fills them.
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_tot_pov_nak_NEW", System.Type.GetType("System.Double"))
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_tot_osnovica_NEW", System.Type.GetType("System.Double"))
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_tot_pdv_NEW", System.Type.GetType("System.Double"))
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_tot_ukupno_NEW", System.Type.GetType("System.Double"))

        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_si_cijena_DIFF", System.Type.GetType("System.Double"))
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_tot_pov_nak_DIFF", System.Type.GetType("System.Double"))
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_tot_osnovica_DIFF", System.Type.GetType("System.Double"))
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_tot_pdv_DIFF", System.Type.GetType("System.Double"))
        newOTPIS_AK.SirovineList_DTable.Columns.Add("os_tot_ukupno_DIFF", System.Type.GetType("System.Double"))
        ' **************************************************************************************
        ' **************************************************************************************


        Return newOTPIS_AK

    End Function
    ''' <summary>
    ''' Creates the auto-correction form of a stock issue the same way: header, dispatch place and
    ''' Count_ totals are copied, and the item table is deep-copied and given is_..._NEW and
    ''' is_..._DIFF Double columns. mod_object_to_object_Get_IZDATNICA_From_IZDATNICA_AUTOKOREKCIJA
    ''' reads the _NEW values back.
    ''' </summary>
    Public Function mod_object_to_object_Get_IZDATNICA_AUTOKOREKCIJA_From_IZDATNICA(ByVal in_Izdatnica As cls_sklad_IZDATNICA_Item) As cls_sklad_IZDATNICA_AutoKorekcija_Item

        Dim newIZDATNICA_AK As New cls_sklad_IZDATNICA_AutoKorekcija_Item

        ' **************************************************************************************
        newIZDATNICA_AK.ID = in_Izdatnica.ID
        newIZDATNICA_AK.Broj = in_Izdatnica.Broj

        newIZDATNICA_AK.Time = in_Izdatnica.Time

        newIZDATNICA_AK.Opis = in_Izdatnica.Opis
        newIZDATNICA_AK.Napomena = in_Izdatnica.Napomena

        newIZDATNICA_AK.MjestoOtpremeID = in_Izdatnica.MjestoOtpremeID
        newIZDATNICA_AK.MjestoOtpremeName = in_Izdatnica.MjestoOtpremeName


        newIZDATNICA_AK.Proknjizeno = in_Izdatnica.Proknjizeno
        newIZDATNICA_AK.CreationTime = in_Izdatnica.CreationTime

        ' Deep copy, so the source issue's table keeps its original columns.
        newIZDATNICA_AK.SirovineList_DTable = in_Izdatnica.SirovineList_DTable.Copy
        newIZDATNICA_AK.SirovineList_DView = Nothing

        newIZDATNICA_AK.SortBy_Index = 0
        newIZDATNICA_AK.SortBy_Description = ""

        newIZDATNICA_AK.Count_POV_NAK = in_Izdatnica.Count_POV_NAK

        newIZDATNICA_AK.Count_OSNOVICA = in_Izdatnica.Count_OSNOVICA
        newIZDATNICA_AK.Count_PDV = in_Izdatnica.Count_PDV
        newIZDATNICA_AK.Count_TOTAL = in_Izdatnica.Count_TOTAL

        ' **************************************************************************************


        ' **************************************************************************************
        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_cijena_NEW", System.Type.GetType("System.Double"))
        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_tot_pov_nak_NEW", System.Type.GetType("System.Double"))

        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_tot_osnovica_NEW", System.Type.GetType("System.Double"))
        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_tot_pdv_NEW", System.Type.GetType("System.Double"))
        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_tot_ukupno_NEW", System.Type.GetType("System.Double"))


        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_cijena_DIFF", System.Type.GetType("System.Double"))
        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_tot_pov_nak_DIFF", System.Type.GetType("System.Double"))

        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_tot_osnovica_DIFF", System.Type.GetType("System.Double"))
        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_tot_pdv_DIFF", System.Type.GetType("System.Double"))
        newIZDATNICA_AK.SirovineList_DTable.Columns.Add("is_tot_ukupno_DIFF", System.Type.GetType("System.Double"))
        ' **************************************************************************************

        newIZDATNICA_AK.SirovineList_DView = Nothing

        Return newIZDATNICA_AK

    End Function
    ''' <summary>
    ''' Creates the auto-correction form of an inventory: header and financial totals are copied,
    ''' sort settings reset, and the item table deep-copied and extended with _NEW and _DIFF Double
    ''' columns for average price, the three financial states and the fee difference. Quantities get
    ''' no _NEW columns, and the reverse conversion copies them back unchanged.
    ''' </summary>
    Public Function mod_object_to_object_Get_INVENTURA_AUTOKOREKCIJA_From_INVENTURA(ByVal in_Inventura As cls_sklad_INVENTURA_Item) As cls_sklad_INVENTURA_AutoKorekcija_Item

        Dim newINVENTURA_AK As New cls_sklad_INVENTURA_AutoKorekcija_Item

        ' **************************************************************************************
        ' **************************************************************************************
        newINVENTURA_AK.ID = in_Inventura.ID
        newINVENTURA_AK.Broj = in_Inventura.Broj

        newINVENTURA_AK.Nadnevak = in_Inventura.Nadnevak
        newINVENTURA_AK.Knjizenje = in_Inventura.Knjizenje

        newINVENTURA_AK.Proknjizeno = in_Inventura.Proknjizeno
        newINVENTURA_AK.Napomena = in_Inventura.Napomena

        newINVENTURA_AK.SortBy_Index = 0
        newINVENTURA_AK.SortBy_Description = ""

        newINVENTURA_AK.Total_Fin_Razlika = in_Inventura.Total_Fin_Razlika
        newINVENTURA_AK.Total_Fin_Blagajna = in_Inventura.Total_Fin_Blagajna
        newINVENTURA_AK.Total_Fin_Zateceno = in_Inventura.Total_Fin_Zateceno

        newINVENTURA_AK.Total_Fin_PovNak = in_Inventura.Total_Fin_PovNak
        ' **************************************************************************************


        ' **************************************************************************************
        newINVENTURA_AK.SirovineList_DTable = in_Inventura.SirovineList_DTable.Copy

        ' **************************************************************************************
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_sir_prosj_nab_cijena_NEW", System.Type.GetType("System.Double"))
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_fin_stanje_zateceno_NEW", System.Type.GetType("System.Double"))
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_fin_stanje_kasa_NEW", System.Type.GetType("System.Double"))
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_fin_stanje_razlika_NEW", System.Type.GetType("System.Double"))
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_pov_nak_razlika_NEW", System.Type.GetType("System.Double"))

        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_sir_prosj_nab_cijena_DIFF", System.Type.GetType("System.Double"))
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_fin_stanje_zateceno_DIFF", System.Type.GetType("System.Double"))
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_fin_stanje_kasa_DIFF", System.Type.GetType("System.Double"))
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_fin_stanje_razlika_DIFF", System.Type.GetType("System.Double"))
        newINVENTURA_AK.SirovineList_DTable.Columns.Add("ins_pov_nak_razlika_DIFF", System.Type.GetType("System.Double"))
        ' **************************************************************************************

        newINVENTURA_AK.SirovineList_DView = Nothing

        Return newINVENTURA_AK
    End Function
    ''' <summary>
    ''' Turns a write-off auto-correction back into a write-off: header and totals are copied, and
    ''' each row of the correction's view becomes a row of an empty write-off item table with the
    ''' same keys and quantity but price, base, PDV, total and fee taken from the _NEW columns.
    ''' Recalculate_TOTAL runs once rows and view are set.
    ''' </summary>
    Public Function mod_object_to_object_Get_OTPIS_From_OTPIS_AUTOKOREKCIJA(ByVal in_Otpis_AutoKorekcija As cls_sklad_OTPIS_AutoKorekcija_Item) As cls_sklad_OTPIS_Item

        Dim newOTPIS As New cls_sklad_OTPIS_Item

        ' **************************************************************************************
        ' **************************************************************************************
        newOTPIS.ID = in_Otpis_AutoKorekcija.ID
        newOTPIS.Broj = in_Otpis_AutoKorekcija.Broj

        newOTPIS.Time = in_Otpis_AutoKorekcija.Time

        newOTPIS.Opis = in_Otpis_AutoKorekcija.Opis
        newOTPIS.Napomena = in_Otpis_AutoKorekcija.Napomena

        ' These header totals are the correction object's; Recalculate_TOTAL at the end runs on
        ' the new rows.
        newOTPIS.Count_POV_NAK = in_Otpis_AutoKorekcija.Count_POV_NAK

        newOTPIS.Count_OSNOVICA = in_Otpis_AutoKorekcija.Count_OSNOVICA
        newOTPIS.Count_PDV = in_Otpis_AutoKorekcija.Count_PDV
        newOTPIS.Count_TOTAL = in_Otpis_AutoKorekcija.Count_TOTAL


        newOTPIS.Proknjizeno = in_Otpis_AutoKorekcija.Proknjizeno
        newOTPIS.CreationTime = in_Otpis_AutoKorekcija.CreationTime

        newOTPIS.DozvoljeniOtpis = in_Otpis_AutoKorekcija.DozvoljeniOtpis
        ' **************************************************************************************
        ' **************************************************************************************

        newOTPIS.SirovineList_DTable = mod_datatables_empty_Get_OTPIS_STAVKE()
        newOTPIS.SirovineList_DView = Nothing

        newOTPIS.SortBy_Index = 0
        newOTPIS.SortBy_Description = ""


        Dim newSRow As DataRow


        ' The loop reads SirovineList_DView, which the forward conversion leaves Nothing, so the
        ' caller must have assigned a view; its filter decides which rows come back.
        For Each row As DataRowView In in_Otpis_AutoKorekcija.SirovineList_DView

            newSRow = newOTPIS.SirovineList_DTable.NewRow

            ' Keys are kept, unlike the conversions between different document types, so the
            ' result still refers to the same stored write-off and lines.
            newSRow("os_id_pk") = row("os_id_pk")
            newSRow("os_ot_id_fk") = row("os_ot_id_fk")

            newSRow("os_si_id_fk") = row("os_si_id_fk")

            newSRow("si_sifra") = row("si_sifra")
            newSRow("si_ime") = row("si_ime")
            newSRow("si_jmj") = row("si_jmj")
            newSRow("si_grupa_fk") = row("si_grupa_fk")

            newSRow("si_povratna_naknada") = row("si_povratna_naknada")
            newSRow("si_kategorija_fk") = row("si_kategorija_fk")
            newSRow("sysk_name") = row("sysk_name")
            newSRow("gs_name") = row("gs_name")

            newSRow("os_pdv_id_fk") = row("os_pdv_id_fk")
            newSRow("gpdv_name") = row("gpdv_name")
            newSRow("gpdv_postotak") = row("gpdv_postotak")

            ' Price comes from os_si_cijena_NEW while os_si_kolicina is kept; a line at 1.20 with
            ' a new price of 1.35 comes back at 1.35 with its old quantity. A row whose _NEW cell
            ' is still DBNull passes DBNull into the write-off.
            newSRow("os_si_cijena") = row("os_si_cijena_NEW")
            newSRow("os_si_kolicina") = row("os_si_kolicina")

            newSRow("os_tot_osnovica") = row("os_tot_osnovica_NEW")
            newSRow("os_tot_pdv") = row("os_tot_pdv_NEW")
            newSRow("os_tot_ukupno") = row("os_tot_ukupno_NEW")
            newSRow("os_tot_pov_nak") = row("os_tot_pov_nak_NEW")

            newOTPIS.SirovineList_DTable.Rows.Add(newSRow)

        Next

        newOTPIS.SirovineList_DView = newOTPIS.SirovineList_DTable.DefaultView

        newOTPIS.Recalculate_TOTAL()

        Return newOTPIS

    End Function
    ''' <summary>
    ''' Turns an issue auto-correction back into a stock issue: header fields are copied, and each
    ''' row of the correction's view becomes an issue row with the original keys, raw material data
    ''' and quantity, and price and money totals from the is_..._NEW columns. Recalculate_TOTAL then
    ''' runs on the new rows; the correction's Count_ values are not copied.
    ''' </summary>
    Public Function mod_object_to_object_Get_IZDATNICA_From_IZDATNICA_AUTOKOREKCIJA(ByVal in_Izdatnica_AutoKorekcija As cls_sklad_IZDATNICA_AutoKorekcija_Item) As cls_sklad_IZDATNICA_Item

        Dim newIZDATNICA As New cls_sklad_IZDATNICA_Item

        ' **************************************************************************************
        newIZDATNICA.ID = in_Izdatnica_AutoKorekcija.ID
        newIZDATNICA.Broj = in_Izdatnica_AutoKorekcija.Broj

        newIZDATNICA.Time = in_Izdatnica_AutoKorekcija.Time

        newIZDATNICA.Opis = in_Izdatnica_AutoKorekcija.Opis
        newIZDATNICA.Napomena = in_Izdatnica_AutoKorekcija.Napomena

        newIZDATNICA.MjestoOtpremeID = in_Izdatnica_AutoKorekcija.MjestoOtpremeID
        newIZDATNICA.MjestoOtpremeName = in_Izdatnica_AutoKorekcija.MjestoOtpremeName

        newIZDATNICA.Proknjizeno = in_Izdatnica_AutoKorekcija.Proknjizeno
        newIZDATNICA.CreationTime = in_Izdatnica_AutoKorekcija.CreationTime
        ' **************************************************************************************


        ' **************************************************************************************
        newIZDATNICA.SirovineList_DTable = mod_datatables_empty_Get_IZDATNICA_STAVKE()
        newIZDATNICA.SirovineList_DView = Nothing

        newIZDATNICA.SortBy_Index = 0
        newIZDATNICA.SortBy_Description = ""
        ' **************************************************************************************

        Dim newSRow As DataRow

        ' Needs a view on the correction object, and its filter decides which rows come back.
        For Each row As DataRowView In in_Izdatnica_AutoKorekcija.SirovineList_DView

            newSRow = newIZDATNICA.SirovineList_DTable.NewRow

            newSRow("is_id_pk") = row("is_id_pk")
            newSRow("is_iz_id_fk") = row("is_iz_id_fk")
            newSRow("is_si_id_fk") = row("is_si_id_fk")

            newSRow("si_sifra") = row("si_sifra")
            newSRow("si_ime") = row("si_ime")
            newSRow("si_jmj") = row("si_jmj")
            newSRow("si_povratna_naknada") = row("si_povratna_naknada")

            newSRow("si_grupa_fk") = row("si_grupa_fk")
            newSRow("si_kategorija_fk") = row("si_kategorija_fk")
            newSRow("sysk_name") = row("sysk_name")
            newSRow("gs_name") = row("gs_name")

            newSRow("is_pdv_id_fk") = row("is_pdv_id_fk")
            newSRow("gpdv_name") = row("gpdv_name")
            newSRow("gpdv_postotak") = row("gpdv_postotak")

            ' Price and the four money amounts come from the _NEW columns, while is_kolicina is
            ' kept as it was.
            newSRow("is_cijena") = row("is_cijena_NEW")
            newSRow("is_kolicina") = row("is_kolicina")

            newSRow("is_tot_osnovica") = row("is_tot_osnovica_NEW")
            newSRow("is_tot_pdv") = row("is_tot_pdv_NEW")
            newSRow("is_tot_ukupno") = row("is_tot_ukupno_NEW")

            newSRow("is_tot_pov_nak") = row("is_tot_pov_nak_NEW")

            newIZDATNICA.SirovineList_DTable.Rows.Add(newSRow)

        Next

        newIZDATNICA.SirovineList_DView = newIZDATNICA.SirovineList_DTable.DefaultView

        newIZDATNICA.Recalculate_TOTAL()

        Return newIZDATNICA

    End Function
    ''' <summary>
    ''' Turns an inventory auto-correction back into an inventory: header and financial totals are
    ''' copied, sort settings reset, and each row of the correction's view becomes an inventory row
    ''' with original keys, raw material data and stock quantities, and average price plus financial
    ''' values from the _NEW columns, before Recalculate_TOTAL runs.
    ''' </summary>
    Public Function mod_object_to_object_Get_INVENTURA_From_INVENTURA_AUTOKOREKCIJA(ByVal in_Inventura_AutoKorekcija As cls_sklad_INVENTURA_AutoKorekcija_Item) As cls_sklad_INVENTURA_Item

        Dim newINVENTURA As New cls_sklad_INVENTURA_Item

        ' **************************************************************************************
        newINVENTURA.ID = in_Inventura_AutoKorekcija.ID
        newINVENTURA.Broj = in_Inventura_AutoKorekcija.Broj

        newINVENTURA.Nadnevak = in_Inventura_AutoKorekcija.Nadnevak
        newINVENTURA.Knjizenje = in_Inventura_AutoKorekcija.Knjizenje

        newINVENTURA.Proknjizeno = in_Inventura_AutoKorekcija.Proknjizeno
        newINVENTURA.Napomena = in_Inventura_AutoKorekcija.Napomena
        ' **************************************************************************************


        ' **************************************************************************************
        newINVENTURA.SortBy_Index = 0
        newINVENTURA.SortBy_Description = ""

        newINVENTURA.Total_Fin_Razlika = in_Inventura_AutoKorekcija.Total_Fin_Razlika
        newINVENTURA.Total_Fin_Blagajna = in_Inventura_AutoKorekcija.Total_Fin_Blagajna
        newINVENTURA.Total_Fin_Zateceno = in_Inventura_AutoKorekcija.Total_Fin_Zateceno

        newINVENTURA.Total_Fin_PovNak = in_Inventura_AutoKorekcija.Total_Fin_PovNak
        ' **************************************************************************************

        newINVENTURA.SirovineList_DTable = mod_datatables_empty_Get_INVENTURA_STAVKE()
        newINVENTURA.SirovineList_DView = Nothing

        Dim newSRow As DataRow

        ' Iterates the correction's view, which must have been set after the forward conversion
        ' left it Nothing.
        For Each row As DataRowView In in_Inventura_AutoKorekcija.SirovineList_DView

            newSRow = newINVENTURA.SirovineList_DTable.NewRow

            newSRow("ins_id_pk") = row("ins_id_pk")
            newSRow("ins_in_id_fk") = row("ins_in_id_fk")

            newSRow("ins_sir_id_fk") = row("ins_sir_id_fk")

            newSRow("si_sifra") = row("si_sifra")
            newSRow("si_ime") = row("si_ime")
            newSRow("si_jmj") = row("si_jmj")

            newSRow("si_povratna_naknada") = row("si_povratna_naknada")
            newSRow("si_kategorija_fk") = row("si_kategorija_fk")
            newSRow("sysk_name") = row("sysk_name")

            newSRow("si_grupa_fk") = row("si_grupa_fk")
            newSRow("gs_name") = row("gs_name")

            newSRow("si_min_kolicina") = row("si_min_kolicina")


            ' Found, register and difference quantities carry over unchanged; only their money
            ' values are replaced.
            newSRow("ins_sir_stanje_zateceno") = row("ins_sir_stanje_zateceno")
            newSRow("ins_sir_stanje_kasa") = row("ins_sir_stanje_kasa")

            newSRow("ins_sir_stanje_razlika") = row("ins_sir_stanje_razlika")

            ' Average price and the financial columns take the _NEW values.
            newSRow("ins_sir_prosj_nab_cijena") = row("ins_sir_prosj_nab_cijena_NEW")

            newSRow("ins_fin_stanje_zateceno") = row("ins_fin_stanje_zateceno_NEW")
            newSRow("ins_fin_stanje_kasa") = row("ins_fin_stanje_kasa_NEW")
            newSRow("ins_fin_stanje_razlika") = row("ins_fin_stanje_razlika_NEW")
            newSRow("ins_pov_nak_razlika") = row("ins_pov_nak_razlika_NEW")


            newINVENTURA.SirovineList_DTable.Rows.Add(newSRow)


        Next


        newINVENTURA.SirovineList_DView = newINVENTURA.SirovineList_DTable.DefaultView
        ' Totals are recalculated after the view is set, from the replaced values.
        newINVENTURA.Recalculate_TOTAL()

        Return newINVENTURA

    End Function

    ''' <summary>
    ''' Returns a print table of offer lines with three added columns holding price, pre-discount
    ''' amount and amount with the PDV share removed. Each value x becomes x − x·PDV/(100+PDV+PNP),
    ''' rounded to 2, so only the PDV share is taken out and the PNP share stays in. All other
    ''' columns are copied from the view row unchanged.
    ''' </summary>
    Public Function mod_object_to_object_Get_POUNDA_STAVKE_A4_PRINT_From_POUNDA_STAVKE(ByVal in_DView As DataView) As DataTable


        Dim ReturnTable As DataTable = mod_datatables_empty_Get_PONUDA_STAVKE()

        ' Three Double columns on top of the standard offer line schema.
        ReturnTable.Columns.Add("pns_cijena_VPC", System.Type.GetType("System.Double"))
        ReturnTable.Columns.Add("pns_iznos_bez_popusta_VPC", System.Type.GetType("System.Double"))
        ReturnTable.Columns.Add("pns_iznos_VPC", System.Type.GetType("System.Double"))


        Dim newRow As DataRow
        Dim pns_cijena_new As Double
        Dim pns_iznos_new As Double
        Dim pns_iznos_bez_popusta_new As Double


        Dim pdv_percentage As Double
        Dim pnp_percentage As Double

        Dim pns_cijena As Double
        Dim pns_iznos As Double
        Dim pns_iznos_bez_popusta As Double


        For Each row As DataRowView In in_DView

            newRow = ReturnTable.NewRow()

            ' Rates are read per line, so lines with different PDV or PNP groups are handled
            ' separately.
            pdv_percentage = mod_convert_data_DB_To_APP_Get_DOUBLE(row("gpdv_postotak"))
            pnp_percentage = mod_convert_data_DB_To_APP_Get_DOUBLE(row("gpnp_postotak"))

            pns_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(row("pns_cijena"))
            pns_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(row("pns_iznos"))
            pns_iznos_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(row("pns_iznos_bez_popusta"))

            ' Example: price 12.60 with PDV 25 and PNP 3 gives 12.60 × 25 / 128 = 2.4609375, and
            ' 12.60 minus that is 10.1390625, stored as 10.14. A line with both rates 0 keeps its
            ' value.
            pns_iznos_bez_popusta_new = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(pns_iznos_bez_popusta - (pns_iznos_bez_popusta * pdv_percentage / (100 + pdv_percentage + pnp_percentage)), 2)
            pns_iznos_new = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(pns_iznos - (pns_iznos * pdv_percentage / (100 + pdv_percentage + pnp_percentage)), 2)
            pns_cijena_new = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(pns_cijena - (pns_cijena * pdv_percentage / (100 + pdv_percentage + pnp_percentage)), 2)

            newRow("pns_id_pk") = row("pns_id_pk")
            newRow("pns_ponuda_id_fk") = row("pns_ponuda_id_fk")
            newRow("pns_artikal_id_fk") = row("pns_artikal_id_fk")

            newRow("pns_gpdv_id_fk") = row("pns_gpdv_id_fk")
            newRow("pns_gpnp_id_fk") = row("pns_gpnp_id_fk")

            newRow("pns_popust") = row("pns_popust")

            newRow("pns_cijena_bez_popusta") = row("pns_cijena_bez_popusta")
            newRow("pns_cijena") = row("pns_cijena")

            newRow("pns_kolicina") = row("pns_kolicina")

            newRow("pns_pdv") = row("pns_pdv")
            newRow("pns_pnp") = row("pns_pnp")

            newRow("pns_iznos_bez_popusta") = row("pns_iznos_bez_popusta")
            newRow("pns_iznos") = row("pns_iznos")

            newRow("ar_sifra") = row("ar_sifra")
            newRow("ar_naziv") = row("ar_naziv")
            newRow("ar_jmj") = row("ar_jmj")

            newRow("gpdv_name") = row("gpdv_name")
            newRow("gpdv_postotak") = row("gpdv_postotak")

            newRow("gpnp_name") = row("gpnp_name")
            newRow("gpnp_postotak") = row("gpnp_postotak")

            ' The computed values go only into the _VPC columns; the original pns_ values stay as
            ' they were.
            newRow("pns_cijena_VPC") = pns_cijena_new
            newRow("pns_iznos_bez_popusta_VPC") = pns_iznos_bez_popusta_new
            newRow("pns_iznos_VPC") = pns_iznos_new

            ReturnTable.Rows.Add(newRow)
        Next

        ' *****************************************************************************************************************************************
        ' *****************************************************************************************************************************************

        Return ReturnTable

    End Function
    ''' <summary>
    ''' Fills PDF417 payment data for an offer like the bill version, with the offer total as
    ''' amount, the offer's company as payer, the licence company as recipient, and the offer number
    ''' as reference and in the description. Only a missing company IBAN causes the early return
    ''' with var_ERROR; exceptions are caught into var_ERROR as well.
    ''' </summary>
    Public Function mod_object_to_object_Get_BARCODE417_From_PONUDA(ByVal in_ponuda As cls_man_PONUDA_Item) As cls_rest_BARCODE_PDF417

        Dim retObj As New cls_rest_BARCODE_PDF417

        Try

            ' *******************************************************************
            ' *******************************************************************
            ' ZA BARCODE PDF417 nam treba
            If varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN = "" Then
                retObj.var_ERROR = "BarCode PDF417 nema sve podatke za prikaz!"
                Return retObj
            End If
            ' *******************************************************************
            ' *******************************************************************

            '3.	Iznos: 00000000001234 (iznos uplate u populjena s nulama. Posljednje dvije nule predstavljaju centime. Dakle, u gornjem primjeru iznos uplate je 12,34 kuna)
            '6.	Naziv primatelja (Naziv primatelja iz dizajna obrasca: PU-PL15)
            '7.	Adresa primatelja (Ulica na kojoj se nalaze poslovni objekt i kućni broj. Ukupno maximalno 30 znakova, od toga na ulicu se odnosi zadnjih par karaktera a ostalo ide na Mjesto)
            '8.	Mjesto primatelja (Mjesto primatelja, u obliku %:SSS mjesto, gdje je % poštanski broj, SSS je oznaka države, msjesto je naziv mjesta. Mjesto.naziv se odnosi na dio naziva prije crtice, a ostalo ulazi u Ulica.Naziv u AR1).
            '9.	Račun primatelja (Ovdje ide IBAN račun primatelja. Mora biti 21 znak brojčanih znakova. Znak H se na obradi zamjenjuje s posebnim kodom, koji je za Hrvatsku 17)
            '10.	Model: HR00 (model poziva na broj)
            '11.	Poziv na broj primatelja (sadrži poziv na broj primatelja, ukupno najviše 22 karaktera)
            '12.	Šifra namjene: COST (ukupno četiri slova. Popis šifri namjena definira NKS)
            '13.	Opis plačanja: Naknada za uredski materijal (ukupno maksimalno 35 slova. Obično služi za dodatno identificiranje uplate. Ukoliko je dizajniranjem određeno da prvo polje opisa plačanja sadrži obvezno specificiranu vrstu dokumenta (račun, opomena, ...) i njegov broj, onda se to ovdje vodi kao jedan blok ceh-ASCII ],[ znakova, i u ovaj dio potrebno je staviti točno to što piše u prvom polju OP.)


            With retObj

                .var_01_zaglavlje = "HRVHUB30" ' STRING (8, obvezno) - 'HRVHUB30'
                .var_02_valuta_placanja = "EUR" ' STRING (3, obvezno) - 'EUR'
                ' Tot_Ukupno is passed as it is, without zero padding or scaling to cents.
                .var_03_iznos_placanja = in_ponuda.Tot_Ukupno ' NUM (15, obvezno) - Iznos u populjena s nulama. Posljednje dvije nule predstavljaju centime. Dakle, u gornjem primjeru iznos uplate je 12,34 kuna)

                .var_04_platitelj_naziv = in_ponuda.Tvrtka_Name ' STRING (max 30)
                .var_05_platitelj_adresa = in_ponuda.Tvrtka_Address_Name & " " & in_ponuda.Tvrtka_Address_Number ' STRING (max 30)
                .var_06_platitelj_mjesto = in_ponuda.Tvrtka_Mjesto_PostanskiBroj & " " & in_ponuda.Tvrtka_Mjesto_Name ' STRING (max 27)

                .var_07_primatelj_naziv = varConfig_LICENCE_WORK.str_CONFIG_CompanyName ' STRING (max 25)
                .var_08_primatelj_adresa = varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj  ' STRING (max 25)
                .var_09_primatelj_mjesto = varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name ' STRING (max 27)

                .var_10_primatelj_iban = varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN ' NUM (21)
                .var_11_primatelj_model_racuna = "HR00" ' STRING (4) - model plaćanja broj e HR00
                ' Broj is used both as the reference and inside the description text.
                .var_12_primatelj_poziv_na_broj = in_ponuda.Broj.ToString ' STRING (max 22)
                .var_13_sifra_namjene = "COST" ' CHAR(4) - VALJDA I NE TREBA POPUNJAVATI
                .var_14_opis_placanja = "Plaćanje po ponudi " & in_ponuda.Broj.ToString ' STRING (max 35)

            End With

        Catch ex As Exception
            retObj.var_ERROR = ex.Message
        End Try

        Return retObj

    End Function
    ''' <summary>
    ''' Builds a costing for an article. The sale price is split into its PDV and PNP shares to get
    ''' the net sale price; the article's normativ rows are loaded and each gets its raw material's
    ''' average purchase price and the cost of its normativ quantity. The margin is the net sale
    ''' price minus the summed cost, as an amount and as a percentage of cost.
    ''' </summary>
    Public Function mod_object_to_object_Get_KALKULACIJA_ARTIKLA_From_ARTIKAL(ByVal inObj As cls_osn_ARTIKAL_Item) As cls_man_KALKULACIJA_ARTIKLA_Item

        ' *************************************************************************************************
        ' OVDJE netrebamo voditi racuna o popustima, psoto obradjujemo cijelu kalkulaciju
        Dim novi_PDV As Double = (inObj.Cijena * inObj.PDV_Postotak) / (100 + inObj.PDV_Postotak + inObj.PNP_Postotak)
        ' Both shares divide by 100 + PDV + PNP since the sale price includes both taxes. Example:
        ' price 12.80, PDV 25, PNP 3: PDV share 12.80 × 25 / 128 = 2.50, PNP share 0.30, net
        ' 10.00.
        Dim novi_PNP As Double = (inObj.Cijena * inObj.PNP_Postotak) / (100 + inObj.PDV_Postotak + inObj.PNP_Postotak)

        Dim novi_VPC As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(inObj.Cijena - novi_PDV - novi_PNP, 2)
        ' *************************************************************************************************


        ' *************************************************************************************************

        Dim rowCount As Integer
        Dim rowC As Integer

        Dim sirovinaID As Integer
        Dim kolicina As Double

        ' The stock lookup range runs from 2000 to 2100 and is not limited to one business year,
        ' unlike the consumption-to-issue conversion.
        Dim sirovina_DatumOD As New DateTime(2000, 1, 1, 0, 0, 0)
        Dim sirovina_DatumDO As New DateTime(2100, 1, 1, 0, 0, 0)

        Dim sirovinaInfoObj As cls_sklad_REPORT_Sirovina_Info_Full
        ' *************************************************************************************************

        ' *************************************************************************************************
        Dim sirovinaObj As New cls_osn_SIROVINA_Item
        Dim kalkulacijaArtiklaObj As New cls_man_KALKULACIJA_ARTIKLA_Item
        ' *************************************************************************************************

        ' *************************************************************************************************
        ' Upisivanje samog artikla
        ' *************************************************************************************************
        kalkulacijaArtiklaObj.ArtikalObj = inObj
        ' *************************************************************************************************

        ' ****************  UCITAVAM NORMATIVE SVIH ARTIKALA  **********************************************
        Dim Normativ_DTable As DataTable = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(inObj.ID)
        ' Two Double columns are added to the normativ table from the database, and that same
        ' table is handed to the result, so the caller sees each normativ row with its cost.
        Normativ_DTable.Columns.Add("ProsNab_VPC", System.Type.GetType("System.Double"))
        Normativ_DTable.Columns.Add("Total_VPC", System.Type.GetType("System.Double"))


        ' Znaci prvo pozivamo normative iz tipa STANDARDNI po ID-u od artikla koji dobivamo
        rowCount = Normativ_DTable.Rows.Count

        For rowC = 0 To rowCount - 1
            ' Each normativ row gives a raw material id and the quantity used per article unit.
            sirovinaID = Normativ_DTable.Rows(rowC)("no_sirovina_id_fk")
            kolicina = Normativ_DTable.Rows(rowC)("no_kolicina")

            ' Za svaku sirovinu trebam nabavnu cijenu
            sirovinaObj.ID = sirovinaID

            ' One cls_osn_SIROVINA_Item is reused for every row only to carry the id into the
            ' lookup.
            sirovinaInfoObj = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(sirovinaObj.ID, sirovina_DatumOD, sirovina_DatumDO, sirovina_DatumDO, DateTime.MinValue)

            ' NABAVNA VPC prosjecna
            Normativ_DTable.Rows(rowC)("ProsNab_VPC") = sirovinaInfoObj.var_Full_Primke_CIJENA_PROSJEK
            ' Cost uses var_Full_Primke_CIJENA_PROSJEK, not the stock card end price used for the
            ' stock issue. Example: quantity 0.5 at 4.00 gives 2.00.
            Normativ_DTable.Rows(rowC)("Total_VPC") = kolicina * sirovinaInfoObj.var_Full_Primke_CIJENA_PROSJEK

        Next

        Dim UK_VPC As Double = 0

        ' *******************************************************************************

        ' *******************************************************************************
        For rowC = 0 To rowCount - 1
            ' Row costs are summed without rounding; rounding happens once, on the sum.
            UK_VPC += CDbl(Normativ_DTable.Rows(rowC)("Total_VPC"))
        Next

        kalkulacijaArtiklaObj.DTable_Normativ = Normativ_DTable

        kalkulacijaArtiklaObj.uk_nab_VPC = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(UK_VPC, 2)

        kalkulacijaArtiklaObj.prod_VPC = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(novi_VPC, 2)

        ' The margin amount is net sale price minus cost, both already rounded to 2.
        kalkulacijaArtiklaObj.marza = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(kalkulacijaArtiklaObj.prod_VPC - kalkulacijaArtiklaObj.uk_nab_VPC, 2)

        ' A cost of 0, as for an article with no normativ rows, gives margin percentage 0 instead
        ' of dividing by zero. Example: net 10.00 and cost 4.00 give margin 6.00 and 150%; the
        ' percentage uses the unrounded values.
        If UK_VPC <> 0 Then
            kalkulacijaArtiklaObj.marza_postotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(((novi_VPC - UK_VPC) / UK_VPC) * 100, 2)
        Else
            kalkulacijaArtiklaObj.marza_postotak = 0
        End If


        Return kalkulacijaArtiklaObj

    End Function
    ''' <summary>
    ''' Rebuilds an open bill from an archived bill, the reverse of the open-to-archive conversion:
    ''' header, totals, payments, company, customer and dates are copied, and every archive line
    ''' becomes an open-bill line with no key or parent id. ID is not assigned and Is_Used is False.
    ''' Recalculate_STAVKE and then Recalculate_TOTALS_BY_ARTIKLI run after all lines are in.
    ''' </summary>
    Public Function mod_object_to_object_Get_RACUN_OTVORENI_From_RACUN_ARCHIVE(ByVal in_Racun As cls_main_RACUN) As cls_main_OTVORENI_RACUN

        Dim otvRacun As New cls_main_OTVORENI_RACUN

        ' The archived bill's date and time become Vrijeme, rather than the current time.
        otvRacun.Vrijeme = in_Racun.Nadnevak_Vrijeme

        otvRacun.Is_Used = False

        otvRacun.Konobar_ID = in_Racun.Konobar_ID
        otvRacun.Konobar_Name = in_Racun.Konobar_Name
        otvRacun.Konobar_OIB = in_Racun.Konobar_OIB
        otvRacun.Konobar_Oznaka = in_Racun.Konobar_Oznaka
        otvRacun.Konobar_Status = in_Racun.Konobar_Status

        otvRacun.Stol_ID = in_Racun.Stol_ID
        otvRacun.Stol_Number = in_Racun.Stol_Number
        otvRacun.Stol_Name = in_Racun.Stol_Name

        otvRacun.Popust = in_Racun.Popust
        otvRacun.Napomena = in_Racun.Napomena

        ' Samo povlačimo u otvorenog raćuna
        otvRacun.Total_Bez_Popusta = in_Racun.Total_Bez_Popusta
        otvRacun.Total_PDV = in_Racun.Total_PDV
        otvRacun.Total_PNP = in_Racun.Total_PNP

        otvRacun.Total_Osnovica = in_Racun.Total_Osnovica
        otvRacun.Total_Ukupno = in_Racun.Total_Ukupno

        otvRacun.Popust = in_Racun.Popust

        otvRacun.Racun_Placanje_ID = in_Racun.Racun_Placanje_ID
        otvRacun.Racun_Placanje_Name = in_Racun.Racun_Placanje_Name
        otvRacun.Racun_Placanje_MainCategory_ID = in_Racun.Racun_Placanje_MainCategory_ID

        otvRacun.Racun_Placanje_1_ID = in_Racun.Racun_Placanje_1_ID
        otvRacun.Racun_Placanje_1_Name = in_Racun.Racun_Placanje_1_Name
        otvRacun.Racun_Placanje_1_IZNOS = in_Racun.Racun_Placanje_1_IZNOS

        otvRacun.Racun_Placanje_2_ID = in_Racun.Racun_Placanje_2_ID
        otvRacun.Racun_Placanje_2_Name = in_Racun.Racun_Placanje_2_Name
        otvRacun.Racun_Placanje_2_IZNOS = in_Racun.Racun_Placanje_2_IZNOS

        otvRacun.Racun_Placanje_3_ID = in_Racun.Racun_Placanje_3_ID
        otvRacun.Racun_Placanje_3_Name = in_Racun.Racun_Placanje_3_Name
        otvRacun.Racun_Placanje_3_IZNOS = in_Racun.Racun_Placanje_3_IZNOS

        otvRacun.Racun_Tvrtka_ID = in_Racun.Racun_Tvrtka_ID
        otvRacun.Racun_Tvrtka_Name = in_Racun.Racun_Tvrtka_Name
        otvRacun.Racun_Tvrtka_Address_Name = in_Racun.Racun_Tvrtka_Address_Name
        otvRacun.Racun_Tvrtka_Address_Number = in_Racun.Racun_Tvrtka_Address_Number
        otvRacun.Racun_Tvrtka_Mjesto_Name = in_Racun.Racun_Tvrtka_Mjesto_Name
        otvRacun.Racun_Tvrtka_Mjesto_PostanskiBroj = in_Racun.Racun_Tvrtka_Mjesto_PostanskiBroj

        otvRacun.Racun_Tvrtka_Drzava = in_Racun.Racun_Tvrtka_Drzava

        otvRacun.Racun_Tvrtka_MB = in_Racun.Racun_Tvrtka_MB
        otvRacun.Racun_Tvrtka_OIB = in_Racun.Racun_Tvrtka_OIB
        otvRacun.Racun_Tvrtka_PorezniBroj = in_Racun.Racun_Tvrtka_PorezniBroj
        otvRacun.Racun_Tvrtka_Sifra = in_Racun.Racun_Tvrtka_Sifra
        otvRacun.Racun_Tvrtka_Email = in_Racun.Racun_Tvrtka_Email
        otvRacun.Racun_Tvrtka_Kontakt_Osoba = in_Racun.Racun_Tvrtka_Kontakt_Osoba

        otvRacun.Racun_Narucitelj_ID = in_Racun.Racun_Narucitelj_ID
        otvRacun.Racun_Narucitelj_Name = in_Racun.Racun_Narucitelj_Name
        otvRacun.Racun_Narucitelj_Adresa = in_Racun.Racun_Narucitelj_Adresa
        otvRacun.Racun_Narucitelj_Mjesto = in_Racun.Racun_Narucitelj_Mjesto
        otvRacun.Racun_Narucitelj_Napomena = in_Racun.Racun_Narucitelj_Napomena
        otvRacun.Racun_Narucitelj_OIB = in_Racun.Racun_Narucitelj_OIB

        otvRacun.Nadnevak_Dospijece = in_Racun.Nadnevak_Dospijece
        otvRacun.Nadnevak_Isporuka = in_Racun.Nadnevak_Isporuke

        ' A fresh open-bill line table receives the archive lines.
        otvRacun.Stavke_DTable = mod_datatables_empty_Get_RACUN_OTVORENI_STAVKE()

        Dim newOSTRow As DataRow

        ' Prolazim kroz stavke od racuna
        For Each rowS As DataRow In in_Racun.StavkeRacunaDTable.Rows

            ' All archive lines are copied with no article-id check, and the loop reads the
            ' table's Rows, so no view filter applies.
            newOSTRow = otvRacun.Stavke_DTable.NewRow()

            ' Key and parent open-bill id stay DBNull.
            newOSTRow("wkss_id_pk") = DBNull.Value
            newOSTRow("wkss_wks_id_fk") = DBNull.Value

            newOSTRow("ar_sifra") = rowS("ar_sifra")
            newOSTRow("ar_naziv") = rowS("ar_naziv")

            newOSTRow("wkss_artikal_id_fk") = rowS("rs_artikal_id_fk")

            newOSTRow("wkss_cijena") = rowS("rs_cijena")
            newOSTRow("wkss_popust") = rowS("rs_popust")

            newOSTRow("wkss_kolicina") = rowS("rs_kolicina")
            newOSTRow("wkss_iznos") = rowS("rs_iznos")

            newOSTRow("wkss_pdv") = rowS("rs_pdv")
            newOSTRow("wkss_pnp") = rowS("rs_pnp")

            newOSTRow("wkss_cijena_bez_popusta") = rowS("rs_cijena_bez_popusta")
            newOSTRow("wkss_iznos_bez_popusta") = rowS("rs_iznos_bez_popusta")

            ' Tax keys map back from rs_gpdv_id_fk and rs_gpnp_id_fk to the open bill's wkss_
            ' names.
            newOSTRow("wkss_pdv_id_fk") = rowS("rs_gpdv_id_fk")
            newOSTRow("wkss_pnp_id_fk") = rowS("rs_gpnp_id_fk")

            newOSTRow("gpnp_name") = rowS("gpnp_name")
            newOSTRow("gpnp_postotak") = rowS("gpnp_postotak")

            newOSTRow("gpdv_name") = rowS("gpdv_name")
            newOSTRow("gpdv_postotak") = rowS("gpdv_postotak")

            newOSTRow("ar_barcode") = rowS("ar_barcode")
            newOSTRow("ar_jmj") = rowS("ar_jmj")
            newOSTRow("gpdv_type") = rowS("gpdv_type")
            newOSTRow("gpdv_text_porezne_obveze") = rowS("gpdv_text_porezne_obveze")
            ' The wkss_nar_ order columns are not assigned, so they keep whatever the empty table
            ' gives new rows.
            newOSTRow("ar_kpd_sifra") = rowS("ar_kpd_sifra")

            otvRacun.Stavke_DTable.Rows.Add(newOSTRow)

        Next

        otvRacun.Stavke_DView = otvRacun.Stavke_DTable.DefaultView

        ' Line amounts are recalculated first, then totals by article, once all lines and the view
        ' are in place.
        otvRacun.Recalculate_STAVKE()
        otvRacun.Recalculate_TOTALS_BY_ARTIKLI()

        Return otvRacun


    End Function
    ''' <summary>
    ''' Merges a list of stock issues into one. The first issue supplies all header fields, its
    ''' Count_ totals and a copy of its line table; for each later issue, every line is added to the
    ''' output line with the same raw material id (quantity rounded to 4, money to 2) or imported
    ''' when none exists. Recalculate_TOTAL then runs on the merged lines.
    ''' </summary>
    Public Function mod_object_to_object_Get_IZDATNICA_From_IZDATNICE_LIST(ByVal In_Izdatnica_Obj_List As List(Of cls_sklad_IZDATNICA_Item)) As cls_sklad_IZDATNICA_Item

        Dim outObj As New cls_sklad_IZDATNICA_Item

        Dim isPrvi As Boolean = True
        Dim artikelFound As Boolean = False

        For Each row As cls_sklad_IZDATNICA_Item In In_Izdatnica_Obj_List

            ' isPrvi is True only for the first list item, which seeds the output.
            If isPrvi Then
                isPrvi = False

                ' ID, Broj, dates and notes of the result are those of the first issue; later
                ' issues contribute only lines.
                outObj.ID = row.ID

                outObj.Broj = row.Broj
                outObj.Time = row.Time

                outObj.MjestoOtpremeID = row.MjestoOtpremeID
                outObj.MjestoOtpremeName = row.MjestoOtpremeName

                outObj.Opis = row.Opis
                outObj.Napomena = row.Napomena

                outObj.Proknjizeno = row.Proknjizeno
                outObj.CreationTime = row.CreationTime

                outObj.Count_POV_NAK = row.Count_POV_NAK
                outObj.Count_OSNOVICA = row.Count_OSNOVICA
                outObj.Count_PDV = row.Count_PDV
                outObj.Count_TOTAL = row.Count_TOTAL

                ' Copy keeps the first issue's table untouched while the merge changes the output
                ' lines.
                outObj.SirovineList_DTable = row.SirovineList_DTable.Copy()

                outObj.SortBy_Index = row.SortBy_Index
                outObj.SortBy_Description = row.SortBy_Description

                Continue For
            End If

            Dim ID_row As Integer
            Dim ID_outObj As Integer

            For Each rowD1 As DataRow In row.SirovineList_DTable.Rows

                ID_row = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(rowD1("is_si_id_fk")))

                artikelFound = False

                ' Every output line is checked without an early exit, so if the output held two
                ' lines with one raw material id, both would receive the added values.
                For Each rowD2 As DataRow In outObj.SirovineList_DTable.Rows
                    ID_outObj = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(rowD2("is_si_id_fk")))

                    ' *****************************************************************************
                    ' AKO NADJE ISTI ID dodaj STAROJ STAVCI VRIJEDNOSTI NOVE
                    If ID_row = ID_outObj Then
                        artikelFound = True

                        ' Example: issue 1 has raw material 5 with quantity 1.5 and base 3.00;
                        ' issue 2 adds 0.25 and 0.50, so the output line shows 1.75 and 3.50.
                        rowD2("is_kolicina") = mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD1("is_kolicina")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD2("is_kolicina")), 4)
                        rowD2("is_tot_osnovica") = mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD1("is_tot_osnovica")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD2("is_tot_osnovica")), 2)
                        rowD2("is_tot_pdv") = mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD1("is_tot_pdv")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD2("is_tot_pdv")), 2)
                        rowD2("is_tot_ukupno") = mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD1("is_tot_ukupno")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD2("is_tot_ukupno")), 2)
                        rowD2("is_tot_pov_nak") = mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD1("is_tot_pov_nak")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(rowD2("is_tot_pov_nak")), 2)
                    End If
                    ' *****************************************************************************
                Next

                ' *****************************************************************************
                ' *****************************************************************************
                ' AKO NE NADJE ISTI ARTIKEL UVOZI CIJELI ROW U OUTPUT IZDATNICU
                If artikelFound = False Then
                    ' A raw material not yet in the output is copied in whole; later issues add to
                    ' that line.
                    outObj.SirovineList_DTable.ImportRow(rowD1)
                End If
                ' *****************************************************************************
                ' *****************************************************************************

            Next

        Next


        ' With an empty list no table is copied in, so this line depends on the
        ' SirovineList_DTable a new cls_sklad_IZDATNICA_Item already holds.
        outObj.SirovineList_DView = outObj.SirovineList_DTable.DefaultView
        ' Recalculate_TOTAL runs on the merged lines; before it, the object holds the Count_
        ' values copied from the first issue.
        outObj.Recalculate_TOTAL()

        Return outObj

    End Function


End Module
