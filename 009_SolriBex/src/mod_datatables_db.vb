''' <summary>
''' Builds the data tables that are handed on for saving to the database, one function per document
''' kind. Each function creates a fresh DataTable with a fixed, typed column list, then walks the
''' input DataTable or DataView row by row and copies named fields into a new row by position. Some
''' functions copy the key columns through, while others put DBNull in the first two columns, and a
''' few also blank or rename single fields. No function keeps state or depends on another, so they
''' can be called in any order and each call returns a new table that the caller owns.
''' </summary>
Public Module mod_datatables_db

    ''' <summary>
    ''' Copies every row of in_DTable into a new table whose columns match the rs_ line-item layout,
    ''' keeping rs_id_pk and rs_racun_id_fk as they are. The input table must have each rs_ column
    ''' read below except rs_narudzba_napomena, because that column is never read and is always
    ''' written as DBNull.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_For_DB_RACUN_ARCHIVE(ByVal in_DTable As DataTable) As DataTable

        Dim DT As New DataTable
        ' B0 is the row index and ST0 the row count, fixed before the loop starts; the % suffix
        ' makes both Integer.
        Dim B0%, ST0%

        ' The order of these Columns.Add calls is the contract for the positional Rows.Add below,
        ' because each argument fills the column at the same index. Inserting or reordering a
        ' column here without changing Rows.Add in step shifts every later value into the wrong
        ' column, or throws if the type cannot convert.
        DT.Columns.Add("rs_id_pk", Type.GetType("System.Int32"))
        DT.Columns.Add("rs_racun_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("rs_artikal_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("rs_cijena_bez_popusta", Type.GetType("System.Double"))
        DT.Columns.Add("rs_cijena", Type.GetType("System.Double"))
        DT.Columns.Add("rs_kolicina", Type.GetType("System.Double"))
        DT.Columns.Add("rs_iznos_bez_popusta", Type.GetType("System.Double"))
        DT.Columns.Add("rs_iznos", Type.GetType("System.Double"))
        DT.Columns.Add("rs_pdv", Type.GetType("System.Double"))
        DT.Columns.Add("rs_pnp", Type.GetType("System.Double"))
        DT.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("rs_narudzba_napomena", Type.GetType("System.String"))
        DT.Columns.Add("rs_popust", Type.GetType("System.Double"))

        ' Rows.Count includes rows marked Deleted, and reading their current values throws, so the
        ' input is expected to hold no deleted rows. With 0 rows, the loop runs For 0 To -1 and
        ' does nothing, and the function returns the typed columns with no rows.
        ST0 = in_DTable.Rows.Count
        For B0 = 0 To ST0 - 1
            ' The thirteenth argument is DBNull, so rs_narudzba_napomena is empty in every row
            ' whatever the source held. Values are converted to each column's type as they are
            ' added, and a source value that cannot convert makes Rows.Add throw.
            DT.Rows.Add(in_DTable.Rows(B0)("rs_id_pk"), in_DTable.Rows(B0)("rs_racun_id_fk"), in_DTable.Rows(B0)("rs_artikal_id_fk"), _
                        in_DTable.Rows(B0)("rs_cijena_bez_popusta"), in_DTable.Rows(B0)("rs_cijena"), in_DTable.Rows(B0)("rs_kolicina"), _
                        in_DTable.Rows(B0)("rs_iznos_bez_popusta"), in_DTable.Rows(B0)("rs_iznos"), in_DTable.Rows(B0)("rs_pdv"), _
                        in_DTable.Rows(B0)("rs_pnp"), in_DTable.Rows(B0)("rs_gpdv_id_fk"), in_DTable.Rows(B0)("rs_gpnp_id_fk"), _
                        System.DBNull.Value, in_DTable.Rows(B0)("rs_popust"))
        Next

        ' Assigning to the function name sets the return value; the new table is not attached to
        ' any DataSet.
        mod_Pub_Get_DataTable_For_DB_RACUN_ARCHIVE = DT

    End Function

    ''' <summary>
    ''' Reads through a DataView, so only the rows the view currently shows are copied, in the
    ''' view's sort order. For example, a view filtered down to 3 of 10 rows gives ST0 = 3 and a
    ''' table of 3 rows.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_For_DB_PRIMKA(ByVal in_DView As DataView) As DataTable

        Dim DT As New DataTable
        Dim B0%, ST0%

        ' The twelve columns here must match, by index, the twelve arguments of the Rows.Add
        ' below.
        DT.Columns.Add("ps_id_pk", Type.GetType("System.Int32"))
        DT.Columns.Add("ps_pr_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("ps_si_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("ps_si_nabavljena_kolicina", Type.GetType("System.Double"))
        DT.Columns.Add("ps_si_cijena_osnovna_netto", Type.GetType("System.Double"))
        DT.Columns.Add("ps_rabat_postotak", Type.GetType("System.Double"))
        DT.Columns.Add("ps_pdv_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("ps_tot_osnovica", Type.GetType("System.Double"))
        DT.Columns.Add("ps_tot_pdv", Type.GetType("System.Double"))
        DT.Columns.Add("ps_tot_ukupno", Type.GetType("System.Double"))
        DT.Columns.Add("ps_si_povratna_naknada", Type.GetType("System.Double"))
        DT.Columns.Add("ps_tot_povratna_naknada", Type.GetType("System.Double"))

        ST0 = in_DView.Count
        For B0 = 0 To ST0 - 1
            ' ps_id_pk, ps_pr_id_fk and ps_si_povratna_naknada are written as DBNull, while
            ' ps_tot_povratna_naknada is copied from the view. So the view needs no key, header or
            ' per-unit fee columns, but it must have the eight ps_ fields read here.
            DT.Rows.Add(System.DBNull.Value, System.DBNull.Value, in_DView(B0)("ps_si_id_fk"), in_DView(B0)("ps_si_nabavljena_kolicina"), _
                        in_DView(B0)("ps_si_cijena_osnovna_netto"), in_DView(B0)("ps_rabat_postotak"), in_DView(B0)("ps_pdv_id_fk"), _
                        in_DView(B0)("ps_tot_osnovica"), in_DView(B0)("ps_tot_pdv"), in_DView(B0)("ps_tot_ukupno"), System.DBNull.Value, _
                        in_DView(B0)("ps_tot_povratna_naknada"))
        Next

        ' The returned table has the ps_si_povratna_naknada column present but empty in every row.
        mod_Pub_Get_DataTable_For_DB_PRIMKA = DT

    End Function

    ''' <summary>
    ''' Same pattern as PRIMKA for the is_ layout: only visible view rows are copied, and the ten
    ''' values are passed in column order.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_For_DB_IZDATNICA(ByVal in_DView As DataView) As DataTable

        Dim DT As New DataTable
        Dim B0%, ST0%

        DT.Columns.Add("is_id_pk", Type.GetType("System.Int32"))
        DT.Columns.Add("is_iz_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("is_si_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("is_pdv_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("is_cijena", Type.GetType("System.Double"))
        DT.Columns.Add("is_kolicina", Type.GetType("System.Double"))
        DT.Columns.Add("is_tot_osnovica", Type.GetType("System.Double"))
        DT.Columns.Add("is_tot_pdv", Type.GetType("System.Double"))
        DT.Columns.Add("is_tot_ukupno", Type.GetType("System.Double"))
        DT.Columns.Add("is_tot_pov_nak", Type.GetType("System.Double"))

        ST0 = in_DView.Count
        For B0 = 0 To ST0 - 1
            ' is_id_pk and is_iz_id_fk are DBNull in every row; the remaining eight values come
            ' from the view's same-named columns.
            DT.Rows.Add(System.DBNull.Value, System.DBNull.Value, in_DView(B0)("is_si_id_fk"), in_DView(B0)("is_pdv_id_fk"), _
                        in_DView(B0)("is_cijena"), in_DView(B0)("is_kolicina"), in_DView(B0)("is_tot_osnovica"), in_DView(B0)("is_tot_pdv"), _
                        in_DView(B0)("is_tot_ukupno"), in_DView(B0)("is_tot_pov_nak"))
        Next

        mod_Pub_Get_DataTable_For_DB_IZDATNICA = DT

    End Function

    ''' <summary>
    ''' Same pattern for the os_ layout, reading ten columns from the view's visible rows in view
    ''' order.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_For_DB_OTPIS(ByVal in_DView As DataView) As DataTable

        Dim DT As New DataTable
        Dim B0%, ST0%

        DT.Columns.Add("os_id_pk", Type.GetType("System.Int32"))
        DT.Columns.Add("os_ot_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("os_si_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("os_pdv_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("os_si_cijena", Type.GetType("System.Double"))
        DT.Columns.Add("os_si_kolicina", Type.GetType("System.Double"))
        DT.Columns.Add("os_tot_osnovica", Type.GetType("System.Double"))
        DT.Columns.Add("os_tot_pdv", Type.GetType("System.Double"))
        DT.Columns.Add("os_tot_ukupno", Type.GetType("System.Double"))
        DT.Columns.Add("os_tot_pov_nak", Type.GetType("System.Double"))

        ST0 = in_DView.Count
        For B0 = 0 To ST0 - 1
            ' os_id_pk and os_ot_id_fk are always DBNull; the other eight are copied straight from
            ' the view.
            DT.Rows.Add(System.DBNull.Value, System.DBNull.Value, in_DView(B0)("os_si_id_fk"), in_DView(B0)("os_pdv_id_fk"), _
                        in_DView(B0)("os_si_cijena"), in_DView(B0)("os_si_kolicina"), in_DView(B0)("os_tot_osnovica"), in_DView(B0)("os_tot_pdv"), _
                        in_DView(B0)("os_tot_ukupno"), in_DView(B0)("os_tot_pov_nak"))
        Next

        mod_Pub_Get_DataTable_For_DB_OTPIS = DT

    End Function

    ''' <summary>
    ''' Unlike PRIMKA, IZDATNICA and OTPIS, this function copies ins_id_pk and ins_in_id_fk from the
    ''' view, so existing keys pass through unchanged.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_For_DB_INVENTURA(ByVal in_DView As DataView) As DataTable

        Dim DT As New DataTable
        Dim B0%, ST0%

        DT.Columns.Add("ins_id_pk", Type.GetType("System.Int32"))
        DT.Columns.Add("ins_in_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("ins_sir_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("ins_sir_stanje_zateceno", Type.GetType("System.Double"))
        DT.Columns.Add("ins_sir_stanje_kasa", Type.GetType("System.Double"))
        DT.Columns.Add("ins_sir_stanje_razlika", Type.GetType("System.Double"))
        DT.Columns.Add("ins_sir_prosj_nab_cijena", Type.GetType("System.Double"))
        DT.Columns.Add("ins_fin_stanje_zateceno", Type.GetType("System.Double"))
        DT.Columns.Add("ins_fin_stanje_kasa", Type.GetType("System.Double"))
        DT.Columns.Add("ins_fin_stanje_razlika", Type.GetType("System.Double"))
        DT.Columns.Add("ins_pov_nak_razlika", Type.GetType("System.Double"))

        ST0 = in_DView.Count
        For B0 = 0 To ST0 - 1
            ' All eleven values are taken from the view as they are; no difference or price field
            ' is recalculated here, so the view must already hold the final figures.
            DT.Rows.Add(in_DView(B0)("ins_id_pk"), in_DView(B0)("ins_in_id_fk"), in_DView(B0)("ins_sir_id_fk"), _
                        in_DView(B0)("ins_sir_stanje_zateceno"), in_DView(B0)("ins_sir_stanje_kasa"), in_DView(B0)("ins_sir_stanje_razlika"), _
                        in_DView(B0)("ins_sir_prosj_nab_cijena"), in_DView(B0)("ins_fin_stanje_zateceno"), in_DView(B0)("ins_fin_stanje_kasa"), _
                        in_DView(B0)("ins_fin_stanje_razlika"), in_DView(B0)("ins_pov_nak_razlika"))
        Next

        mod_Pub_Get_DataTable_For_DB_INVENTURA = DT

    End Function

    ''' <summary>
    ''' Takes a DataTable, not a view, so every row in Rows is copied regardless of any filter or
    ''' sort the caller has applied elsewhere.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_For_DB_NARUDZBA(ByVal in_DTable As DataTable) As DataTable

        Dim DT As New DataTable
        Dim B0%, ST0%

        DT.Columns.Add("ns_id_pk", Type.GetType("System.Int32"))
        DT.Columns.Add("ns_nz_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("ns_ar_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("ns_napomena", Type.GetType("System.String"))
        DT.Columns.Add("ns_ar_cijena", Type.GetType("System.Double"))
        DT.Columns.Add("ns_kolicina", Type.GetType("System.Double"))
        DT.Columns.Add("ns_iznos", Type.GetType("System.Double"))
        ' ns_slijed is a String column, but its value does not come from a column of the same
        ' name.
        DT.Columns.Add("ns_slijed", Type.GetType("System.String"))
        DT.Columns.Add("ns_popust", Type.GetType("System.Double"))
        DT.Columns.Add("ns_iznos_bez_popusta", Type.GetType("System.Double"))
        DT.Columns.Add("ns_mi_id_fk", Type.GetType("System.Int32"))
        ' The four DateTime columns accept DBNull, so source rows with no time set stay empty
        ' rather than failing.
        DT.Columns.Add("ns_vrijeme_izdavanja", Type.GetType("System.DateTime"))
        DT.Columns.Add("ns_vrijeme_prihvacanja", Type.GetType("System.DateTime"))
        DT.Columns.Add("ns_vrijeme_spremnosti", Type.GetType("System.DateTime"))
        DT.Columns.Add("ns_vrijeme_dostave", Type.GetType("System.DateTime"))
        DT.Columns.Add("ns_status", Type.GetType("System.String"))

        ST0 = in_DTable.Rows.Count
        For B0 = 0 To ST0 - 1
            ' ns_id_pk and ns_nz_id_fk are DBNull. The eighth argument reads the input's
            ' ns_naziv_long column into ns_slijed, so the input must have ns_naziv_long and need
            ' not have ns_slijed; the other fields are copied by their own names.
            DT.Rows.Add(System.DBNull.Value, System.DBNull.Value, in_DTable.Rows(B0)("ns_ar_id_fk"), in_DTable.Rows(B0)("ns_napomena"), _
                        in_DTable.Rows(B0)("ns_ar_cijena"), in_DTable.Rows(B0)("ns_kolicina"), in_DTable.Rows(B0)("ns_iznos"), in_DTable.Rows(B0)("ns_naziv_long"), _
                        in_DTable.Rows(B0)("ns_popust"), in_DTable.Rows(B0)("ns_iznos_bez_popusta"), in_DTable.Rows(B0)("ns_mi_id_fk"), _
                        in_DTable.Rows(B0)("ns_vrijeme_izdavanja"), in_DTable.Rows(B0)("ns_vrijeme_prihvacanja"), _
                        in_DTable.Rows(B0)("ns_vrijeme_spremnosti"), in_DTable.Rows(B0)("ns_vrijeme_dostave"), in_DTable.Rows(B0)("ns_status"))

        Next

        mod_Pub_Get_DataTable_For_DB_NARUDZBA = DT

    End Function

    ''' <summary>
    ''' Copies visible view rows into the kzs_ layout with the key and header columns kept, as
    ''' PONUDA does below.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_For_DB_KONZUMACIJA(ByVal in_DView As DataView) As DataTable

        Dim DT As New DataTable
        Dim B0%, ST0%

        DT.Columns.Add("kzs_id_pk", Type.GetType("System.Int32"))
        DT.Columns.Add("kzs_kzz_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("kzs_artikal_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("kzs_kolicina", Type.GetType("System.Double"))
        DT.Columns.Add("kzs_cijena_bez_popusta", Type.GetType("System.Double"))
        DT.Columns.Add("kzs_cijena", Type.GetType("System.Double"))
        DT.Columns.Add("kzs_popust", Type.GetType("System.Double"))
        DT.Columns.Add("kzs_iznos_bez_popusta", Type.GetType("System.Double"))
        DT.Columns.Add("kzs_iznos", Type.GetType("System.Double"))
        DT.Columns.Add("kzs_pdv", Type.GetType("System.Double"))
        DT.Columns.Add("kzs_pnp", Type.GetType("System.Double"))
        DT.Columns.Add("kzs_gpdv_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("kzs_gpnp_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("kzs_napomena", Type.GetType("System.String"))

        ST0 = in_DView.Count
        For B0 = 0 To ST0 - 1
            ' Fourteen values, each taken from the same-named view column in the column order
            ' above, including kzs_napomena as a String.
            DT.Rows.Add(in_DView(B0)("kzs_id_pk"), in_DView(B0)("kzs_kzz_id_fk"), in_DView(B0)("kzs_artikal_id_fk"), _
                        in_DView(B0)("kzs_kolicina"), in_DView(B0)("kzs_cijena_bez_popusta"), in_DView(B0)("kzs_cijena"), in_DView(B0)("kzs_popust"), _
                        in_DView(B0)("kzs_iznos_bez_popusta"), in_DView(B0)("kzs_iznos"), in_DView(B0)("kzs_pdv"), in_DView(B0)("kzs_pnp"), _
                        in_DView(B0)("kzs_gpdv_id_fk"), in_DView(B0)("kzs_gpnp_id_fk"), in_DView(B0)("kzs_napomena"))
        Next

        mod_Pub_Get_DataTable_For_DB_KONZUMACIJA = DT

    End Function

    ''' <summary>
    ''' Same copy pattern for the pns_ layout; pns_popust is last here, unlike in the RACUN_ARCHIVE
    ''' and KONZUMACIJA layouts.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_For_DB_PONUDA(ByVal in_DView As DataView) As DataTable

        Dim DT As New DataTable
        Dim B0%, ST0%

        DT.Columns.Add("pns_id_pk", Type.GetType("System.Int32"))
        DT.Columns.Add("pns_ponuda_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("pns_artikal_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("pns_cijena_bez_popusta", Type.GetType("System.Double"))
        DT.Columns.Add("pns_cijena", Type.GetType("System.Double"))
        DT.Columns.Add("pns_kolicina", Type.GetType("System.Double"))
        DT.Columns.Add("pns_iznos_bez_popusta", Type.GetType("System.Double"))
        DT.Columns.Add("pns_iznos", Type.GetType("System.Double"))
        DT.Columns.Add("pns_pdv", Type.GetType("System.Double"))
        DT.Columns.Add("pns_pnp", Type.GetType("System.Double"))
        DT.Columns.Add("pns_gpdv_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("pns_gpnp_id_fk", Type.GetType("System.Int32"))
        DT.Columns.Add("pns_popust", Type.GetType("System.Double"))

        ST0 = in_DView.Count
        For B0 = 0 To ST0 - 1
            ' The thirteen arguments line up one to one with the thirteen columns, ending with
            ' pns_popust. For an empty view, ST0 is 0 and the result has columns but no rows.
            DT.Rows.Add(in_DView(B0)("pns_id_pk"), in_DView(B0)("pns_ponuda_id_fk"), in_DView(B0)("pns_artikal_id_fk"), in_DView(B0)("pns_cijena_bez_popusta"), _
                in_DView(B0)("pns_cijena"), in_DView(B0)("pns_kolicina"), in_DView(B0)("pns_iznos_bez_popusta"), in_DView(B0)("pns_iznos"), in_DView(B0)("pns_pdv"), _
                in_DView(B0)("pns_pnp"), in_DView(B0)("pns_gpdv_id_fk"), in_DView(B0)("pns_gpnp_id_fk"), in_DView(B0)("pns_popust"))
        Next

        mod_Pub_Get_DataTable_For_DB_PONUDA = DT

    End Function
End Module
