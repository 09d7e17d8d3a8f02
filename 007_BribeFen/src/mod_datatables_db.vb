''' <summary>
''' Copies the line items of seven kinds of document into new DataTables, each with a fixed column
''' schema and column order, so the caller can save them to the database. Every function follows the
''' same three steps: it declares typed columns, reads each input row by column name, and appends
''' the values by position with Rows.Add. Most functions put DBNull in the row's own key and its
''' parent key. The PONUDA function copies both keys from its source instead, and POCETNO_STANJE has
''' no parent-key column. The functions share no state, never write to their input, and each call
''' returns a table of its own.
''' </summary>
Module mod_datatables_db
  ''' <summary>
  ''' Builds the price-change line table with 13 columns: the own key and the parent key are DBNull
  ''' on every row, and the other 11 values are copied by name from the view. Because the input is a
  ''' DataView, only rows that pass its RowFilter and RowStateFilter are copied, in the view's sort
  ''' order, and not in the order of the underlying table.
  ''' </summary>
  Public Function mod_Pub_Get_DataTable_For_DB_PROMJENA_CIJENE(ByVal in_DView As DataView) As DataTable
    Dim i_row_count, i As Integer
    Dim tmp_DT As New DataTable

    '1) kreiraj stupce potrebne za spremanje u bazu!
    tmp_DT.Columns.Add("pcs_id_pk", Type.GetType("System.Int32"))
    ' The order of these Columns.Add calls is the order in which Rows.Add fills the values below.
    ' If a column is added or moved here without moving its value there, every later value shifts
    ' into the wrong column, or fails to convert when the types differ.
    tmp_DT.Columns.Add("pcs_pcz_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("pcs_ar_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("pcs_ar_old_price_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pcs_ar_old_pdv_id", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("pcs_ar_old_price_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pcs_ar_new_price_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pcs_ar_new_pdv_id", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("pcs_ar_new_price_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pcs_ar_kolicina_skladiste", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pcs_ar_zaduzenje_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pcs_ar_zaduzenje_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pcs_ar_zaduzenje_mpc", Type.GetType("System.Double"))

    ' The count is read once, before the loop. For an empty view the loop is For 0 To -1 and runs
    ' no times, so the caller gets back the schema with no rows.
    i_row_count = in_DView.Count

    '2) napuni stupce sa vrijednostima redova
    For i = 0 To i_row_count - 1
      With tmp_DT
        ' Rows.Add maps the Nth value to the Nth column. DBNull is accepted in the key columns
        ' because AllowDBNull keeps its default of True. Each copied value is converted to the
        ' type of its column. A source column name the view lacks, or a value that cannot convert,
        ' makes the call throw partway through the loop.
        .Rows.Add(System.DBNull.Value, _
                  System.DBNull.Value, _
                  in_DView(i)("pcs_ar_id_fk"), _
                  in_DView(i)("pcs_ar_old_price_vpc"), _
                  in_DView(i)("pcs_ar_old_pdv_id"), _
                  in_DView(i)("pcs_ar_old_price_mpc"), _
                  in_DView(i)("pcs_ar_new_price_vpc"), _
                  in_DView(i)("pcs_ar_new_pdv_id"), _
                  in_DView(i)("pcs_ar_new_price_mpc"), _
                  in_DView(i)("pcs_ar_kolicina_skladiste"), _
                  in_DView(i)("pcs_ar_zaduzenje_vpc"), _
                  in_DView(i)("pcs_ar_zaduzenje_pdv"), _
                  in_DView(i)("pcs_ar_zaduzenje_mpc") _
                 )
      End With
    Next

    ' The new rows have RowState Added. The table belongs to no DataSet and keeps no link to the
    ' input view.
    Return tmp_DT
  End Function

  ''' <summary>
  ''' Takes a DataTable rather than a view, so it walks the Rows collection in stored order and
  ''' ignores any filter or sort a view over that table might apply. It builds 14 columns: two
  ''' DBNull keys, then 12 values copied by name.
  ''' </summary>
  Public Function mod_Pub_Get_DataTable_For_DB_RACUN(ByVal in_DTable As DataTable) As DataTable
    Dim i_row_count, i As Integer
    Dim tmp_DT As New DataTable

    '1) kreiraj stupce potrebne za spremanje u bazu!
    tmp_DT.Columns.Add("rs_id_pk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("rs_racun_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("rs_artikal_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("rs_cijena_bez_popusta", Type.GetType("System.Double"))
    ' No amount is recomputed here. The price, amount, VAT and fee columns hold exactly what the
    ' source row holds. For example, an Integer 3 in the source rs_kolicina becomes 3.0 in this
    ' Double column, and 12.5 stays 12.5.
    tmp_DT.Columns.Add("rs_cijena", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("rs_kolicina", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("rs_iznos_bez_popusta", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("rs_iznos", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("rs_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
    ' rs_description is the only String column in this schema. A DBNull in the source passes
    ' through as DBNull.
    tmp_DT.Columns.Add("rs_description", Type.GetType("System.String"))
    tmp_DT.Columns.Add("rs_popust", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("rs_pov_naknada", Type.GetType("System.Double")) 'stupac "rs_pov_naknada", "Double" čuva ukupnu količinu obračunatih posebnih naknada!
    tmp_DT.Columns.Add("rs_tot_pov_naknada", Type.GetType("System.Double")) 'stupac "rs_tot_pov_naknada", "Double" čuva ukupan iznos naplaćenih posebnih naknada!

    ' This counts every row in the table's Rows collection, not a filtered subset. For an empty
    ' table the loop is skipped and the empty schema is returned.
    i_row_count = in_DTable.Rows.Count

    '2) napuni stupce sa vrijednostima redova
    For i = 0 To i_row_count - 1
      With tmp_DT
        ' This has the same positional mapping as the other functions: 14 values for 14 columns,
        ' with the first two DBNull so the save step can supply the keys.
        .Rows.Add(System.DBNull.Value, _
                  System.DBNull.Value, _
                  in_DTable.Rows(i)("rs_artikal_id_fk"), _
                  in_DTable.Rows(i)("rs_cijena_bez_popusta"), _
                  in_DTable.Rows(i)("rs_cijena"), _
                  in_DTable.Rows(i)("rs_kolicina"), _
                  in_DTable.Rows(i)("rs_iznos_bez_popusta"), _
                  in_DTable.Rows(i)("rs_iznos"), _
                  in_DTable.Rows(i)("rs_pdv"), _
                  in_DTable.Rows(i)("rs_gpdv_id_fk"), _
                  in_DTable.Rows(i)("rs_description"), _
                  in_DTable.Rows(i)("rs_popust"), _
                  in_DTable.Rows(i)("rs_pov_naknada"), _
                  in_DTable.Rows(i)("rs_tot_pov_naknada") _
                 )
      End With
    Next

    Return tmp_DT
  End Function

  ''' <summary>
  ''' The widest schema in the module, with 27 columns. Two DBNull keys are followed by 25 values
  ''' copied from the view: the document prices, the earlier prices, the calculated margin and
  ''' prices, the ledger values and the fee columns.
  ''' </summary>
  Public Function mod_Pub_Get_DataTable_For_DB_PRIMKA(ByVal in_DView As DataView) As DataTable
    Dim i_row_count, i As Integer
    Dim tmp_DT As New DataTable

    '1) kreiraj stupce potrebne za spremanje u bazu!
    '-------------------------------------
    tmp_DT.Columns.Add("ps_id_pk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("ps_pr_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("ps_ar_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("ps_ar_kolicina", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_ar_cijena_vpc_osn", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_ar_rabat", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_ar_cijena_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_ar_pdv_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("ps_ar_cijena_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_ar_zavisni_trosak_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_tot_osnovica", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_tot_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_tot_ukupno", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_old_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_old_pdv_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("ps_old_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_calc_marza_JMJ", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_calc_marza_percent", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_calc_marza_ukupno", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_calc_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_calc_pdv_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("ps_calc_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_zaduzenje_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_zaduzenje_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_zaduzenje_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_pov_naknada", Type.GetType("System.Double")) 'stupac "ps_pov_naknada", "Double" čuva ukupnu količinu obračunatih posebnih naknada!
    tmp_DT.Columns.Add("ps_tot_pov_naknada", Type.GetType("System.Double")) 'stupac "ps_tot_pov_naknada", "Double" čuva ukupan iznos naplaćenih posebnih naknada!

    ' Only rows visible through the view are read, at indexes 0 to Count minus 1 in the view's
    ' current sort.
    i_row_count = in_DView.Count

    '2) napuni stupce sa vrijednostima redova
    For i = 0 To i_row_count - 1
      With tmp_DT
        ' Values such as ps_calc_marza_percent and ps_zaduzenje_mpc are copied as the source holds
        ' them. None is derived from another column in this function.
        .Rows.Add(System.DBNull.Value, _
                  System.DBNull.Value, _
                  in_DView(i)("ps_ar_id_fk"), _
                  in_DView(i)("ps_ar_kolicina"), _
                  in_DView(i)("ps_ar_cijena_vpc_osn"), _
                  in_DView(i)("ps_ar_rabat"), _
                  in_DView(i)("ps_ar_cijena_vpc"), _
                  in_DView(i)("ps_ar_pdv_id_fk"), _
                  in_DView(i)("ps_ar_cijena_mpc"), _
                  in_DView(i)("ps_ar_zavisni_trosak_vpc"), _
                  in_DView(i)("ps_tot_osnovica"), _
                  in_DView(i)("ps_tot_pdv"), _
                  in_DView(i)("ps_tot_ukupno"), _
                  in_DView(i)("ps_old_vpc"), _
                  in_DView(i)("ps_old_pdv_id_fk"), _
                  in_DView(i)("ps_old_mpc"), _
                  in_DView(i)("ps_calc_marza_JMJ"), _
                  in_DView(i)("ps_calc_marza_percent"), _
                  in_DView(i)("ps_calc_marza_ukupno"), _
                  in_DView(i)("ps_calc_vpc"), _
                  in_DView(i)("ps_calc_pdv_id_fk"), _
                  in_DView(i)("ps_calc_mpc"), _
                  in_DView(i)("ps_zaduzenje_vpc"), _
                  in_DView(i)("ps_zaduzenje_pdv"), _
                  in_DView(i)("ps_zaduzenje_mpc"), _
                  in_DView(i)("ps_pov_naknada"), _
                  in_DView(i)("ps_tot_pov_naknada") _
                 )
      End With
    Next

    Return tmp_DT
  End Function

  ''' <summary>
  ''' Builds 14 columns: two DBNull keys, then 12 values copied by name from the visible rows of the
  ''' view. These are the quantity, the purchase price, the VPC and MPC prices with the VAT key,
  ''' their totals, and the two fee columns.
  ''' </summary>
  Public Function mod_Pub_Get_DataTable_For_DB_IZDATNICA(ByVal in_DView As DataView) As DataTable
    Dim i_row_count, i As Integer
    Dim tmp_DT As New DataTable

    '1) kreiraj stupce potrebne za spremanje u bazu!
    '-------------------------------------
    tmp_DT.Columns.Add("is_id_pk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("is_iz_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("is_ar_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("is_kolicina", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_pros_nab_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_pdv_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("is_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_tot_pros_nab_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_tot_osnovica", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_tot_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_tot_ukupno", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_pov_naknada", Type.GetType("System.Double")) 'čuva ukupnu količinu obračunatih posebnih naknada!ø
    tmp_DT.Columns.Add("is_tot_pov_naknada", Type.GetType("System.Double")) 'čuva ukupan iznos naplaćenih posebnih naknada!

    ' The row count comes from the view, so rows hidden by its filter are not copied.
    i_row_count = in_DView.Count

    '2) napuni stupce sa vrijednostima redova
    For i = 0 To i_row_count - 1
      With tmp_DT
        ' The source view must expose every is_ column named here. A missing one makes the call
        ' throw before this row is added.
        .Rows.Add(System.DBNull.Value, _
                  System.DBNull.Value, _
                  in_DView(i)("is_ar_id_fk"), _
                  in_DView(i)("is_kolicina"), _
                  in_DView(i)("is_pros_nab_vpc"), _
                  in_DView(i)("is_vpc"), _
                  in_DView(i)("is_pdv_id_fk"), _
                  in_DView(i)("is_mpc"), _
                  in_DView(i)("is_tot_pros_nab_vpc"), _
                  in_DView(i)("is_tot_osnovica"), _
                  in_DView(i)("is_tot_pdv"), _
                  in_DView(i)("is_tot_ukupno"), _
                  in_DView(i)("is_pov_naknada"), _
                  in_DView(i)("is_tot_pov_naknada") _
                 )
      End With
    Next

    Return tmp_DT
  End Function

  ''' <summary>
  ''' Unlike the other schemas, this one has no parent-key column, so only the first value is DBNull
  ''' and the article key lands in the second position. It builds 14 columns, and 13 of them are
  ''' copied.
  ''' </summary>
  Public Function mod_Pub_Get_DataTable_For_DB_POCETNO_STANJE(ByVal in_DView As DataView) As DataTable
    Dim i_row_count, i As Integer
    Dim tmp_DT As New DataTable

    '1) kreiraj stupce potrebne za spremanje u bazu!
    '-------------------------------------
    tmp_DT.Columns.Add("ps_id_pk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("ps_ar_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("ps_pdv_id_fk", Type.GetType("System.Int32"))
    ' The fee quantity sits fourth here, ahead of the purchase price. This order differs from the
    ' other schemas, and the Rows.Add call below follows it exactly.
    tmp_DT.Columns.Add("ps_pov_naknada", Type.GetType("System.Double")) 'čuva ukupnu količinu obračunatih posebnih naknada!
    tmp_DT.Columns.Add("ps_vpc_nabavna", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_nabava_ukupno_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_nabava_ukupno_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_kolicina", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_zaduzenje_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_zaduzenje_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_zaduzenje_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("ps_uk_pov_naknada", Type.GetType("System.Double")) 'čuva ukupan iznos naplaćenih posebnih naknada!

    ' An empty view gives the empty schema back, as in the other functions.
    i_row_count = in_DView.Count

    '2) napuni stupce sa vrijednostima redova
    For i = 0 To i_row_count - 1
      With tmp_DT
        ' A single DBNull comes first, and then the values follow in the order the columns were
        ' declared: the article key, the VAT key, the fee quantity, the purchase values, the
        ' prices, the quantity, the ledger values, and last the fee total.
        .Rows.Add(System.DBNull.Value, _
                  in_DView(i)("ps_ar_id_fk"), _
                  in_DView(i)("ps_pdv_id_fk"), _
                  in_DView(i)("ps_pov_naknada"), _
                  in_DView(i)("ps_vpc_nabavna"), _
                  in_DView(i)("ps_nabava_ukupno_pdv"), _
                  in_DView(i)("ps_nabava_ukupno_vpc"), _
                  in_DView(i)("ps_vpc"), _
                  in_DView(i)("ps_mpc"), _
                  in_DView(i)("ps_kolicina"), _
                  in_DView(i)("ps_zaduzenje_vpc"), _
                  in_DView(i)("ps_zaduzenje_pdv"), _
                  in_DView(i)("ps_zaduzenje_mpc"), _
                  in_DView(i)("ps_uk_pov_naknada") _
                 )
      End With
    Next

    Return tmp_DT
  End Function

  ''' <summary>
  ''' The only function that copies its own key and its parent key from the source instead of
  ''' writing DBNull. The returned rows therefore carry whatever identifiers the view rows hold,
  ''' DBNull included. The remaining 12 values follow in the order the columns were declared.
  ''' </summary>
  Public Function mod_Pub_Get_DataTable_For_DB_PONUDA(ByVal in_DView As DataView) As DataTable
    Dim i_row_count, i As Integer
    Dim tmp_DT As New DataTable

    '1) kreiraj stupce potrebne za spremanje u bazu!
    tmp_DT.Columns.Add("pns_id_pk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("pns_ponuda_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("pns_artikal_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("pns_cijena_bez_popusta", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pns_cijena", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pns_kolicina", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pns_iznos_bez_popusta", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pns_iznos", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pns_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pns_gpdv_id_fk", Type.GetType("System.Int32"))
    ' pns_napomena is the String column of this schema. The numeric columns that follow it keep
    ' the same order as in the Rows.Add call.
    tmp_DT.Columns.Add("pns_napomena", Type.GetType("System.String"))
    tmp_DT.Columns.Add("pns_popust", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("pns_pov_nak", Type.GetType("System.Double")) 'stupac "pns_pov_nak", "Double" čuva ukupnu količinu obračunatih posebnih naknada!
    tmp_DT.Columns.Add("pns_tot_pov_nak", Type.GetType("System.Double")) 'stupac "pns_tot_pov_nak", "Double" čuva ukupan iznos naplaćenih posebnih naknada!

    ' The row count comes from the view, so only its visible rows are copied, in its sort order.
    i_row_count = in_DView.Count

    '2) napuni stupce sa vrijednostima redova
    For i = 0 To i_row_count - 1
      With tmp_DT
        ' All 14 values come from the view, with no DBNull literals. A pns_id_pk value that does
        ' not convert to Int32 makes the call throw, just as any other column would.
        .Rows.Add(in_DView(i)("pns_id_pk"), _
                  in_DView(i)("pns_ponuda_id_fk"), _
                  in_DView(i)("pns_artikal_id_fk"), _
                  in_DView(i)("pns_cijena_bez_popusta"), _
                  in_DView(i)("pns_cijena"), _
                  in_DView(i)("pns_kolicina"), _
                  in_DView(i)("pns_iznos_bez_popusta"), _
                  in_DView(i)("pns_iznos"), _
                  in_DView(i)("pns_pdv"), _
                  in_DView(i)("pns_gpdv_id_fk"), _
                  in_DView(i)("pns_napomena"), _
                  in_DView(i)("pns_popust"), _
                  in_DView(i)("pns_pov_nak"), _
                  in_DView(i)("pns_tot_pov_nak") _
                 )
      End With
    Next

    Return tmp_DT
  End Function

  ''' <summary>
  ''' Builds 21 columns. The first 16 are two DBNull keys followed by 14 values copied from the
  ''' view, and the last 5 are the is_zat_ columns. The source view must carry all 19 of the copied
  ''' names.
  ''' </summary>
  Public Function mod_Pub_Get_DataTable_For_DB_INVENTURA(ByVal in_DView As DataView) As DataTable
    Dim i_row_count, i As Integer
    Dim tmp_DT As New DataTable

    '1) kreiraj stupce potrebne za spremanje u bazu!
    '-------------------------------------
    tmp_DT.Columns.Add("is_id_pk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("is_iz_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("is_ar_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("is_kol_blagajna", Type.GetType("System.Double"))
    ' is_kol_razlika is copied, not computed from is_kol_blagajna and is_kol_zatecena. If the view
    ' holds 10, 8 and -2, those three numbers are stored unchanged, whatever their relationship.
    tmp_DT.Columns.Add("is_kol_zatecena", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_kol_razlika", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_pros_nab_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_pdv_id_fk", Type.GetType("System.Int32"))
    tmp_DT.Columns.Add("is_mpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_tot_pros_nab_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_tot_osnovica", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_tot_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_tot_ukupno", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_pov_naknada", Type.GetType("System.Double")) 'čuva ukupnu količinu obračunatih posebnih naknada!
    tmp_DT.Columns.Add("is_tot_pov_naknada", Type.GetType("System.Double")) 'čuva ukupan iznos naplaćenih posebnih naknada!
    '---------------------------------------
    tmp_DT.Columns.Add("is_zat_tot_pros_nab_vpc", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_zat_osnovica", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_zat_pdv", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_zat_ukupno", Type.GetType("System.Double"))
    tmp_DT.Columns.Add("is_zat_pov_naknada", Type.GetType("System.Double"))
    '---------------------------------------

    i_row_count = in_DView.Count

    '2) napuni stupce sa vrijednostima redova
    For i = 0 To i_row_count - 1
      With tmp_DT
        ' 21 values for 21 columns: 2 DBNull keys and 19 copied.
        .Rows.Add(System.DBNull.Value, _
                  System.DBNull.Value, _
                  in_DView(i)("is_ar_id_fk"), _
                  in_DView(i)("is_kol_blagajna"), _
                  in_DView(i)("is_kol_zatecena"), _
                  in_DView(i)("is_kol_razlika"), _
                  in_DView(i)("is_pros_nab_vpc"), _
                  in_DView(i)("is_vpc"), _
                  in_DView(i)("is_pdv_id_fk"), _
                  in_DView(i)("is_mpc"), _
                  in_DView(i)("is_tot_pros_nab_vpc"), _
                  in_DView(i)("is_tot_osnovica"), _
                  in_DView(i)("is_tot_pdv"), _
                  in_DView(i)("is_tot_ukupno"), _
                  in_DView(i)("is_pov_naknada"), _
                  in_DView(i)("is_tot_pov_naknada"), _
                  in_DView(i)("is_zat_tot_pros_nab_vpc"), _
                  in_DView(i)("is_zat_osnovica"), _
                  in_DView(i)("is_zat_pdv"), _
                  in_DView(i)("is_zat_ukupno"), _
                  in_DView(i)("is_zat_pov_naknada") _
                 )
      End With
    Next

    ' The returned table is new, with every row in RowState Added. Changing it does not touch the
    ' input view or its table.
    Return tmp_DT
  End Function

End Module
