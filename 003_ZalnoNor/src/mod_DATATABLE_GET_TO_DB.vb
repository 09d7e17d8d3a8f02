''' <summary>
''' Turns item rows held in memory into new DataTables, one function per kind of document item, with
''' column names and types fixed in each function. The input is a DataTable or a DataView. Every
''' function follows the same path: it builds an empty table, adds the typed columns, walks the
''' input rows in order and copies each needed column by name into a new row, then returns the
''' table. The functions share no state and can be called in any order, and each call returns a new,
''' independent table. Four functions leave the first two columns as DBNull instead of copying them,
''' and two fill one column from a source column with a different name.
''' </summary>
Module mod_DATATABLE_GET_TO_DB

    ''' <summary>
    ''' Copies every row of in_DTable, in row index order, into a new table with the fourteen rs_
    ''' columns. The input may have more columns, because only these fourteen are read by name. A
    ''' missing source column throws ArgumentException, and an input with no rows gives an empty
    ''' table that still has the full schema.
    ''' </summary>
    Function mod_get_datatable_DB_RACUN_ARCHIVE(ByVal in_DTable As DataTable) As DataTable

        ' The column types decide how copied values are stored. The DataTable converts each value
        ' to its column type when the row is added, so a Decimal 12.5 from the source is kept as
        ' the Double 12.5, and a value that cannot be converted makes Rows.Add throw. DBNull
        ' values pass through, because new columns allow nulls by default.
        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("rs_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("rs_racun_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("rs_artikal_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("rs_cijena_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rs_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rs_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rs_iznos_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rs_iznos", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rs_pdv", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rs_pnp", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("rs_narudzba_napomena", Type.GetType("System.String"))
        new_DTable.Columns.Add("rs_popust", Type.GetType("System.Double"))

        ''populate items
        For i = 0 To in_DTable.Rows.Count - 1
            ' Rows.Add with an object array fills columns by position, not by name, so the order
            ' of this array must match the order of the Columns.Add calls above. Adding or moving
            ' a column means changing both. For a source with rows 0, 1 and 2, three rows are
            ' appended in that order.
            new_DTable.Rows.Add(New Object() {in_DTable.Rows(i)("rs_id_pk"), in_DTable.Rows(i)("rs_racun_id_fk"), in_DTable.Rows(i)("rs_artikal_id_fk"), in_DTable.Rows(i)("rs_cijena_bez_popusta"), in_DTable.Rows(i)("rs_cijena"), in_DTable.Rows(i)("rs_kolicina"), in_DTable.Rows(i)("rs_iznos_bez_popusta"), in_DTable.Rows(i)("rs_iznos"), in_DTable.Rows(i)("rs_pdv"), in_DTable.Rows(i)("rs_pnp"), in_DTable.Rows(i)("rs_gpdv_id_fk"), in_DTable.Rows(i)("rs_gpnp_id_fk"), in_DTable.Rows(i)("rs_narudzba_napomena"), in_DTable.Rows(i)("rs_popust")})
        Next

        Return new_DTable
    End Function

    ''' <summary>
    ''' Works on a DataView, so it copies only the rows the view currently shows, in the view's sort
    ''' order. For example, a view over five rows whose RowFilter leaves two yields a table of two
    ''' rows. Passing Nothing throws NullReferenceException when the loop starts.
    ''' </summary>
    Function mod_get_datatable_DB_RACUN_OTVORENI(ByVal in_DView As DataView) As DataTable

        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("wkss_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("wkss_wks_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("wkss_artikal_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("wkss_pdv_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("wkss_pnp_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("wkss_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("wkss_popust", Type.GetType("System.Double"))
        new_DTable.Columns.Add("wkss_cijena_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("wkss_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("wkss_pdv", Type.GetType("System.Double"))
        new_DTable.Columns.Add("wkss_pnp", Type.GetType("System.Double"))
        new_DTable.Columns.Add("wkss_iznos_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("wkss_iznos", Type.GetType("System.Double"))
        new_DTable.Columns.Add("wkss_nar_ns_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("wkss_nar_naruceno", Type.GetType("System.Boolean"))
        new_DTable.Columns.Add("wkss_nar_status", Type.GetType("System.String"))
        new_DTable.Columns.Add("wkss_nar_napomena", Type.GetType("System.String"))
        new_DTable.Columns.Add("wkss_nar_vrijeme_izdavanja", Type.GetType("System.DateTime"))
        new_DTable.Columns.Add("wkss_nar_vrijeme_prihvacanja", Type.GetType("System.DateTime"))
        new_DTable.Columns.Add("wkss_nar_vrijeme_spremnosti", Type.GetType("System.DateTime"))
        new_DTable.Columns.Add("wkss_nar_vrijeme_dostave", Type.GetType("System.DateTime"))
        new_DTable.Columns.Add("wkss_nar_slijed_priority", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("wkss_nar_slijed_name", Type.GetType("System.String"))
        new_DTable.Columns.Add("wkss_nar_slijed_oznaka", Type.GetType("System.String"))

        ''populate DTable
        For Each drv As DataRowView In in_DView
            ' Rows.Add with no arguments appends a row whose fields start as DBNull and returns
            ' it, so any column not assigned below would stay DBNull.
            With new_DTable.Rows.Add()
                ' Each field is set by name here, unlike the positional arrays in the other
                ' functions, so the order of these assignments need not follow the column order.
                ' For example, wkss_nar_status and wkss_nar_naruceno are assigned in the opposite
                ' order from how their columns were added, and both still land in the right
                ' column.
                .Item("wkss_id_pk") = drv.Item("wkss_id_pk")
                .Item("wkss_wks_id_fk") = drv.Item("wkss_wks_id_fk")
                .Item("wkss_artikal_id_fk") = drv.Item("wkss_artikal_id_fk")
                .Item("wkss_pdv_id_fk") = drv.Item("wkss_pdv_id_fk")
                .Item("wkss_pnp_id_fk") = drv.Item("wkss_pnp_id_fk")
                .Item("wkss_kolicina") = drv.Item("wkss_kolicina")
                .Item("wkss_popust") = drv.Item("wkss_popust")
                .Item("wkss_cijena_bez_popusta") = drv.Item("wkss_cijena_bez_popusta")
                .Item("wkss_cijena") = drv.Item("wkss_cijena")
                .Item("wkss_pdv") = drv.Item("wkss_pdv")
                .Item("wkss_pnp") = drv.Item("wkss_pnp")
                .Item("wkss_iznos_bez_popusta") = drv.Item("wkss_iznos_bez_popusta")
                .Item("wkss_iznos") = drv.Item("wkss_iznos")
                .Item("wkss_nar_ns_id_pk") = drv.Item("wkss_nar_ns_id_pk")
                .Item("wkss_nar_status") = drv.Item("wkss_nar_status")
                .Item("wkss_nar_naruceno") = drv.Item("wkss_nar_naruceno")
                .Item("wkss_nar_napomena") = drv.Item("wkss_nar_napomena")
                ' The four time stamp columns are DateTime, so a DBNull time in the view stays
                ' DBNull, and a text that is not a date makes the assignment throw.
                .Item("wkss_nar_vrijeme_izdavanja") = drv.Item("wkss_nar_vrijeme_izdavanja")
                .Item("wkss_nar_vrijeme_prihvacanja") = drv.Item("wkss_nar_vrijeme_prihvacanja")
                .Item("wkss_nar_vrijeme_spremnosti") = drv.Item("wkss_nar_vrijeme_spremnosti")
                .Item("wkss_nar_vrijeme_dostave") = drv.Item("wkss_nar_vrijeme_dostave")
                .Item("wkss_nar_slijed_priority") = drv.Item("wkss_nar_slijed_priority")
                .Item("wkss_nar_slijed_name") = drv.Item("wkss_nar_slijed_name")
                .Item("wkss_nar_slijed_oznaka") = drv.Item("wkss_nar_slijed_oznaka")
                ' Closes any edit still open on the row once all fields are set.
                .EndEdit()
            End With
        Next

        Return new_DTable
    End Function

    ''' <summary>
    ''' Copies all rows of in_DTable in index order, but not the two id columns: ns_id_pk and
    ''' ns_nz_id_fk are DBNull in every result row, whatever the source holds. The source must have
    ''' a ns_naziv_long column and need not have ns_slijed, because ns_slijed is filled from
    ''' ns_naziv_long.
    ''' </summary>
    Function mod_get_datatable_DB_NARUDZBA(ByVal in_DTable As DataTable) As DataTable

        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("ns_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ns_nz_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ns_ar_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ns_napomena", Type.GetType("System.String"))
        new_DTable.Columns.Add("ns_ar_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ns_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ns_iznos", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ns_slijed", Type.GetType("System.String"))
        new_DTable.Columns.Add("ns_popust", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ns_iznos_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ns_mi_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ns_vrijeme_izdavanja", Type.GetType("System.DateTime"))
        new_DTable.Columns.Add("ns_vrijeme_prihvacanja", Type.GetType("System.DateTime"))
        new_DTable.Columns.Add("ns_vrijeme_spremnosti", Type.GetType("System.DateTime"))
        new_DTable.Columns.Add("ns_vrijeme_dostave", Type.GetType("System.DateTime"))
        new_DTable.Columns.Add("ns_status", Type.GetType("System.String"))

        ''populate items
        For i = 0 To in_DTable.Rows.Count - 1
            ' The value at index 7, the eighth value, goes to ns_slijed and is read from
            ' ns_naziv_long. The two leading DBNull entries keep this positional array aligned
            ' with the sixteen columns, so removing one would shift every later value one column
            ' to the left.
            new_DTable.Rows.Add(New Object() {DBNull.Value, DBNull.Value, in_DTable.Rows(i)("ns_ar_id_fk"), in_DTable.Rows(i)("ns_napomena"), in_DTable.Rows(i)("ns_ar_cijena"), in_DTable.Rows(i)("ns_kolicina"), in_DTable.Rows(i)("ns_iznos"), in_DTable.Rows(i)("ns_naziv_long"), in_DTable.Rows(i)("ns_popust"), in_DTable.Rows(i)("ns_iznos_bez_popusta"), in_DTable.Rows(i)("ns_mi_id_fk"), in_DTable.Rows(i)("ns_vrijeme_izdavanja"), in_DTable.Rows(i)("ns_vrijeme_prihvacanja"), in_DTable.Rows(i)("ns_vrijeme_spremnosti"), in_DTable.Rows(i)("ns_vrijeme_dostave"), in_DTable.Rows(i)("ns_status")})
        Next

        Return new_DTable
    End Function

    ''' <summary>
    ''' Copies the rows shown by in_DView, by position from 0 to Count - 1, into a table with
    ''' fourteen kzs_ columns, keeping the source id and parent key as they are. An empty view, such
    ''' as one whose filter matches nothing, gives a table with the schema and no rows.
    ''' </summary>
    Function mod_get_datatable_DB_KONZUMACIJA(ByVal in_DView As DataView) As DataTable

        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("kzs_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("kzs_kzz_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("kzs_artikal_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("kzs_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("kzs_cijena_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("kzs_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("kzs_popust", Type.GetType("System.Double"))
        new_DTable.Columns.Add("kzs_iznos_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("kzs_iznos", Type.GetType("System.Double"))
        new_DTable.Columns.Add("kzs_pdv", Type.GetType("System.Double"))
        new_DTable.Columns.Add("kzs_pnp", Type.GetType("System.Double"))
        new_DTable.Columns.Add("kzs_gpdv_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("kzs_gpnp_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("kzs_napomena", Type.GetType("System.String"))

        ''populate DTable
        For i = 0 To in_DView.Count - 1
            With new_DTable
                ' in_DView(i) is the DataRowView at position i in the view's current order, and
                ' (name) reads that column from it. The values are placed by position, so this
                ' array must keep the column order above.
                .Rows.Add(New Object() {in_DView(i)("kzs_id_pk"), in_DView(i)("kzs_kzz_id_fk"), in_DView(i)("kzs_artikal_id_fk"), in_DView(i)("kzs_kolicina"), in_DView(i)("kzs_cijena_bez_popusta"), in_DView(i)("kzs_cijena"), in_DView(i)("kzs_popust"), in_DView(i)("kzs_iznos_bez_popusta"), in_DView(i)("kzs_iznos"), in_DView(i)("kzs_pdv"), in_DView(i)("kzs_pnp"), in_DView(i)("kzs_gpdv_id_fk"), in_DView(i)("kzs_gpnp_id_fk"), in_DView(i)("kzs_napomena")})
            End With
        Next

        Return new_DTable
    End Function


    ''' <summary>
    ''' Uses the same copying pattern for the thirteen pns_ columns: every visible row of the view
    ''' is copied with its own id and parent key, in view order.
    ''' </summary>
    Function mod_get_datatable_DB_PONUDA(ByVal in_DView As DataView) As DataTable
        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("pns_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("pns_ponuda_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("pns_artikal_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("pns_cijena_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("pns_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("pns_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("pns_iznos_bez_popusta", Type.GetType("System.Double"))
        new_DTable.Columns.Add("pns_iznos", Type.GetType("System.Double"))
        new_DTable.Columns.Add("pns_pdv", Type.GetType("System.Double"))
        new_DTable.Columns.Add("pns_pnp", Type.GetType("System.Double"))
        new_DTable.Columns.Add("pns_gpdv_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("pns_gpnp_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("pns_popust", Type.GetType("System.Double"))

        ''populate DTable
        For i = 0 To in_DView.Count - 1
            With new_DTable
                ' The order here matches the columns, with pns_popust last. Moving a column in the
                ' schema needs the same move in this array, or values land in the wrong columns or
                ' fail type conversion.
                .Rows.Add(New Object() {in_DView(i)("pns_id_pk"), in_DView(i)("pns_ponuda_id_fk"), in_DView(i)("pns_artikal_id_fk"), in_DView(i)("pns_cijena_bez_popusta"), in_DView(i)("pns_cijena"), in_DView(i)("pns_kolicina"), in_DView(i)("pns_iznos_bez_popusta"), in_DView(i)("pns_iznos"), in_DView(i)("pns_pdv"), in_DView(i)("pns_pnp"), in_DView(i)("pns_gpdv_id_fk"), in_DView(i)("pns_gpnp_id_fk"), in_DView(i)("pns_popust")})
            End With
        Next

        Return new_DTable

    End Function

    ''' <summary>
    ''' Copies the view's rows into a table of twelve ps_ columns, leaving ps_id_pk and ps_pr_id_fk
    ''' as DBNull in every row. The source view needs a column named si_povratna_naknada rather than
    ''' ps_si_povratna_naknada, because that column fills the eleventh target column.
    ''' </summary>
    Function mod_get_datatable_DB_PRIMKA(ByVal in_DView As DataView) As DataTable
        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("ps_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ps_pr_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ps_si_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ps_si_nabavljena_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ps_si_cijena_osnovna_netto", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ps_rabat_postotak", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ps_pdv_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ps_tot_osnovica", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ps_tot_pdv", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ps_tot_ukupno", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ps_si_povratna_naknada", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ps_tot_povratna_naknada", Type.GetType("System.Double"))

        ''populate DTable
        For i = 0 To in_DView.Count - 1
            With new_DTable
                ' Two DBNull entries stand for the id and the parent key, and ten values follow in
                ' column order, so a view showing three rows yields three rows with null ids.
                .Rows.Add(New Object() {DBNull.Value, DBNull.Value, in_DView(i)("ps_si_id_fk"), in_DView(i)("ps_si_nabavljena_kolicina"), in_DView(i)("ps_si_cijena_osnovna_netto"), in_DView(i)("ps_rabat_postotak"), in_DView(i)("ps_pdv_id_fk"), in_DView(i)("ps_tot_osnovica"), in_DView(i)("ps_tot_pdv"), in_DView(i)("ps_tot_ukupno"), in_DView(i)("si_povratna_naknada"), in_DView(i)("ps_tot_povratna_naknada")})
            End With
        Next

        Return new_DTable

    End Function

    ''' <summary>
    ''' Copies the view's rows into ten is_ columns, with is_id_pk and is_iz_id_fk set to DBNull in
    ''' every row. The result carries the item data but neither its own key nor its parent's key.
    ''' </summary>
    Function mod_get_datatable_DB_IZDATNICA(ByVal in_DView As DataView) As DataTable
        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("is_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("is_iz_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("is_si_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("is_pdv_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("is_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("is_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("is_tot_osnovica", Type.GetType("System.Double"))
        new_DTable.Columns.Add("is_tot_pdv", Type.GetType("System.Double"))
        new_DTable.Columns.Add("is_tot_ukupno", Type.GetType("System.Double"))
        new_DTable.Columns.Add("is_tot_pov_nak", Type.GetType("System.Double"))

        ''populate DTable
        For i = 0 To in_DView.Count - 1
            With new_DTable
                ' Eight values follow the two DBNull entries, and each is read from a view column
                ' with the same name as its target column.
                .Rows.Add(New Object() {DBNull.Value, DBNull.Value, in_DView(i)("is_si_id_fk"), in_DView(i)("is_pdv_id_fk"), in_DView(i)("is_cijena"), in_DView(i)("is_kolicina"), in_DView(i)("is_tot_osnovica"), in_DView(i)("is_tot_pdv"), in_DView(i)("is_tot_ukupno"), in_DView(i)("is_tot_pov_nak")})
            End With
        Next

        Return new_DTable

    End Function

    ''' <summary>
    ''' Has the same shape as the is_ function above, for ten os_ columns: the first two are DBNull
    ''' in every row, and the rest are copied from view columns of the same name, in view order.
    ''' </summary>
    Function mod_get_datatable_DB_OTPIS(ByVal in_DView As DataView) As DataTable
        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("os_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("os_ot_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("os_si_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("os_pdv_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("os_si_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("os_si_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("os_tot_osnovica", Type.GetType("System.Double"))
        new_DTable.Columns.Add("os_tot_pdv", Type.GetType("System.Double"))
        new_DTable.Columns.Add("os_tot_ukupno", Type.GetType("System.Double"))
        new_DTable.Columns.Add("os_tot_pov_nak", Type.GetType("System.Double"))

        ''populate DTable
        For i = 0 To in_DView.Count - 1
            With new_DTable
                ' os_si_cijena and os_si_kolicina are Double columns, so a view value that cannot
                ' be converted to Double makes Rows.Add throw and ends the copy.
                .Rows.Add(New Object() {DBNull.Value, DBNull.Value, in_DView(i)("os_si_id_fk"), in_DView(i)("os_pdv_id_fk"), in_DView(i)("os_si_cijena"), in_DView(i)("os_si_kolicina"), in_DView(i)("os_tot_osnovica"), in_DView(i)("os_tot_pdv"), in_DView(i)("os_tot_ukupno"), in_DView(i)("os_tot_pov_nak")})
            End With
        Next

        Return new_DTable

    End Function

    ''' <summary>
    ''' Copies every visible row of the view into eleven ins_ columns, keeping the source id and
    ''' parent key. The three razlika columns are copied as the view holds them; nothing here
    ''' computes them from the zateceno and kasa columns.
    ''' </summary>
    Function mod_get_datatable_DB_INVENTURA(ByVal in_DView As DataView) As DataTable
        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("ins_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ins_in_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ins_sir_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("ins_sir_stanje_zateceno", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ins_sir_stanje_kasa", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ins_sir_stanje_razlika", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ins_sir_prosj_nab_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ins_fin_stanje_zateceno", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ins_fin_stanje_kasa", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ins_fin_stanje_razlika", Type.GetType("System.Double"))
        new_DTable.Columns.Add("ins_pov_nak_razlika", Type.GetType("System.Double"))

        ''populate DTable
        For i = 0 To in_DView.Count - 1
            With new_DTable
                ' Values are placed by position across all eleven columns, so the pairs of sir_
                ' and fin_ values must stay in the same order as their Columns.Add calls.
                .Rows.Add(New Object() {in_DView(i)("ins_id_pk"), in_DView(i)("ins_in_id_fk"), in_DView(i)("ins_sir_id_fk"), in_DView(i)("ins_sir_stanje_zateceno"), in_DView(i)("ins_sir_stanje_kasa"), in_DView(i)("ins_sir_stanje_razlika"), in_DView(i)("ins_sir_prosj_nab_cijena"), in_DView(i)("ins_fin_stanje_zateceno"), in_DView(i)("ins_fin_stanje_kasa"), in_DView(i)("ins_fin_stanje_razlika"), in_DView(i)("ins_pov_nak_razlika")})
            End With
        Next

        Return new_DTable

    End Function

    ''' <summary>
    ''' Copies five nns_ columns from each row the view shows, including the id and the parent key,
    ''' in view order.
    ''' </summary>
    Function mod_get_datatable_DB_NABAVNI_NALOG(ByVal in_DView As DataView) As DataTable
        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("nns_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("nns_nabavni_nalog_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("nns_sirovina_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("nns_stanje_skladista", Type.GetType("System.Double"))
        new_DTable.Columns.Add("nns_kolicina", Type.GetType("System.Double"))

        'populate DTable
        For i = 0 To in_DView.Count - 1
            With new_DTable
                ' in_DView.Item(i).Item(name) is the long form of the in_DView(i)(name) used in
                ' the functions above, and it reads the same value.
                .Rows.Add(New Object() {in_DView.Item(i).Item("nns_id_pk"), in_DView.Item(i).Item("nns_nabavni_nalog_id_fk"), in_DView.Item(i).Item("nns_sirovina_id_fk"), in_DView.Item(i).Item("nns_stanje_skladista"), in_DView.Item(i).Item("nns_kolicina")})
            End With
        Next
        Return new_DTable
    End Function

    ''' <summary>
    ''' Copies seven rzs_ columns from each row the view shows, including the id and the parent key,
    ''' in view order. rzs_ukupno is copied as it is, not computed from rzs_cijena and rzs_kolicina.
    ''' An empty view yields an empty table with these columns.
    ''' </summary>
    Function mod_get_datatable_DB_REZERVACIJA(ByVal in_DView As DataView) As DataTable
        Dim new_DTable As New DataTable()
        new_DTable.Columns.Add("rzs_id_pk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("rzs_rzz_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("rzs_ar_id_fk", Type.GetType("System.Int32"))
        new_DTable.Columns.Add("rzs_napomena", Type.GetType("System.String"))
        new_DTable.Columns.Add("rzs_cijena", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rzs_kolicina", Type.GetType("System.Double"))
        new_DTable.Columns.Add("rzs_ukupno", Type.GetType("System.Double"))

        'populate DTable
        For i = 0 To in_DView.Count - 1
            With new_DTable
                ' Positions follow the column order, with rzs_napomena, a String column, fourth. A
                ' numeric value placed there would be stored as its text.
                .Rows.Add(New Object() {in_DView.Item(i).Item("rzs_id_pk"), in_DView.Item(i).Item("rzs_rzz_id_fk"), in_DView.Item(i).Item("rzs_ar_id_fk"), in_DView.Item(i).Item("rzs_napomena"), in_DView.Item(i).Item("rzs_cijena"), in_DView.Item(i).Item("rzs_kolicina"), in_DView.Item(i).Item("rzs_ukupno")})
            End With
        Next
        Return new_DTable
    End Function

End Module
