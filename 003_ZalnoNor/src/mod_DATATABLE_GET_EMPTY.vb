''' <summary>
''' Builds empty tables that carry only a schema, for line items, lists and reports. Every function
''' creates a new DataTable, adds named and typed columns in a fixed order, and returns it with no
''' rows. No state is shared between calls, so callers may call these functions in any order and
''' each caller can fill or change its own table without affecting others. Column names largely
''' follow the SELECT fragments quoted beside them. Most builders let an exception propagate. The
''' REZERVACIJA, PONUDA and NABAVNI NALOG builders log the exception through mod_LOG_ERRORS and
''' return Nothing, while STOLOVI logs it and returns its partly built table.
''' </summary>
Public Module mod_DATATABLE_GET_EMPTY
    ' RACUN_OTVORENI STAVKE 
    Public Function mod_datatables_empty_Get_RACUN_OTVORENI_STAVKE() As DataTable
        ' A fresh table is made on each call, so this schema is never shared between callers. The
        ' table has no rows and no primary key, and every column keeps the default AllowDBNull of
        ' True, so any cell left unset reads back as DBNull.
        Dim Dt As DataTable = New DataTable

        ' Type.GetType with a full name resolves core types such as System.Int32. The column then
        ' accepts only values convertible to that type, so a non-numeric string written here fails
        ' when the row value is set, not when the table is built.
        Dt.Columns.Add("wkss_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("wkss_wks_id_fk", Type.GetType("System.Int32"))

        Dt.Columns.Add("wkss_artikal_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("wkss_pdv_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("wkss_pnp_id_fk", Type.GetType("System.Int32"))

        ' The quantity, discount, price and amount columns use Double rather than Decimal, so
        ' arithmetic on them follows floating-point rules; for example 0.1 + 0.2 gives
        ' 0.30000000000000004.
        Dt.Columns.Add("wkss_kolicina", Type.GetType("System.Double"))
        Dt.Columns.Add("wkss_popust", Type.GetType("System.Double"))
        ' The undiscounted and the discounted unit price each get a column, as do the two iznos
        ' amounts below, so a row can show the figure before discount beside the final one without
        ' recomputing it.
        Dt.Columns.Add("wkss_cijena_bez_popusta", Type.GetType("System.Double"))
        Dt.Columns.Add("wkss_cijena", Type.GetType("System.Double"))
        Dt.Columns.Add("wkss_pdv", Type.GetType("System.Double"))
        Dt.Columns.Add("wkss_pnp", Type.GetType("System.Double"))
        Dt.Columns.Add("wkss_iznos_bez_popusta", Type.GetType("System.Double"))
        Dt.Columns.Add("wkss_iznos", Type.GetType("System.Double"))

        ' The wkss_nar_ group rides on the same row as the item data: an Int32 key, a Boolean
        ' flag, two strings, four DateTime values and three slijed fields.
        Dt.Columns.Add("wkss_nar_ns_id_pk", Type.GetType("System.Int32"))
        ' This is a Boolean column, so an unset row holds DBNull, not False, and readers must test
        ' for DBNull before casting.
        Dt.Columns.Add("wkss_nar_naruceno", Type.GetType("System.Boolean"))

        Dt.Columns.Add("wkss_nar_status", Type.GetType("System.String"))
        Dt.Columns.Add("wkss_nar_napomena", Type.GetType("System.String"))

        ' The four DateTime columns are independent. Nothing in the schema enforces an order among
        ' them, and any that are not set stay DBNull.
        Dt.Columns.Add("wkss_nar_vrijeme_izdavanja", Type.GetType("System.DateTime"))
        Dt.Columns.Add("wkss_nar_vrijeme_prihvacanja", Type.GetType("System.DateTime"))
        Dt.Columns.Add("wkss_nar_vrijeme_spremnosti", Type.GetType("System.DateTime"))
        Dt.Columns.Add("wkss_nar_vrijeme_dostave", Type.GetType("System.DateTime"))

        Dt.Columns.Add("wkss_nar_slijed_priority", Type.GetType("System.Int32"))
        Dt.Columns.Add("wkss_nar_slijed_name", Type.GetType("System.String"))
        Dt.Columns.Add("wkss_nar_slijed_oznaka", Type.GetType("System.String"))

        ' The ar_ columns repeat article fields on each row. ar_sifra is Int32 here but String in
        ' the PONUDA table, so code shared between the two must not assume one type.
        Dt.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_barcode", Type.GetType("System.String"))
        Dt.Columns.Add("ar_naziv", Type.GetType("System.String"))
        Dt.Columns.Add("ar_jmj", Type.GetType("System.String"))
        Dt.Columns.Add("ar_cijena", Type.GetType("System.Double"))

        ' Three extra price columns follow ar_cijena, matching the four price columns of the
        ' ARTIKLI_LISTA table in name and type.
        Dt.Columns.Add("ar_cijena_popust", Type.GetType("System.Double"))
        Dt.Columns.Add("ar_cijena_popust_2", Type.GetType("System.Double"))
        Dt.Columns.Add("ar_cijena_popust_3", Type.GetType("System.Double"))

        ' ar_mjesto_izdavanja_fk also appears in ARTIKLI_LISTA with the same Int32 type.
        Dt.Columns.Add("ar_mjesto_izdavanja_fk", Type.GetType("System.Int32"))

        ' gpdv_name (String) and gpdv_postotak (Double) appear with these same types in every
        ' table of this module that has them, so code reading them by name works on rows from any
        ' of those tables.
        Dt.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        Dt.Columns.Add("gpdv_name", Type.GetType("System.String"))
        Dt.Columns.Add("gpdv_type", Type.GetType("System.Int32"))
        Dt.Columns.Add("gpdv_text_porezne_obveze", Type.GetType("System.String"))
        Dt.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
        Dt.Columns.Add("gpnp_name", Type.GetType("System.String"))

        ' mi_oznaka and ar_kpd_sifra are added last and so take the two highest ordinals; code
        ' that reads columns by index depends on this Add order.
        Dt.Columns.Add("mi_oznaka", Type.GetType("System.String"))
        Dt.Columns.Add("ar_kpd_sifra", Type.GetType("System.String"))

        ' The table is returned with its schema only; Rows.Count is 0 until the caller adds rows.
        Return Dt
    End Function

    '' RACUN ARCHIVE STAVKE 
    Public Function mod_datatables_empty_Get_RACUN_ARCHIVE_STAVKE() As DataTable
        ' This table is built like the open-item one but uses rs_ prefixes and fewer columns. It
        ' has no wkss_nar_ group, no ar_cijena price columns and no mi_oznaka, and
        ' rs_narudzba_napomena comes last.
        Dim Dt As DataTable = New DataTable

        Dt.Columns.Add("rs_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("rs_racun_id_fk", Type.GetType("System.Int32"))

        ' ar_sifra and ar_naziv sit between the key columns and rs_artikal_id_fk, so ordinals
        ' differ from the open-item table even where names match. Copy between the two by name,
        ' not by index.
        Dt.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_naziv", Type.GetType("System.String"))
        Dt.Columns.Add("rs_artikal_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("rs_cijena", Type.GetType("System.Double"))
        Dt.Columns.Add("rs_popust", Type.GetType("System.Double"))
        Dt.Columns.Add("rs_kolicina", Type.GetType("System.Double"))
        Dt.Columns.Add("rs_iznos", Type.GetType("System.Double"))
        Dt.Columns.Add("rs_pdv", Type.GetType("System.Double"))
        Dt.Columns.Add("rs_pnp", Type.GetType("System.Double"))

        Dt.Columns.Add("rs_cijena_bez_popusta", Type.GetType("System.Double"))
        Dt.Columns.Add("rs_iznos_bez_popusta", Type.GetType("System.Double"))

        ' The two Int32 key columns are followed by the name and postotak of each, so a row
        ' carries both the key and the looked-up values.
        Dt.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("gpnp_name", Type.GetType("System.String"))
        Dt.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
        Dt.Columns.Add("gpdv_name", Type.GetType("System.String"))
        Dt.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        Dt.Columns.Add("gpdv_type", Type.GetType("System.Int32"))
        Dt.Columns.Add("gpdv_text_porezne_obveze", Type.GetType("System.String"))
        Dt.Columns.Add("ar_barcode", Type.GetType("System.String"))
        Dt.Columns.Add("ar_jmj", Type.GetType("System.String"))
        Dt.Columns.Add("ar_kpd_sifra", Type.GetType("System.String"))
        Dt.Columns.Add("rs_narudzba_napomena", Type.GetType("System.String"))

        Return Dt
    End Function


    ' KONZUMACIJA STAVKE 
    Public Function mod_datatables_empty_Get_KONZUMACIJA_STAVKE() As DataTable
        ' Columns are added group by group in the order of the quoted SELECT fragments, so each
        ' comment line maps a run of columns to its part of the query.
        Dim Dt As DataTable = New DataTable
        '############# SELECT kzs.id_pk, kzs.kzs_kzz_id_fk,

        Dt.Columns.Add("kzs_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("kzs_kzz_id_fk", Type.GetType("System.Int32"))

        '############# kzs.kzs_artikal_id_fk, ar.ar_naziv, ar_sifra, ar_barcode, ar.ar_jmj, 
        Dt.Columns.Add("kzs_artikal_id_fk", Type.GetType("System.Int32"))
        ' Here ar_naziv comes before ar_sifra, the reverse of the RACUN tables, which is one more
        ' reason to address these columns by name.
        Dt.Columns.Add("ar_naziv", Type.GetType("System.String"))
        Dt.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_barcode", Type.GetType("System.String"))
        Dt.Columns.Add("ar_jmj", Type.GetType("System.String"))

        Dt.Columns.Add("kzs_kolicina", Type.GetType("System.Double"))
        Dt.Columns.Add("kzs_popust", Type.GetType("System.Double"))
        Dt.Columns.Add("kzs_cijena_bez_popusta", Type.GetType("System.Double"))
        Dt.Columns.Add("kzs_cijena", Type.GetType("System.Double"))
        Dt.Columns.Add("kzs_iznos_bez_popusta", Type.GetType("System.Double"))
        Dt.Columns.Add("kzs_iznos", Type.GetType("System.Double"))

        ' kzs_pdv and kzs_pnp, the two Int32 keys, and the gpdv_ and gpnp_ name and postotak pairs
        ' together mirror the tax columns of the RACUN ARCHIVE table under kzs_ names.
        Dt.Columns.Add("kzs_pdv", Type.GetType("System.Double"))
        Dt.Columns.Add("kzs_pnp", Type.GetType("System.Double"))
        Dt.Columns.Add("kzs_gpdv_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("kzs_gpnp_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("gpdv_name", Type.GetType("System.String"))
        Dt.Columns.Add("gpnp_name", Type.GetType("System.String"))
        Dt.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        Dt.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
        ' kzs_napomena is the only free-text field on the row and is added last.
        Dt.Columns.Add("kzs_napomena", Type.GetType("System.String"))

        Return Dt
    End Function


    '' NARUDZBA STAVKE
    Public Function mod_datatables_empty_Get_NARUDZBA_STAVKE() As DataTable
        ' Columns follow the quoted SELECT in groups: keys and note first, then prices and
        ' amounts, then article fields, then the ns_priority group, and finally the timing and
        ' status fields.
        Dim Dt As DataTable = New DataTable
        '############# SELECT ns.ns_id_pk, nz_id_pk, ar_id_pk, ns_napomena,

        Dt.Columns.Add("ns_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ns_nz_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ns_ar_id_fk", Type.GetType("System.Int32"))

        Dt.Columns.Add("ns_napomena", Type.GetType("System.String"))

        '############# ar.ar_cijena as ar_cijena, 
        '############# ns_kolicina as ns_kolicina, ns_iznos as ns_iznos, 
        '############# ar_sifra, ar_naziv, ar_jmj,  

        Dt.Columns.Add("ns_ar_cijena", Type.GetType("System.Double"))
        ' The quoted SELECT aliases ns_kolicina and ns_iznos to their own names, so the column
        ' names a query returns match these exactly.
        Dt.Columns.Add("ns_kolicina", Type.GetType("System.Double"))

        Dt.Columns.Add("ns_popust", Type.GetType("System.Double"))
        Dt.Columns.Add("ns_iznos_bez_popusta", Type.GetType("System.Double"))
        Dt.Columns.Add("ns_iznos", Type.GetType("System.Double"))

        Dt.Columns.Add("ns_mi_id_fk", Type.GetType("System.Int32"))

        Dt.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_naziv", Type.GetType("System.String"))
        Dt.Columns.Add("ar_jmj", Type.GetType("System.String"))


        '############# NS_MI.ns_priority as ns_priority, NS_MI.mi_name_long as ns_naziv_long, NS_MI.mi_name_short as ns_naziv_short, 

        Dt.Columns.Add("ns_priority", Type.GetType("System.Int32"))
        ' The quoted SELECT takes ns_naziv_long and ns_naziv_short from mi_name_long and
        ' mi_name_short through aliases. The table therefore uses the alias names, not the source
        ' names.
        Dt.Columns.Add("ns_naziv_long", Type.GetType("System.String"))
        Dt.Columns.Add("ns_naziv_short", Type.GetType("System.String"))

        '############# ns_mi.mi_id_fk, ns_vrijeme_prihvacanja, 
        '############# ns_status
        '############# FROM BluePos1.nabavni_nalog_stavke ns

        Dt.Columns.Add("mi_oznaka", Type.GetType("System.String"))
        ' Four DateTime columns follow, each DBNull until set. ns_status, a String, comes after
        ' them.
        Dt.Columns.Add("ns_vrijeme_izdavanja", Type.GetType("System.DateTime"))
        Dt.Columns.Add("ns_vrijeme_prihvacanja", Type.GetType("System.DateTime"))
        Dt.Columns.Add("ns_vrijeme_spremnosti", Type.GetType("System.DateTime"))
        Dt.Columns.Add("ns_vrijeme_dostave", Type.GetType("System.DateTime"))
        Dt.Columns.Add("ns_status", Type.GetType("System.String"))

        Return Dt
    End Function

    ' OTPIS STAVKE 
    Public Function mod_datatables_empty_Get_OTPIS_STAVKE() As DataTable
        ' Column names drop the table aliases used in the quoted SELECT (os., si., sypk., ga.,
        ' gd.), so sysk_name and gs_name appear with no prefix.
        Dim Dt As DataTable = New DataTable
        '############# SELECT os.id_pk, os.os_ot_id_fk,
        Dt.Columns.Add("os_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("os_ot_id_fk", Type.GetType("System.Int32"))

        '############# os.os_si_id_fk,  si.si_sifra,  si.si_ime, si.si_jmj, 

        Dt.Columns.Add("os_si_id_fk", Type.GetType("System.Int32"))
        ' si_sifra is String in every table of this module that has it, unlike ar_sifra, which is
        ' Int32 in most.
        Dt.Columns.Add("si_sifra", Type.GetType("System.String"))
        Dt.Columns.Add("si_ime", Type.GetType("System.String"))
        Dt.Columns.Add("si_jmj", Type.GetType("System.String"))

        '############# si.si_povratna_naknada, si.si_grupa_fk, si.si_kategorija_fk, sypk.sysk_name, ga.gs_name, 

        Dt.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
        ' si_grupa_fk is added before si_povratna_naknada, the reverse of the quoted SELECT and of
        ' the IZDATNICA table, so ordinals differ between these two otherwise matching tables.
        Dt.Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))
        Dt.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("sysk_name", Type.GetType("System.String"))
        Dt.Columns.Add("gs_name", Type.GetType("System.String"))


        '############# os.os_pdv_id_fk, gd.gpdv_name,gd.gpdv_postotak, 
        '############# os.os_si_cijena, os.os_si_kolicina, 
        '############# os.os_tot_osnovica, os.os_tot_pdv, os.os_tot_ukupno, os.os_tot_pov_nak 
        '############# FROM otpisi_stavke os

        Dt.Columns.Add("os_pdv_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("gpdv_name", Type.GetType("System.String"))
        Dt.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

        Dt.Columns.Add("os_si_cijena", Type.GetType("System.Double"))
        Dt.Columns.Add("os_si_kolicina", Type.GetType("System.Double"))

        ' The four os_tot_ totals are separate Double columns. The table holds no expression
        ' linking os_tot_ukupno to the others, so any relation between them is kept by whoever
        ' fills the row.
        Dt.Columns.Add("os_tot_osnovica", Type.GetType("System.Double"))
        Dt.Columns.Add("os_tot_pdv", Type.GetType("System.Double"))
        Dt.Columns.Add("os_tot_ukupno", Type.GetType("System.Double"))
        Dt.Columns.Add("os_tot_pov_nak", Type.GetType("System.Double"))

        Return Dt
    End Function

    '' Izdatnice  
    Public Function mod_datatables_empty_Get_IZDATNICA_STAVKE() As DataTable
        ' This table matches the OTPIS table column for column, with is_ names in place of the os_
        ' names. Only the order of si_povratna_naknada and si_grupa_fk differs.
        Dim Dt As DataTable = New DataTable
        '############# SELECT is_id_pk, is.is_iz_id_fk, 
        Dt.Columns.Add("is_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("is_iz_id_fk", Type.GetType("System.Int32"))

        '############# is.is_si_id_fk,  si.si_sifra,  si.si_ime, si.si_jmj, 
        Dt.Columns.Add("is_si_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("si_sifra", Type.GetType("System.String"))
        Dt.Columns.Add("si_ime", Type.GetType("System.String"))
        Dt.Columns.Add("si_jmj", Type.GetType("System.String"))

        '############# si.si_povratna_naknada, si.si_grupa_fk, si.si_kategorija_fk, sypk.sysk_name, ga.gs_name, 
        Dt.Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))
        Dt.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("sysk_name", Type.GetType("System.String"))
        Dt.Columns.Add("gs_name", Type.GetType("System.String"))

        ' is_pdv_id_fk and the gpdv_name and gpdv_postotak columns sit at the same relative place
        ' as in OTPIS, so code that reads the tax fields by name works on both tables.
        Dt.Columns.Add("is_pdv_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("gpdv_name", Type.GetType("System.String"))
        Dt.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))


        '############# gd.gpdv_name,gd.gpdv_postotak, 
        '############# is.is_cijena, is.is_kolicina, 
        '############# is.is_tot_osnovica, is.is_tot_pdv, is.is_tot_ukupno, is.is_tot_pov_nak 
        '############# FROM izdatnice_stavke is
        Dt.Columns.Add("is_cijena", Type.GetType("System.Double"))
        Dt.Columns.Add("is_kolicina", Type.GetType("System.Double"))

        ' These are the same four totals as in the OTPIS table under is_tot_ names, all Double.
        Dt.Columns.Add("is_tot_osnovica", Type.GetType("System.Double"))
        Dt.Columns.Add("is_tot_pdv", Type.GetType("System.Double"))
        Dt.Columns.Add("is_tot_ukupno", Type.GetType("System.Double"))
        Dt.Columns.Add("is_tot_pov_nak", Type.GetType("System.Double"))

        Return Dt
    End Function

    ' INVENTURA STAVKE 
    Public Function mod_datatables_empty_Get_INVENTURA_STAVKE() As DataTable
        ' Per the quoted SELECT, the rows come from inventura_stavke with si, sypk and ga fields
        ' joined in. The ins_sir_ and ins_fin_ groups then repeat the same zateceno, kasa and
        ' razlika pattern.
        Dim Dt As DataTable = New DataTable
        '############# SELECT id_pk, ins_in_id_fk, 
        Dt.Columns.Add("ins_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ins_in_id_fk", Type.GetType("System.Int32"))

        '############# ins_sir_id_fk, si.si_ime, si.si_jmj, si.si_povratna_naknada, si.si_kategorija_fk, sypk.sysk_name, si.si_grupa_fk, ga.gs_name,si.si_min_kolicina, 
        '############# ins_sir_stanje_zateceno, ins_sir_stanje_kasa, ins_sir_stanje_razlika, ins_sir_prosj_nab_cijena, 
        '############# ins_fin_stanje_zateceno, ins_fin_stanje_kasa, ins_fin_stanje_razlika,  
        '############# ins_pov_nak_razlika  
        '############# FROM BluePos1.inventura_stavke
        Dt.Columns.Add("ins_sir_id_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("si_sifra", Type.GetType("System.String"))
        Dt.Columns.Add("si_ime", Type.GetType("System.String"))
        Dt.Columns.Add("si_jmj", Type.GetType("System.String"))
        Dt.Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))
        Dt.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("sysk_name", Type.GetType("System.String"))
        Dt.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("gs_name", Type.GetType("System.String"))
        ' si_min_kolicina is Double, so minimum quantities may be fractional.
        Dt.Columns.Add("si_min_kolicina", Type.GetType("System.Double"))

        ' The three sir readings are stored side by side. The table does not compute razlika from
        ' zateceno and kasa, so razlika holds whatever the filler writes.
        Dt.Columns.Add("ins_sir_stanje_zateceno", Type.GetType("System.Double"))
        Dt.Columns.Add("ins_sir_stanje_kasa", Type.GetType("System.Double"))
        Dt.Columns.Add("ins_sir_stanje_razlika", Type.GetType("System.Double"))
        Dt.Columns.Add("ins_sir_prosj_nab_cijena", Type.GetType("System.Double"))

        Dt.Columns.Add("ins_fin_stanje_zateceno", Type.GetType("System.Double"))
        Dt.Columns.Add("ins_fin_stanje_kasa", Type.GetType("System.Double"))
        Dt.Columns.Add("ins_fin_stanje_razlika", Type.GetType("System.Double"))

        ' ins_pov_nak_razlika comes last and stands alone after the fin group.
        Dt.Columns.Add("ins_pov_nak_razlika", Type.GetType("System.Double"))

        Return Dt
    End Function

    '' KARTICA SIROVINE 
    Public Function mod_datatables_empty_Get_KARTICA_SIROVINE() As DataTable
        ' Unlike the other builders, these column names are plain words rather than table-prefixed
        ' fields, and no SELECT is quoted beside them.
        Dim Dt As DataTable = New DataTable

        ' RowTypeID and RowTypeName come first, so each row carries both a numeric type code and a
        ' display text.
        Dt.Columns.Add("RowTypeID", Type.GetType("System.Int32"))
        Dt.Columns.Add("RowTypeName", Type.GetType("System.String"))

        Dt.Columns.Add("ID_Dokumenta", Type.GetType("System.Int32"))
        Dt.Columns.Add("Broj_Dokumenta", Type.GetType("System.String"))
        Dt.Columns.Add("Datum", Type.GetType("System.DateTime"))
        Dt.Columns.Add("Opis", Type.GetType("System.String"))

        ' The Doc_ columns hold quantity, total and average price for one document row. The
        ' Ukupno_ columns hold a second set of stanje, average price and total. The table stores
        ' both sets as given and computes neither.
        Dt.Columns.Add("Doc_Kolicina", Type.GetType("System.Double"))
        Dt.Columns.Add("Doc_Ukupno", Type.GetType("System.Double"))
        Dt.Columns.Add("Doc_Prosjecna_Cijena", Type.GetType("System.Double"))
        Dt.Columns.Add("Ukupno_Stanje", Type.GetType("System.Double"))
        Dt.Columns.Add("Ukupno_Prosjecna_Cijena", Type.GetType("System.Double"))
        Dt.Columns.Add("Ukupno_Ukupno", Type.GetType("System.Double"))
        Return Dt
    End Function

    '' NEUSKLADENE SIROVINE 
    Public Function mod_datatables_empty_Get_NEUSKLADENE_SIROVINE() As DataTable

        ' The quoted SELECT shows how the counts relate. Count_UTROSAK is the sum of the four
        ' per-source counts, with each NULL read as 0, and Count_STANJE_SKLADISTA is Count_NABAVA
        ' minus that sum. For example, NABAVA 50, RACUNI 20, INVENTURE NULL, IZDATNICE 5 and
        ' OTPISI 3 give Count_UTROSAK 28 and Count_STANJE_SKLADISTA 22.
        Dim Dt As DataTable = New DataTable
        '############# Select si.si_id_pk, si.si_sifra, si.si_ime, si.si_jmj, si.si_grupa_fk, si.si_kategorija_fk, si.si_min_kolicina, si.si_povratna_naknada, si.si_kalo, 
        '############# sypk.sysk_name, ga.gs_name,  
        '#############    CountNabava.Count_NABAVA AS Count_NABAVA, CountUtrosakRacuni.Count_UTROSAK as Count_UTROSAK_RACUNI, 
        '#############    CountUtrosakInventure.Count_UTROSAK as Count_UTROSAK_INVENTURE, 
        '#############    CountUtrosakIzdatnice.Count_UTROSAK as Count_UTROSAK_IZDATNICE, CountUtrosakOtpisi.Count_UTROSAK as Count_UTROSAK_OTPISI, 
        '#############    IFNULL(CountUtrosakRacuni.Count_UTROSAK, 0) + 
        '#############    IFNULL(CountUtrosakInventure.Count_UTROSAK, 0) + 
        '#############    IFNULL(CountUtrosakIzdatnice.Count_UTROSAK, 0) + 
        '#############    IFNULL(CountUtrosakOtpisi.Count_UTROSAK, 0) AS Count_UTROSAK, 
        '#############    IFNULL(CountNabava.Count_NABAVA, 0) - (
        '#############    IFNULL(CountUtrosakRacuni.Count_UTROSAK, 0) + 
        '#############    IFNULL(CountUtrosakInventure.Count_UTROSAK, 0) + 
        '#############    IFNULL(CountUtrosakIzdatnice.Count_UTROSAK, 0) + 
        '#############    IFNULL(CountUtrosakOtpisi.Count_UTROSAK, 0)) AS Count_STANJE_SKLADISTA 
        '############# FROM BluePos1.sirovine si 
        Dt.Columns.Add("si_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("si_sifra", Type.GetType("System.String"))
        Dt.Columns.Add("si_ime", Type.GetType("System.String"))
        Dt.Columns.Add("si_jmj", Type.GetType("System.String"))
        Dt.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("si_min_kolicina", Type.GetType("System.Double"))
        Dt.Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))

        Dt.Columns.Add("si_kalo", Type.GetType("System.Double"))

        Dt.Columns.Add("sysk_name", Type.GetType("System.String"))
        Dt.Columns.Add("gs_name", Type.GetType("System.String"))

        ' This column is added as count_NABAVA with a lower-case c, while the query alias is
        ' Count_NABAVA. DataColumnCollection name lookup falls back to a case-insensitive match,
        ' so Count_NABAVA still finds it while no other column differs from it only in case.
        Dt.Columns.Add("count_NABAVA", Type.GetType("System.Double"))

        ' The quoted SELECT does not wrap these four per-source counts in IFNULL, so they can
        ' arrive as DBNull. Count_UTROSAK and Count_STANJE_SKLADISTA do carry a number, because
        ' the query wraps every operand in IFNULL.
        Dt.Columns.Add("Count_UTROSAK_RACUNI", Type.GetType("System.Double"))
        Dt.Columns.Add("Count_UTROSAK_INVENTURE", Type.GetType("System.Double"))
        Dt.Columns.Add("Count_UTROSAK_IZDATNICE", Type.GetType("System.Double"))
        Dt.Columns.Add("Count_UTROSAK_OTPISI", Type.GetType("System.Double"))

        Dt.Columns.Add("Count_UTROSAK", Type.GetType("System.Double"))
        Dt.Columns.Add("Count_STANJE_SKLADISTA", Type.GetType("System.Double"))

        ' Count_RAZLIKA and Count_RAZLIKA_ABS are not produced by the quoted SELECT, so they stay
        ' DBNull unless a value is written to them separately.
        Dt.Columns.Add("Count_RAZLIKA", Type.GetType("System.Double"))
        Dt.Columns.Add("Count_RAZLIKA_ABS", Type.GetType("System.Double"))

        Return Dt
    End Function


    '' UTROSAK SIROVINA
    Public Function mod_datatables_empty_Get_UTROSAK_SIROVINA() As DataTable

        ' Per the quoted SELECT, Ukupno_VPC is KOLICINA times ProsNabCijena_VPC, with NULL read as
        ' 0 on both sides. So 4 units at 2.5 gives 10, and an item with no average price gives 0
        ' instead of NULL.
        Dim Dt As DataTable = New DataTable

        '############# SELECT Counter.si_id_pk, si.si_sifra, si.si_ime, si.si_jmj, si.si_kategorija_fk, si.si_grupa_fk, sypk.sysk_name, ga.gs_name, 
        '#############   IFNULL(Counter.KOLICINA,0) AS KOLICINA, 
        '#############   IFNULL(ProsjecnaCijena.avgNabavna, 0) AS ProsNabCijena_VPC, 
        '#############   IFNULL(Counter.KOLICINA, 0) * IFNULL(ProsjecnaCijena.avgNabavna, 0) AS Ukupno_VPC,

        Dt.Columns.Add("si_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("si_sifra", Type.GetType("System.String"))
        Dt.Columns.Add("si_ime", Type.GetType("System.String"))
        Dt.Columns.Add("si_jmj", Type.GetType("System.String"))
        Dt.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))

        Dt.Columns.Add("sysk_name", Type.GetType("System.String"))
        Dt.Columns.Add("gs_name", Type.GetType("System.String"))

        ' KOLICINA, ProsNabCijena_VPC and Ukupno_VPC are Double. Because of the IFNULL in the
        ' query, they receive 0 rather than DBNull.
        Dt.Columns.Add("KOLICINA", Type.GetType("System.Double"))

        Dt.Columns.Add("ProsNabCijena_VPC", Type.GetType("System.Double"))

        Dt.Columns.Add("Ukupno_VPC", Type.GetType("System.Double"))

        Return Dt
    End Function

    '' NARUDZBE UTROSAK SIROVINE 
    Public Function mod_datatables_empty_Get_NARUDZBE_UTROSAK_SIROVINE() As DataTable

        ' In the quoted SELECT, KOLICINA_RAZLIKA is KOLICINA_RACUNI minus KOLICINA_NARUDZBE; for
        ' example 12 minus 9 gives 3, and a negative result means the second exceeds the first.
        ' Neither operand is wrapped in IFNULL, so a NULL on either side makes the difference
        ' NULL, which lands here as DBNull.
        Dim Dt As DataTable = New DataTable

        '############# SELECT si.si_ime,
        '#############   si.si_jmj, 
        Dt.Columns.Add("si_ime", Type.GetType("System.String"))
        Dt.Columns.Add("si_jmj", Type.GetType("System.String"))

        '############# si.si_grupa_fk, sypk.sysk_name, ga.gs_name, 

        Dt.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("sysk_name", Type.GetType("System.String"))
        Dt.Columns.Add("gs_name", Type.GetType("System.String"))

        '#############   RiRac.KOLICINA_RACUNI, 
        '#############   Ir.KOLICINA_NARUDZBE, 
        '#############   RiRac.KOLICINA_RACUNI - Ir.KOLICINA_NARUDZBE as KOLICINA_RAZLIKA 
        '############# FROM sirovine si 
        Dt.Columns.Add("KOLICINA_RACUNI", Type.GetType("System.Double"))
        Dt.Columns.Add("KOLICINA_NARUDZBE", Type.GetType("System.Double"))
        Dt.Columns.Add("KOLICINA_RAZLIKA", Type.GetType("System.Double"))

        Return Dt
    End Function


    '' PRIMKE  
    Public Function mod_datatables_empty_Get_PRIMKE_EXTERNAL_LIST() As DataTable
        ' The column list follows SELECT * on primke_external_zaglavlje, so these names must match
        ' that table's columns for a copy by name.
        Dim Dt As DataTable = New DataTable

        '############# SELECT * FROM primke_external_zaglavlje pez 

        Dt.Columns.Add("pez_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("pez_source", Type.GetType("System.String"))
        Dt.Columns.Add("pez_dob_naziv", Type.GetType("System.String"))
        Dt.Columns.Add("pez_dob_adresa", Type.GetType("System.String"))
        Dt.Columns.Add("pez_dob_mjesto", Type.GetType("System.String"))
        ' pez_dob_oib, pez_dob_iban and pez_broj are String, so leading zeros and any letters are
        ' kept.
        Dt.Columns.Add("pez_dob_oib", Type.GetType("System.String"))
        Dt.Columns.Add("pez_dob_iban", Type.GetType("System.String"))
        Dt.Columns.Add("pez_broj", Type.GetType("System.String"))

        ' These are four separate DateTime columns. None is required, and each stays DBNull until
        ' set.
        Dt.Columns.Add("pez_datum", Type.GetType("System.DateTime"))
        Dt.Columns.Add("pez_datum_dospijeca", Type.GetType("System.DateTime"))
        Dt.Columns.Add("pez_datum_knjizenja", Type.GetType("System.DateTime"))
        Dt.Columns.Add("pez_datum_isporuke", Type.GetType("System.DateTime"))

        '############# pez.pez_paritet_iva_id_fk, ipi.ipi_po_sifra, ipi.ipi_po_opis, 
        '############# pez.pez_uplatioc_id_fk, ui.ui_sifra, ui.ui_opis, 
        '############# pez.pez_vrsta_placanja_id_fk, vpi.vpi_sifra, vpi.vpi_opis, 
        Dt.Columns.Add("pez_uk_VPC", Type.GetType("System.Double"))
        ' The four pez_uk_ totals use the same suffixes as the pes_uk_ columns of the
        ' PRIMKE_EXTERNAL_STAVKE table, so totals line up by suffix.
        Dt.Columns.Add("pez_uk_PDV", Type.GetType("System.Double"))
        Dt.Columns.Add("pez_uk_POV_NAK", Type.GetType("System.Double"))
        Dt.Columns.Add("pez_uk_MPC", Type.GetType("System.Double"))

        ' The four numbered note columns, pez_status and pez_napomena are all String.
        Dt.Columns.Add("pez_note_1", Type.GetType("System.String"))
        Dt.Columns.Add("pez_note_2", Type.GetType("System.String"))
        Dt.Columns.Add("pez_note_3", Type.GetType("System.String"))
        Dt.Columns.Add("pez_note_4", Type.GetType("System.String"))
        Dt.Columns.Add("pez_status", Type.GetType("System.String"))
        Dt.Columns.Add("pez_napomena", Type.GetType("System.String"))
        Return Dt
    End Function

    '' PRIMKE  
    Public Function mod_datatables_empty_Get_PRIMKE_EXTERNAL_STAVKE() As DataTable
        ' Column order follows SELECT * on primke_external_stavke, and pes_pez_id_fk shares its
        ' pez_ prefix with the key column of the PRIMKE_EXTERNAL_LIST table.
        Dim Dt As DataTable = New DataTable

        '############# SELECT * FROM primke_external_stavke ps 


        Dt.Columns.Add("pes_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("pes_pez_id_fk", Type.GetType("System.Int32"))

        Dt.Columns.Add("pes_si_sifra", Type.GetType("System.String"))
        Dt.Columns.Add("pes_si_barcode", Type.GetType("System.String"))
        Dt.Columns.Add("pes_si_naziv", Type.GetType("System.String"))
        Dt.Columns.Add("pes_si_jmj", Type.GetType("System.String"))

        Dt.Columns.Add("pes_si_cijena_vpc", Type.GetType("System.Double"))
        Dt.Columns.Add("pes_si_pov_nak", Type.GetType("System.Double"))
        Dt.Columns.Add("pes_kolicina", Type.GetType("System.Double"))

        ' pes_rabat_postotak is Double but pes_porez_postotak is Int32. A fractional value written
        ' to the Int32 column is rounded to the nearest whole number, with halves going to the
        ' even number, so 12.5 is stored as 12 and 13.5 as 14.
        Dt.Columns.Add("pes_rabat_postotak", Type.GetType("System.Double"))

        Dt.Columns.Add("pes_porez_postotak", Type.GetType("System.Int32"))

        ' These four per-line totals use the same suffixes as the header table's pez_uk_ columns.
        Dt.Columns.Add("pes_uk_VPC", Type.GetType("System.Double"))
        Dt.Columns.Add("pes_uk_PDV", Type.GetType("System.Double"))
        Dt.Columns.Add("pes_uk_POV_NAK", Type.GetType("System.Double"))
        Dt.Columns.Add("pes_uk_MPC", Type.GetType("System.Double"))

        Return Dt
    End Function


    '' REZERVACIJA STAVKE
    Public Function mod_datatables_empty_Get_REZERVACIJA_STAVKE()
        ' The declaration has no As clause, so the function returns Object, and callers need a
        ' cast or late binding to use DataTable members. Any exception is logged and Nothing is
        ' returned, so callers must check for Nothing before use.
        Try

            ' Dt is declared inside Try, so the Catch block cannot return a partial table;
            ' STOLOVI, which declares Dt before its Try, differs here.
            Dim Dt As DataTable = New DataTable
            '############# rzs.rzs_id_pk, rzs.rzs_rzz_id_fk, rzs.rzs_ar_id_fk, rzs.rzs_napomena, 
            Dt.Columns.Add("rzs_id_pk", Type.GetType("System.Int32"))
            Dt.Columns.Add("rzs_rzz_id_fk", Type.GetType("System.Int32"))
            Dt.Columns.Add("rzs_ar_id_fk", Type.GetType("System.Int32"))
            Dt.Columns.Add("rzs_napomena", Type.GetType("System.String"))

            '############# rzs.rzs_cijena, rzs.rzs_kolicina, rzs.rzs_ukupno, 
            '#############  ar.ar_sifra, ar.ar_naziv, ar.ar_cijena  
            Dt.Columns.Add("rzs_cijena", Type.GetType("System.Double"))
            Dt.Columns.Add("rzs_kolicina", Type.GetType("System.Double"))
            ' rzs_ukupno is stored as given and not computed from rzs_cijena and rzs_kolicina,
            ' because no column expression links them.
            Dt.Columns.Add("rzs_ukupno", Type.GetType("System.Double"))
            ' ar_sifra is Int32 here, as in the RACUN, KONZUMACIJA and NARUDZBA tables.
            Dt.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            Dt.Columns.Add("ar_naziv", Type.GetType("System.String"))
            Dt.Columns.Add("ar_cijena", Type.GetType("System.Double"))


            Return Dt
        Catch ex As Exception
            ' The log entry is the fixed code string, a newline, and the full exception text with
            ' its stack trace. The PONUDA and NABAVNI NALOG builders write the same code string,
            ' so only the trace that follows tells these three apart.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3118400" & vbNewLine & ex.ToString)
            ' Nothing, not an empty table, signals failure to the caller.
            Return Nothing
        End Try
    End Function

    '' PONUDA STAVKE
    Public Function mod_datatables_empty_Get_PONUDA_STAVKE()
        ' As in REZERVACIJA, there is no As clause, so the return type is Object, and on failure
        ' the function logs and returns Nothing.
        Try

            Dim Dt As DataTable = New DataTable

            '############# SELECT pns.pns_id_pk, 
            '############# pns.pns_ponuda_id_fk, 
            Dt.Columns.Add("pns_id_pk", Type.GetType("System.Int32"))
            Dt.Columns.Add("pns_ponuda_id_fk", Type.GetType("System.Int32"))

            '############# pns.pns_artikal_id_fk, pns.pns_gpdv_id_fk, pns.pns_gpnp_id_fk, 
            Dt.Columns.Add("pns_artikal_id_fk", Type.GetType("System.Int32"))
            Dt.Columns.Add("pns_gpdv_id_fk", Type.GetType("System.Int32"))
            Dt.Columns.Add("pns_gpnp_id_fk", Type.GetType("System.Int32"))

            '############# pns.pns_popust, pns.pns_cijena_bez_popusta, pns.pns_cijena, pns.pns_kolicina, 
            Dt.Columns.Add("pns_popust", Type.GetType("System.Double"))
            Dt.Columns.Add("pns_cijena_bez_popusta", Type.GetType("System.Double"))
            Dt.Columns.Add("pns_cijena", Type.GetType("System.Double"))

            Dt.Columns.Add("pns_kolicina", Type.GetType("System.Double"))

            '############# pns.pns_pdv, pns.pns_pnp, pns.pns_iznos_bez_popusta, pns.pns_iznos, 
            Dt.Columns.Add("pns_pdv", Type.GetType("System.Double"))
            Dt.Columns.Add("pns_pnp", Type.GetType("System.Double"))
            Dt.Columns.Add("pns_iznos_bez_popusta", Type.GetType("System.Double"))
            Dt.Columns.Add("pns_iznos", Type.GetType("System.Double"))

            '############# ar.ar_sifra, ar.ar_kpd_sifra, ar.ar_naziv, ar.ar_jmj, gp.gpdv_name, gp.gpdv_postotak, gp.gpdv_type, gp.gpdv_text_porezne_obveze, 
            '############# IFNULL(gn.gpnp_name, 'NIJE DEFINIRAN') AS gpnp_name, IFNULL(gn.gpnp_postotak, 0) AS gpnp_postotak 
            Dt.Columns.Add("ar_sifra", Type.GetType("System.String"))
            ' ar_sifra is String here, unlike the Int32 ar_sifra of the RACUN, KONZUMACIJA,
            ' NARUDZBA, REZERVACIJA and ARTIKLI tables, so rows copied between them need a
            ' conversion.
            Dt.Columns.Add("ar_kpd_sifra", Type.GetType("System.String"))
            Dt.Columns.Add("ar_naziv", Type.GetType("System.String"))
            Dt.Columns.Add("ar_jmj", Type.GetType("System.String"))


            Dt.Columns.Add("gpdv_name", Type.GetType("System.String"))
            Dt.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            Dt.Columns.Add("gpdv_type", Type.GetType("System.Int32"))
            Dt.Columns.Add("gpdv_text_porezne_obveze", Type.GetType("System.String"))

            ' Per the quoted SELECT, gpnp_name falls back to 'NIJE DEFINIRAN' and gpnp_postotak to
            ' 0 when the gn join finds nothing. These two columns are therefore filled even for
            ' items with no gpnp record.
            Dt.Columns.Add("gpnp_name", Type.GetType("System.String"))
            Dt.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))

            Return Dt
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3118400" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function


    '' NABAVNI NALOG STAVKE
    Public Function mod_datatables_empty_Get_NABAVNI_NALOG_STAVKE()
        ' This builder follows the REZERVACIJA pattern: it returns Object and returns Nothing
        ' after logging if building fails.
        Try

            Dim Dt As DataTable = New DataTable

            '############# SELECT nns.nns_id_pk, nns.nns_nabavni_nalog_id_fk, nns.nns_sirovina_id_fk, 
            Dt.Columns.Add("nns_id_pk", Type.GetType("System.Int32"))
            Dt.Columns.Add("nns_nabavni_nalog_id_fk", Type.GetType("System.Int32"))
            Dt.Columns.Add("nns_sirovina_id_fk", Type.GetType("System.Int32"))

            '############# nns.nns_stanje_skladista, nns.nns_kolicina, 
            Dt.Columns.Add("nns_stanje_skladista", Type.GetType("System.Double"))
            ' nns_stanje_skladista and nns_kolicina are both Double and independent; the schema
            ' does not derive one from the other.
            Dt.Columns.Add("nns_kolicina", Type.GetType("System.Double"))

            '############# si.si_ime, si.si_jmj, si.si_sifra, si.si_grupa_fk, si.si_kategorija_fk, 
            '############# ga.gs_name, sypk.sysk_name 
            Dt.Columns.Add("si_ime", Type.GetType("System.String"))
            Dt.Columns.Add("si_jmj", Type.GetType("System.String"))
            Dt.Columns.Add("si_sifra", Type.GetType("System.String"))
            Dt.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
            Dt.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
            Dt.Columns.Add("gs_name", Type.GetType("System.String"))
            Dt.Columns.Add("sysk_name", Type.GetType("System.String"))


            Return Dt
        Catch ex As Exception
            ' This uses the same log code as REZERVACIJA and PONUDA, so the exception text that
            ' follows is what identifies the source.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3118400" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ' Pripremljena prazna tabela za KASE
    Public Function mod_datatables_empty_Get_KASE_LIST() As Object

        ' The function is declared As Object although it returns a DataTable, so callers that need
        ' DataTable members must cast or rely on late binding. It has no Try, so exceptions reach
        ' the caller.
        Dim Dt As DataTable = New DataTable
        Dt.Columns.Add("ks_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ks_name", Type.GetType("System.String"))
        Dt.Columns.Add("ks_description", Type.GetType("System.String"))

        'ks.id_pk, ks.ks_name, ks.ks_description    


        Return Dt
    End Function

    ''' <summary>
    ''' Dt is created before the Try, so the Catch can return it. On failure the caller gets the
    ''' table with whatever columns were added before the exception, and this function never returns
    ''' Nothing.
    ''' </summary>
    Public Function mod_datatables_empty_Get_STOLOVI() As DataTable

        Dim Dt As DataTable = New DataTable

        Try
            Dt.Columns.Add("st_id_pk", Type.GetType("System.Int32"))
            ' st_name is Int32, not String, so only whole numbers can be stored, and a text value
            ' is rejected when written.
            Dt.Columns.Add("st_name", Type.GetType("System.Int32"))
            Dt.Columns.Add("st_description", Type.GetType("System.String"))

            ' st_pos_x and st_pos_y are Int32, so coordinates are stored without fractions.
            Dt.Columns.Add("st_pos_x", Type.GetType("System.Int32"))
            Dt.Columns.Add("st_pos_y", Type.GetType("System.Int32"))

            Dt.Columns.Add("ts_id_fk", Type.GetType("System.Int32"))
            Dt.Columns.Add("st_shape_id", Type.GetType("System.Int32"))
            Return Dt
        Catch ex As Exception
            ' This builder logs under its own code string and, unlike the three builders above,
            ' returns Dt rather than Nothing.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5512026" & vbNewLine & ex.ToString)
            Return Dt
        End Try
    End Function


    '' ARTIKLI_LISTA 
    Public Function mod_datatables_empty_Get_ARTIKLI_LISTA() As DataTable

        ' Columns follow the quoted SELECT in order with two differences. id_pk becomes ar_id_pk,
        ' and gpnp_name is added before gpdv_name, the reverse of the query, so copying by index
        ' from the query would swap those two names.
        Dim Dt As DataTable = New DataTable


        '############# SELECT ar.id_pk, ar.ar_type, ar.ar_sifra, ar.ar_barcode, ar.ar_naziv, ar.ar_jmj, 
        '############# ar.ar_kategorija_fk, ar.ar_grupa_fk, ar.ar_pdv_fk, ar.ar_pnp_fk, ar.ar_mjesto_izdavanja_fk, ar.ar_grupa_pica_fk, 
        '############# ar.ar_cijena, ar.ar_cijena_popust, ar.ar_cijena_popust_2, ar.ar_cijena_popust_3, 
        '############# ar.ar_description, ar.ar_color_index, ar.ar_size_index, ar.ar_index, ar.ar_is_active, ar.ar_time_inserted, 
        '############# syak.syak_name, ga.ga_name, mi.mi_oznaka, sypk.sypk_name, 
        '############# gp.gpdv_name, gn.gpnp_name, gp.gpdv_postotak, gn.gpnp_postotak 

        Dt.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_type", Type.GetType("System.Int32"))
        ' Here ar_sifra is Int32, matching the RACUN tables but not the String ar_sifra of PONUDA.
        Dt.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_barcode", Type.GetType("System.String"))
        Dt.Columns.Add("ar_naziv", Type.GetType("System.String"))
        Dt.Columns.Add("ar_jmj", Type.GetType("System.String"))

        Dt.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_pdv_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_pnp_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_mjesto_izdavanja_fk", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_grupa_pica_fk", Type.GetType("System.Int32"))

        Dt.Columns.Add("ar_cijena", Type.GetType("System.Double"))
        Dt.Columns.Add("ar_cijena_popust", Type.GetType("System.Double"))
        Dt.Columns.Add("ar_cijena_popust_2", Type.GetType("System.Double"))
        Dt.Columns.Add("ar_cijena_popust_3", Type.GetType("System.Double"))

        Dt.Columns.Add("ar_description", Type.GetType("System.String"))
        Dt.Columns.Add("ar_color_index", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_size_index", Type.GetType("System.Int32"))
        Dt.Columns.Add("ar_index", Type.GetType("System.Int32"))

        ' ar_is_active is Boolean, so a row left unset holds DBNull, which is neither True nor
        ' False.
        Dt.Columns.Add("ar_is_active", Type.GetType("System.Boolean"))
        Dt.Columns.Add("ar_time_inserted", Type.GetType("System.DateTime"))

        ' syak_name, ga_name and sypk_name carry the prefixes of their source tables, unlike the
        ' sysk_name and gs_name columns used by the si-based tables.
        Dt.Columns.Add("syak_name", Type.GetType("System.String"))
        Dt.Columns.Add("ga_name", Type.GetType("System.String"))

        Dt.Columns.Add("mi_oznaka", Type.GetType("System.String"))

        Dt.Columns.Add("sypk_name", Type.GetType("System.String"))

        Dt.Columns.Add("gpnp_name", Type.GetType("System.String"))
        Dt.Columns.Add("gpdv_name", Type.GetType("System.String"))

        Dt.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        Dt.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))

        Return Dt
    End Function


    ''' <summary>
    ''' Every column, including Number and FileDate, is String, so sorting on them compares text. As
    ''' a result '10' sorts before '9', and dates sort in time order only when written in a sortable
    ''' layout.
    ''' </summary>
    Public Function mod_datatables_empty_Get_FILESYSTEM() As DataTable

        Dim Dt As DataTable = New DataTable

        Dt.Columns.Add("Number", Type.GetType("System.String"))
        Dt.Columns.Add("FolderName", Type.GetType("System.String"))
        Dt.Columns.Add("FileStruct", Type.GetType("System.String"))

        ' FileNameFull, FileName and FileExt are separate columns, and the table does not check
        ' that the first equals the other two combined.
        Dt.Columns.Add("FileNameFull", Type.GetType("System.String"))
        Dt.Columns.Add("FileName", Type.GetType("System.String"))
        Dt.Columns.Add("FileExt", Type.GetType("System.String"))

        Dt.Columns.Add("FileFullPath", Type.GetType("System.String"))
        Dt.Columns.Add("FileDate", Type.GetType("System.String"))

        Return Dt
    End Function

    ''REPORT 1 - KNJIGA_RACUNA 
    Public Function mod_datatables_empty_Get_KNJIGA_IZLAZNIH_RACUNA_FULL() As DataTable

        ' The first nine columns match KNJIGA_IZLAZNIH_RACUNA in name, type and order, and the
        ' last three match REKAPITUKACIJA_POREZA. Rows from either table can be copied in by name,
        ' leaving the other group DBNull.
        Dim Dt As DataTable = New DataTable

        Dt.Columns.Add("ID", Type.GetType("System.Int32"))
        Dt.Columns.Add("NADNEVAK", Type.GetType("System.DateTime"))
        Dt.Columns.Add("STAVKA", Type.GetType("System.String"))
        Dt.Columns.Add("OPIS", Type.GetType("System.String"))
        Dt.Columns.Add("KUPAC", Type.GetType("System.String"))

        ' OSNOVICA, PNP, PDV and TOTAL are stored separately, and no column expression ties TOTAL
        ' to the others.
        Dt.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        Dt.Columns.Add("PNP", Type.GetType("System.Double"))
        Dt.Columns.Add("PDV", Type.GetType("System.Double"))
        Dt.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Dt.Columns.Add("POREZ_NAME", Type.GetType("System.String"))
        Dt.Columns.Add("POREZ_OSNOVICA", Type.GetType("System.Double"))
        Dt.Columns.Add("POREZ_POREZ", Type.GetType("System.Double"))

        Return Dt
    End Function



    ''REPORT 1 - KNJIGA_RACUNA 
    Public Function mod_datatables_empty_Get_KNJIGA_IZLAZNIH_RACUNA() As DataTable

        ' This has the same nine leading columns as the FULL variant, without the POREZ_ group.
        Dim Dt As DataTable = New DataTable

        Dt.Columns.Add("ID", Type.GetType("System.Int32"))
        Dt.Columns.Add("NADNEVAK", Type.GetType("System.DateTime"))
        Dt.Columns.Add("STAVKA", Type.GetType("System.String"))
        Dt.Columns.Add("OPIS", Type.GetType("System.String"))
        Dt.Columns.Add("KUPAC", Type.GetType("System.String"))

        Dt.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        Dt.Columns.Add("PNP", Type.GetType("System.Double"))
        Dt.Columns.Add("PDV", Type.GetType("System.Double"))
        Dt.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Return Dt
    End Function

    ''REPORT 1A - REKAPITULACIJA RACUNA PO POREZU  
    Public Function mod_datatables_empty_Get_REKAPITUKACIJA_POREZA() As DataTable

        ' These three columns are identical in name, type and order to the tail of the FULL book
        ' table.
        Dim Dt As DataTable = New DataTable
        Dt.Columns.Add("POREZ_NAME", Type.GetType("System.String"))
        Dt.Columns.Add("POREZ_OSNOVICA", Type.GetType("System.Double"))
        Dt.Columns.Add("POREZ_POREZ", Type.GetType("System.Double"))

        Return Dt
    End Function


    ''M2PAY uredjaji
    Public Function mod_datatables_empty_Get_M2PAY_UREDAJI() As DataTable

        ' All three columns are String, including SERIJSKI_BROJ, so leading zeros are kept.
        Dim Dt As DataTable = New DataTable
        Dt.Columns.Add("TIP_UREDAJA", Type.GetType("System.String"))
        Dt.Columns.Add("SERIJSKI_BROJ", Type.GetType("System.String"))
        Dt.Columns.Add("OPIS", Type.GetType("System.String"))

        Return Dt
    End Function

    ''ANALIZA SKLADISTA
    Public Function mod_datatables_empty_Get_ANALIZA_SKLADISTA() As DataTable

        Dim Dt As DataTable = New DataTable
        ' ID is the only non-String column, and Objekt, Name, Description and Note are free text.
        Dt.Columns.Add("ID", Type.GetType("System.Int32"))
        Dt.Columns.Add("Objekt", Type.GetType("System.String"))
        Dt.Columns.Add("Name", Type.GetType("System.String"))
        Dt.Columns.Add("Description", Type.GetType("System.String"))
        Dt.Columns.Add("Note", Type.GetType("System.String"))
        Return Dt
    End Function


    ''RAZLIKA IZMEDJU NABAVE I UTROSKA U SKLADISTU
    Public Function mod_datatables_empty_Get_RAZLIKA_NABAVA_UTROSAK_SKLADISTE() As DataTable

        Dim Dt As DataTable = New DataTable
        ' The two DateTime bounds come first. Ukupno_Razlika is stored as given, not computed from
        ' Ukupno_Nabava and Ukupno_Utrosak.
        Dt.Columns.Add("Nadnevak_Start", Type.GetType("System.DateTime"))
        Dt.Columns.Add("Nadnevak_End", Type.GetType("System.DateTime"))
        Dt.Columns.Add("Ukupno_Nabava", Type.GetType("System.Double"))
        Dt.Columns.Add("Ukupno_Utrosak", Type.GetType("System.Double"))
        Dt.Columns.Add("Ukupno_Stanje", Type.GetType("System.Double"))
        Dt.Columns.Add("Ukupno_Razlika", Type.GetType("System.Double"))
        Dt.Columns.Add("Opis", Type.GetType("System.String"))
        Return Dt
    End Function

End Module
