''' <summary>
''' Builds a per-article ledger of quantity and MPC value from seven tables of a DataSet: the
''' article row, a POČETNO STANJE row, and the RACUNI, PRIMKE, IZDATNICE, INVENTURE and ZPC rows.
''' The constructor turns every source row into a row of one FULL table, sorts it by date and type
''' ID, and walks the sorted view to write a running Kolicina_Stanje and Saldo. A second pass copies
''' the rows dated after the start date into a PERIOD table, headed by a synthetic opening row.
''' Per-type sums, current prices and NABAVNA prices are then derived. Loop counters and carry-over
''' values are class fields shared by these steps.
''' </summary>
Public Class cls_sklad_kartica_artikla
    ''' <summary>
    ''' Period bounds. Recalculate_RESULT tests only res_Date_Start, while
    ''' Refill_ARTIKAL_NABAVNE_CIJENE passes both bounds to mod_public_IsCurrentTimeBetween.
    ''' </summary>
    Public res_Date_Start As Date
    Public res_Date_End As Date

    ''' <summary>
    ''' Action_GetArticleFromDatatable replaces this with a fresh instance, so when the article
    ''' table is empty its properties keep whatever a new cls_osn_artikal holds.
    ''' </summary>
    Public res_Artikal_Obj As New cls_osn_artikal

    ''' <summary>
    ''' Set by Refill_ARTIKAL_AKTUALNA_CIJENA, where MPC comes from the last period row and VPC is
    ''' derived from it. Refill_REST multiplies both by the closing quantity.
    ''' </summary>
    Public res_Artikal_VPC As Double
    Public res_Artikal_MPC As Double

    ''' <summary>
    ''' Source tables, in the order the constructor takes them from the DataSet at indexes 0 to 6.
    ''' The column names each Action_ method reads must exist in the matching table.
    ''' </summary>
    Public res_DTable_Raw_ARTIKAL As DataTable
    Public res_DTable_Raw_POCETNO_STANJE As DataTable
    Public res_DTable_Raw_RACUNI As DataTable
    Public res_DTable_Raw_PRIMKE As DataTable
    Public res_DTable_Raw_IZDATNICE As DataTable
    Public res_DTable_Raw_INVENTURE As DataTable
    Public res_DTable_Raw_ZPC As DataTable

    ''' <summary>
    ''' Every document becomes one row here. The view is this table's DefaultView, sorted by
    ''' Dokument_Datum and then Dokument_Type_ID, and the running balances are written through it in
    ''' sorted order.
    ''' </summary>
    Public tbl_DTable_Result_FULL As DataTable
    Public tbl_DView_Result_FULL As DataView

    ''' <summary>
    ''' Holds one opening row plus copies of the FULL rows dated after res_Date_Start. Its view uses
    ''' the same sort, so the last view item is the latest document.
    ''' </summary>
    Public tbl_DTable_Result_PERIOD As DataTable
    Public tbl_DView_Result_PERIOD As DataView

    'POCETNO STANJE
    Public var_PocStanje_CIJENA_NABAVA_VPC As Double
    ''' <summary>
    ''' Read from the first row of table 1, or zeroed when that table is empty. CIJENA_NABAVA_VPC
    ''' and KOLICINA feed the NABAVNA average, and KOLICINA and ZADUZENJE_MPC seed the opening row.
    ''' </summary>
    Public var_PocStanje_CIJENA_VPC As Double
    Public var_PocStanje_CIJENA_MPC As Double

    Public var_PocStanje_KOLICINA As Double
    Public var_PocStanje_ZADUZENJE_VPC As Double
    Public var_PocStanje_ZADUZENJE_PDV As Double
    Public var_PocStanje_ZADUZENJE_MPC As Double
    Public var_PocStanje_ZADUZENJE_POV_NAK As Double

    ''' <summary>
    ''' Filled by Refill_ARTIKAL_NABAVNE_CIJENE. The first is the last PRIMKE row's VPC price, and
    ''' the second is a quantity-weighted average over the opening state and all PRIMKE rows.
    ''' </summary>
    Public var_Zadnja_Nabavna_VPC As Double
    Public var_Prosjecna_Nabavna_VPC As Double


    'FULL RESULT
    Public var_full_KOLICINA_ULAZ As Double
    ''' <summary>
    ''' Totals over the whole FULL view from Recalculate_DView_FULL. The ULAZ/IZLAZ and
    ''' ZADUZENJE/RAZDUZENJE sums skip the row at index 0, while STANJE and SALDO are final running
    ''' balances that include it.
    ''' </summary>
    Public var_full_KOLICINA_IZLAZ As Double
    Public var_full_KOLICINA_STANJE As Double

    Public var_full_FIN_ZADUZENJE As Double
    Public var_full_FIN_RAZDUZENJE As Double
    Public var_full_FIN_SALDO As Double

    'PERIOD RESULT
    Public var_period_Start_KOLICINA As Double
    ''' <summary>
    ''' The balance carried into the period. It is taken from the row just before the first period
    ''' row, or from the last row when no row is dated after res_Date_Start.
    ''' </summary>
    Public var_period_Start_SALDO As Double
    ''' <summary>
    ''' Sums over the rows copied in Recalculate_RESULT. KOLICINA_STANJE and FIN_SALDO are the
    ''' running balance of the last row in view order.
    ''' </summary>
    Public var_period_KOLICINA_ULAZ As Double
    Public var_period_KOLICINA_IZLAZ As Double
    Public var_period_KOLICINA_STANJE As Double
    Public var_period_FIN_ZADUZENJE As Double
    Public var_period_FIN_RAZDUZENJE As Double
    Public var_period_FIN_SALDO As Double

    'REST ( komponente razduzenja )
    Public var_period_count_Primke_KOLICINA As Double
    ''' <summary>
    ''' Per-type sums of the ADD_doc_* columns over the period view, which Refill_REST fills and
    ''' rounds to two decimals. Opening (type 0) and ZPC (type 5) rows add to none of them.
    ''' </summary>
    Public var_period_count_Primke_VPC As Double
    Public var_period_count_Primke_PDV As Double
    Public var_period_count_Primke_MPC As Double
    Public var_period_count_Primke_POV_NAK As Double

    Public var_period_count_Izdatnice_KOLICINA As Double
    Public var_period_count_Izdatnice_VPC As Double
    Public var_period_count_Izdatnice_PDV As Double
    Public var_period_count_Izdatnice_MPC As Double
    Public var_period_count_Izdatnice_POV_NAK As Double


    Public var_period_count_Inventure_KOLICINA As Double
    Public var_period_count_Inventure_VPC As Double
    Public var_period_count_Inventure_PDV As Double
    Public var_period_count_Inventure_MPC As Double
    Public var_period_count_Inventure_POV_NAK As Double

    Public var_period_count_Racuni_KOLICINA As Double
    Public var_period_count_Racuni_VPC As Double
    Public var_period_count_Racuni_PDV As Double
    Public var_period_count_Racuni_MPC As Double
    Public var_period_count_Racuni_POV_NAK As Double

    ''' <summary>
    ''' Derived in Refill_REST as the IZDATNICE sum plus the RACUNI sum minus the INVENTURE sum.
    ''' </summary>
    Public var_period_count_Ukupno_RAZDUZENJE_VPC As Double
    Public var_period_count_Ukupno_RAZDUZENJE_MPC As Double

    ''' <summary>
    ''' The current price times the period's closing quantity, computed at the end of Refill_REST.
    ''' </summary>
    Public var_Stanje_UKUPNO_VPC As Double
    Public var_Stanje_UKUPNO_MPC As Double
    Public var_Stanje_UKUPNO_POV_NAK As Double

    ''' <summary>
    ''' Labels written into Dokument_Type. Refill_REST switches on the numeric Dokument_Type_ID
    ''' instead, so changing a label does not change any sum.
    ''' </summary>
    Public strMAIN_PRIMKA As String = "PRIMKA"
    Public strMAIN_IZDATNICA As String = "IZDATNICA"
    Public strMAIN_INVENTURA As String = "INVENTURA"
    Public strMAIN_POCETNO_STANJE As String = "POČETNO STANJE"
    Public strMAIN_IZLAZNI_RACUN As String = "IZLAZNI RAČUN"
    Public strMAIN_ZPC As String = "ZPC"

    '###################################################################
    'TEMP VARIABLES

    'Inventura
    Dim v_tmp_NewRow As DataRow
    ''' <summary>
    ''' v_tmp_i and v_tmp_cntr are class fields shared by every counted loop in the class, so a loop
    ''' must finish before another method's loop begins. None of the shown methods call each other
    ''' from inside a loop.
    ''' </summary>
    Dim v_tmp_i As Integer
    Dim v_tmp_cntr As Integer
    Dim v_tmp_cur_Datum As Date

    ''' <summary>
    ''' Sign-split values used by INVENTURE and ZPC rows. A positive amount becomes an inflow, and
    ''' anything else becomes an outflow of its absolute value.
    ''' </summary>
    Dim v_tmp_kol_razlika As Double = 0
    Dim v_tmp_kol_zaduzenje As Double = 0
    Dim v_tmp_kol_razduzenje As Double = 0

    Dim v_tmp_zaduzenje_MPC As Double = 0
    Dim v_tmp_razduzenje_MPC As Double = 0

    'LOOP
    Dim v_tmp_cur_Zaduzenje_MPC As Double = 0
    ''' <summary>
    ''' Carry-over values between iterations: cur holds the row being processed and old holds the
    ''' preceding row. The Saldo pairs are reset at the start of Recalculate_DView_FULL and not
    ''' again before Recalculate_RESULT.
    ''' </summary>
    Dim v_tmp_cur_Razduzenje_MPC As Double = 0
    Dim v_tmp_old_Saldo_MPC As Double = 0
    Dim v_tmp_cur_Saldo_MPC As Double = 0

    Dim v_tmp_old_Saldo_KOLICINA As Double = 0
    Dim v_tmp_cur_Saldo_KOLICINA As Double = 0

    Dim v_tmp_cur_MPC As Double = 0
    Dim v_tmp_old_MPC As Double = 0

    Dim v_tmp_cur_Kolicina_ULAZ As Double = 0
    Dim v_tmp_cur_Kolicina_IZLAZ As Double = 0

    'Racuni
    Dim v_tmp_Iznos As Double
    ''' <summary>
    ''' Per-row values for Action_Get_RACUNI, converted with mod_convert_data_DB_To_APP_Get_DOUBLE
    ''' before the arithmetic.
    ''' </summary>
    Dim v_tmp_cur_Kolicina As Double
    Dim v_tmp_cur_Cijena_Bez_Popusta As Double
    Dim v_tmp_cur_Cijena As Double
    Dim v_tmp_cur_Total_Bez_Popusta As Double
    Dim v_tmp_cur_Total As Double
    Dim v_tmp_cur_PDV As Double
    Dim v_tmp_cur_PovNak As Double

    '###################################################################

    'MAIN SUBs
    Public Sub New(ByVal in_DateStart As Date, ByVal in_DateEnd As Date, ByVal ResultDSet As DataSet)

        ' The steps run in a fixed order: article and opening state first, document rows next,
        ' then the sort, running balances, period table and derived figures. Each later step reads
        ' what an earlier one left in the tables and fields.
        res_Date_Start = in_DateStart
        res_Date_End = in_DateEnd

        ' The DataSet must hold at least seven tables in this order, because the Tables indexer
        ' throws when an index is missing.
        res_DTable_Raw_ARTIKAL = ResultDSet.Tables(0)
        res_DTable_Raw_POCETNO_STANJE = ResultDSet.Tables(1)
        res_DTable_Raw_RACUNI = ResultDSet.Tables(2)
        res_DTable_Raw_PRIMKE = ResultDSet.Tables(3)
        res_DTable_Raw_IZDATNICE = ResultDSet.Tables(4)
        res_DTable_Raw_INVENTURE = ResultDSet.Tables(5)
        res_DTable_Raw_ZPC = ResultDSet.Tables(6)

        ' Both result tables come from the same call, and the methods below fill them by column
        ' name.
        tbl_DTable_Result_FULL = mod_datatables_get.mod_datatables_empty_Get_KARTICA_ARTIKLA()
        tbl_DTable_Result_PERIOD = mod_datatables_get.mod_datatables_empty_Get_KARTICA_ARTIKLA()

        ' FILL FULL DTABLE / 
        Action_GetArticleFromDatatable()
        ' Adds one opening row even when table 1 is empty, so the FULL table is never empty.
        Action_Get_POCETNO_STANJE()
        Action_Get_RACUNI()
        Action_Get_PRIMKE()
        Action_Get_IZDATNICE()
        Action_Get_INVENTURE()
        Action_Get_ZPC()

        'CREATE DVIEW / FILL FROM DVIEW SORTED
        tbl_DView_Result_FULL = tbl_DTable_Result_FULL.DefaultView
        ' With these keys, documents sharing a timestamp are ordered by type ID: opening 0, PRIMKA
        ' 1, RACUN 2, IZDATNICA 3, INVENTURA 4, ZPC 5. The opening row's null Dokument_Datum sorts
        ' ahead of every dated row.
        tbl_DView_Result_FULL.Sort = "Dokument_Datum, Dokument_Type_ID"

        ' RECALCULATE -- FULL DVIEW
        Recalculate_DView_FULL()

        ' PREPARE PERIOD DTABLE
        Recalculate_RESULT()
        ' Runs before Refill_REST, because that method multiplies res_Artikal_VPC and
        ' res_Artikal_MPC by the closing quantity.
        Refill_ARTIKAL_AKTUALNA_CIJENA()
        Refill_REST()
        ' Reads only the raw PRIMKE table, the period bounds and the var_PocStanje_ fields, so its
        ' place after the period steps does not change its result.
        Refill_ARTIKAL_NABAVNE_CIJENE()

    End Sub

    ''' <summary>
    ''' Copies the first row of table 0 into a new article object and ignores any further rows.
    ''' Later steps use pdv_postotak, povratna_naknada and cijena_mpc_1 from it.
    ''' </summary>
    Public Sub Action_GetArticleFromDatatable()
        res_Artikal_Obj = New cls_osn_artikal
        If Not res_DTable_Raw_ARTIKAL.Rows.Count = 0 Then
            ' Each column goes through the mod_convert_data_DB_To_APP_Get_* helper that matches
            ' the property type.
            res_Artikal_Obj.id = mod_convert_data_DB_To_APP_Get_INTEGER(res_DTable_Raw_ARTIKAL.Rows(0)("ar_id_pk"))
            res_Artikal_Obj.sifra = mod_convert_data_DB_To_APP_Get_TEXT(res_DTable_Raw_ARTIKAL.Rows(0)("ar_sifra"))
            res_Artikal_Obj.barcode = mod_convert_data_DB_To_APP_Get_TEXT(res_DTable_Raw_ARTIKAL.Rows(0)("ar_barcode"))
            res_Artikal_Obj.naziv = mod_convert_data_DB_To_APP_Get_TEXT(res_DTable_Raw_ARTIKAL.Rows(0)("ar_naziv"))
            res_Artikal_Obj.jmj = mod_convert_data_DB_To_APP_Get_TEXT(res_DTable_Raw_ARTIKAL.Rows(0)("ar_jmj"))

            res_Artikal_Obj.pdv_id = mod_convert_data_DB_To_APP_Get_INTEGER(res_DTable_Raw_ARTIKAL.Rows(0)("ar_pdv_fk"))
            res_Artikal_Obj.pdv_naziv = mod_convert_data_DB_To_APP_Get_TEXT(res_DTable_Raw_ARTIKAL.Rows(0)("gpdv_name"))
            res_Artikal_Obj.pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_ARTIKAL.Rows(0)("gpdv_postotak"))

            res_Artikal_Obj.cijena_vpc = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_ARTIKAL.Rows(0)("ar_cijena_vpc"))
            res_Artikal_Obj.cijena_mpc_1 = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_ARTIKAL.Rows(0)("ar_cijena_mpc_1"))
            res_Artikal_Obj.cijena_mpc_2 = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_ARTIKAL.Rows(0)("ar_cijena_mpc_2"))
            res_Artikal_Obj.cijena_mpc_3 = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_ARTIKAL.Rows(0)("ar_cijena_mpc_3"))

            res_Artikal_Obj.grupa_id = mod_convert_data_DB_To_APP_Get_INTEGER(res_DTable_Raw_ARTIKAL.Rows(0)("ar_grupa_fk"))
            res_Artikal_Obj.grupa_naziv = mod_convert_data_DB_To_APP_Get_TEXT(res_DTable_Raw_ARTIKAL.Rows(0)("ga_name"))

            res_Artikal_Obj.povratna_naknada = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_ARTIKAL.Rows(0)("ar_povratna_naknada"))

            res_Artikal_Obj.opis = mod_convert_data_DB_To_APP_Get_TEXT(res_DTable_Raw_ARTIKAL.Rows(0)("ar_description"))
            res_Artikal_Obj.active = mod_convert_data_DB_To_APP_Get_BOOLEAN(res_DTable_Raw_ARTIKAL.Rows(0)("ar_is_active"))
        End If
    End Sub

    ''' <summary>
    ''' Loads the first row of table 1 into the var_PocStanje_ fields, zeroing them when there is no
    ''' row, and then appends the opening row to the FULL table.
    ''' </summary>
    Public Sub Action_Get_POCETNO_STANJE()
        If Not res_DTable_Raw_POCETNO_STANJE.Rows.Count = 0 Then
            var_PocStanje_CIJENA_NABAVA_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_POCETNO_STANJE.Rows(0)("ps_vpc_nabavna"))
            var_PocStanje_CIJENA_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_POCETNO_STANJE.Rows(0)("ps_vpc"))
            var_PocStanje_CIJENA_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_POCETNO_STANJE.Rows(0)("ps_mpc"))

            var_PocStanje_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_POCETNO_STANJE.Rows(0)("ps_kolicina"))
            var_PocStanje_ZADUZENJE_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_POCETNO_STANJE.Rows(0)("ps_zaduzenje_vpc"))
            var_PocStanje_ZADUZENJE_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_POCETNO_STANJE.Rows(0)("ps_zaduzenje_pdv"))
            var_PocStanje_ZADUZENJE_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_POCETNO_STANJE.Rows(0)("ps_zaduzenje_mpc"))
            var_PocStanje_ZADUZENJE_POV_NAK = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_POCETNO_STANJE.Rows(0)("ps_uk_pov_naknada"))
        Else
            var_PocStanje_CIJENA_NABAVA_VPC = 0
            var_PocStanje_CIJENA_VPC = 0
            var_PocStanje_CIJENA_MPC = 0

            var_PocStanje_KOLICINA = 0
            var_PocStanje_ZADUZENJE_VPC = 0
            var_PocStanje_ZADUZENJE_PDV = 0
            var_PocStanje_ZADUZENJE_MPC = 0
            var_PocStanje_ZADUZENJE_POV_NAK = 0
        End If

        v_tmp_NewRow = tbl_DTable_Result_FULL.NewRow

        ' This row has no date, number or RedBr. Its null date sorts it first, and
        ' Recalculate_DView_FULL skips index 0 when numbering and summing.
        v_tmp_NewRow.Item("RedBr") = DBNull.Value
        v_tmp_NewRow.Item("Dokument_ID") = DBNull.Value
        v_tmp_NewRow.Item("Dokument_Broj_Sys") = DBNull.Value
        v_tmp_NewRow.Item("Dokument_Broj") = DBNull.Value
        v_tmp_NewRow.Item("Dokument_Datum") = DBNull.Value
        v_tmp_NewRow.Item("Dokument_Type_ID") = 0
        v_tmp_NewRow.Item("Dokument_Type") = strMAIN_POCETNO_STANJE

        v_tmp_NewRow.Item("Kolicina_Ulaz") = var_PocStanje_KOLICINA
        v_tmp_NewRow.Item("Kolicina_Izlaz") = 0
        ' Recalculate_DView_FULL overwrites Kolicina_Stanje and Saldo. Because this row starts the
        ' running sum, they come out equal to the opening quantity and value anyway.
        v_tmp_NewRow.Item("Kolicina_Stanje") = var_PocStanje_KOLICINA

        ' A zero opening MPC is stored as null, so the row shows no price rather than 0.
        If var_PocStanje_CIJENA_MPC = 0 Then
            v_tmp_NewRow.Item("Cijena_MPC") = DBNull.Value
        Else
            v_tmp_NewRow.Item("Cijena_MPC") = var_PocStanje_CIJENA_MPC
        End If

        v_tmp_NewRow.Item("Zaduzenje_MPC") = var_PocStanje_ZADUZENJE_MPC
        v_tmp_NewRow.Item("Raduzenje_MPC") = 0

        v_tmp_NewRow.Item("Saldo") = var_PocStanje_ZADUZENJE_MPC

        tbl_DTable_Result_FULL.Rows.Add(v_tmp_NewRow)

    End Sub

    ''' <summary>
    ''' Adds one outflow row per row of table 2. The difference between rs_iznos and
    ''' rs_iznos_bez_popusta goes into Zaduzenje_MPC, while rs_iznos is the outflow.
    ''' </summary>
    Public Sub Action_Get_RACUNI()
        v_tmp_cntr = res_DTable_Raw_RACUNI.Rows.Count

        For v_tmp_i = 0 To v_tmp_cntr - 1
            v_tmp_cur_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_kolicina"))
            v_tmp_cur_Cijena_Bez_Popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_cijena_bez_popusta"))
            v_tmp_cur_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_cijena"))
            v_tmp_cur_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_pdv"))
            v_tmp_cur_PovNak = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_tot_pov_naknada"))
            v_tmp_cur_Total_Bez_Popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_iznos_bez_popusta"))
            v_tmp_cur_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_iznos"))

            ' v_tmp_NewRow is a shared field, created with NewRow on each pass and added to the
            ' table before the next pass starts.
            v_tmp_NewRow = tbl_DTable_Result_FULL.NewRow

            v_tmp_NewRow.Item("RedBr") = DBNull.Value
            v_tmp_NewRow.Item("Dokument_ID") = res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rz_id_pk")
            v_tmp_NewRow.Item("Dokument_Broj_Sys") = res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rz_broj_full")
            v_tmp_NewRow.Item("Dokument_Broj") = res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rz_broj_full")
            ' rz_vrijeme places the row in the date sort.
            v_tmp_NewRow.Item("Dokument_Datum") = res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rz_vrijeme")
            v_tmp_NewRow.Item("Dokument_Type_ID") = 2
            v_tmp_NewRow.Item("Dokument_Type") = strMAIN_IZLAZNI_RACUN

            v_tmp_NewRow.Item("Kolicina_Ulaz") = 0
            v_tmp_NewRow.Item("Kolicina_Izlaz") = res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_kolicina")
            v_tmp_NewRow.Item("Kolicina_Stanje") = DBNull.Value

            ' The shown price is rs_cijena_bez_popusta. The rs_iznos difference affects the
            ' balance only through Zaduzenje_MPC.
            v_tmp_NewRow.Item("Cijena_MPC") = res_DTable_Raw_RACUNI.Rows(v_tmp_i)("rs_cijena_bez_popusta")

            ' Example: rs_iznos 90 and rs_iznos_bez_popusta 100 give Zaduzenje_MPC -10 and
            ' Raduzenje_MPC 90, so the running Saldo falls by 100.
            v_tmp_NewRow.Item("Zaduzenje_MPC") = Math.Round(v_tmp_cur_Total - v_tmp_cur_Total_Bez_Popusta, 2)
            v_tmp_NewRow.Item("Raduzenje_MPC") = v_tmp_cur_Total


            v_tmp_NewRow.Item("Saldo") = DBNull.Value

            v_tmp_NewRow.Item("ADD_doc_kol") = v_tmp_cur_Kolicina
            ' Example: a total of 90, rs_pdv 18 and rs_tot_pov_naknada 0.5 give 90 - 18 - 0.5 =
            ' 71.5.
            v_tmp_NewRow.Item("ADD_doc_VPC") = Math.Round(v_tmp_cur_Total - v_tmp_cur_PDV - v_tmp_cur_PovNak, 2)
            v_tmp_NewRow.Item("ADD_doc_PDV") = v_tmp_cur_PDV
            v_tmp_NewRow.Item("ADD_doc_MPC") = v_tmp_cur_Total
            v_tmp_NewRow.Item("ADD_doc_POV_NAK") = v_tmp_cur_PovNak

            tbl_DTable_Result_FULL.Rows.Add(v_tmp_NewRow)
        Next
    End Sub

    ''' <summary>
    ''' Adds one inflow row per row of table 3. Source values are assigned as they come, without
    ''' conversion, so a DBNull in a source column passes into the result column unchanged.
    ''' </summary>
    Public Sub Action_Get_PRIMKE()
        v_tmp_cntr = res_DTable_Raw_PRIMKE.Rows.Count

        For v_tmp_i = 0 To v_tmp_cntr - 1
            v_tmp_NewRow = tbl_DTable_Result_FULL.NewRow

            v_tmp_NewRow.Item("RedBr") = DBNull.Value
            v_tmp_NewRow.Item("Dokument_ID") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("pr_id_pk")
            v_tmp_NewRow.Item("Dokument_Broj_Sys") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("pr_sys_broj")
            v_tmp_NewRow.Item("Dokument_Broj") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("pr_broj")
            ' pr_datum_knjizenja places the row in the sort. Refill_ARTIKAL_NABAVNE_CIJENE reads
            ' the same column for its date test.
            v_tmp_NewRow.Item("Dokument_Datum") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("pr_datum_knjizenja")
            v_tmp_NewRow.Item("Dokument_Type_ID") = 1
            v_tmp_NewRow.Item("Dokument_Type") = strMAIN_PRIMKA

            v_tmp_NewRow.Item("Kolicina_Ulaz") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("ps_ar_kolicina")
            v_tmp_NewRow.Item("Kolicina_Izlaz") = 0
            v_tmp_NewRow.Item("Kolicina_Stanje") = DBNull.Value

            v_tmp_NewRow.Item("Cijena_MPC") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("ps_calc_mpc")

            v_tmp_NewRow.Item("Zaduzenje_MPC") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("ps_zaduzenje_mpc")
            v_tmp_NewRow.Item("Raduzenje_MPC") = 0

            v_tmp_NewRow.Item("Saldo") = DBNull.Value


            v_tmp_NewRow.Item("ADD_doc_kol") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("ps_ar_kolicina")
            v_tmp_NewRow.Item("ADD_doc_VPC") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("ps_zaduzenje_vpc")
            v_tmp_NewRow.Item("ADD_doc_PDV") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("ps_zaduzenje_pdv")
            v_tmp_NewRow.Item("ADD_doc_MPC") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("ps_zaduzenje_mpc")
            v_tmp_NewRow.Item("ADD_doc_POV_NAK") = res_DTable_Raw_PRIMKE.Rows(v_tmp_i)("ps_tot_pov_naknada")

            tbl_DTable_Result_FULL.Rows.Add(v_tmp_NewRow)
        Next
    End Sub

    ''' <summary>
    ''' Adds one outflow row per row of table 4. The ADD_doc_* columns keep the row's osnovica, PDV,
    ''' total and pov_naknada amounts for Refill_REST.
    ''' </summary>
    Public Sub Action_Get_IZDATNICE()
        v_tmp_cntr = res_DTable_Raw_IZDATNICE.Rows.Count

        For v_tmp_i = 0 To v_tmp_cntr - 1
            v_tmp_NewRow = tbl_DTable_Result_FULL.NewRow

            v_tmp_NewRow.Item("RedBr") = DBNull.Value
            v_tmp_NewRow.Item("Dokument_ID") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("iz_id_pk")
            v_tmp_NewRow.Item("Dokument_Broj_Sys") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("iz_broj")
            v_tmp_NewRow.Item("Dokument_Broj") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("iz_broj")
            v_tmp_NewRow.Item("Dokument_Datum") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("iz_datum")
            v_tmp_NewRow.Item("Dokument_Type_ID") = 3
            v_tmp_NewRow.Item("Dokument_Type") = strMAIN_IZDATNICA

            v_tmp_NewRow.Item("Kolicina_Ulaz") = 0
            v_tmp_NewRow.Item("Kolicina_Izlaz") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("is_kolicina")
            v_tmp_NewRow.Item("Kolicina_Stanje") = DBNull.Value
            v_tmp_NewRow.Item("Cijena_MPC") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("is_mpc")

            v_tmp_NewRow.Item("Zaduzenje_MPC") = 0
            ' Zaduzenje_MPC stays 0, so an IZDATNICA only lowers the running Saldo, by
            ' is_tot_ukupno.
            v_tmp_NewRow.Item("Raduzenje_MPC") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("is_tot_ukupno")

            v_tmp_NewRow.Item("Saldo") = DBNull.Value


            v_tmp_NewRow.Item("ADD_doc_kol") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("is_kolicina")
            v_tmp_NewRow.Item("ADD_doc_VPC") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("is_tot_osnovica")
            v_tmp_NewRow.Item("ADD_doc_PDV") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("is_tot_pdv")
            v_tmp_NewRow.Item("ADD_doc_MPC") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("is_tot_ukupno")
            v_tmp_NewRow.Item("ADD_doc_POV_NAK") = res_DTable_Raw_IZDATNICE.Rows(v_tmp_i)("is_tot_pov_naknada")

            tbl_DTable_Result_FULL.Rows.Add(v_tmp_NewRow)
        Next
    End Sub

    ''' <summary>
    ''' Adds one row per row of table 5. The signed quantity difference and the signed value are
    ''' split into inflow and outflow columns, so the running sums in Recalculate_DView_FULL need no
    ''' sign handling.
    ''' </summary>
    Public Sub Action_Get_INVENTURE()
        v_tmp_cntr = res_DTable_Raw_INVENTURE.Rows.Count

        For v_tmp_i = 0 To v_tmp_cntr - 1
            v_tmp_kol_razlika = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("is_kol_razlika"))
            v_tmp_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("is_tot_ukupno"))

            ' Example: is_kol_razlika -3 gives Kolicina_Ulaz 0 and Kolicina_Izlaz 3. A difference
            ' of exactly 0 takes the Else branch and yields 0 in both columns.
            If (v_tmp_kol_razlika > 0) Then
                v_tmp_kol_zaduzenje = v_tmp_kol_razlika
                v_tmp_kol_razduzenje = 0
            Else
                v_tmp_kol_zaduzenje = 0
                v_tmp_kol_razduzenje = Math.Round(v_tmp_kol_razlika * -1, 2)
            End If

            ' The value is split by the same rule but independently of the quantity, so the two
            ' columns follow their own source signs.
            If v_tmp_Iznos > 0 Then
                v_tmp_zaduzenje_MPC = v_tmp_Iznos
                v_tmp_razduzenje_MPC = 0
            Else
                v_tmp_zaduzenje_MPC = 0
                v_tmp_razduzenje_MPC = Math.Round(v_tmp_Iznos * -1, 2)
            End If

            v_tmp_NewRow = tbl_DTable_Result_FULL.NewRow

            v_tmp_NewRow.Item("RedBr") = DBNull.Value
            v_tmp_NewRow.Item("Dokument_ID") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("iz_id_pk")
            v_tmp_NewRow.Item("Dokument_Broj_Sys") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("iz_broj")
            v_tmp_NewRow.Item("Dokument_Broj") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("iz_broj")
            v_tmp_NewRow.Item("Dokument_Datum") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("iz_datetime")
            v_tmp_NewRow.Item("Dokument_Type_ID") = 4
            v_tmp_NewRow.Item("Dokument_Type") = strMAIN_INVENTURA

            v_tmp_NewRow.Item("Kolicina_Ulaz") = v_tmp_kol_zaduzenje
            v_tmp_NewRow.Item("Kolicina_Izlaz") = v_tmp_kol_razduzenje
            v_tmp_NewRow.Item("Kolicina_Stanje") = DBNull.Value
            v_tmp_NewRow.Item("Cijena_MPC") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("is_mpc")

            v_tmp_NewRow.Item("Zaduzenje_MPC") = v_tmp_zaduzenje_MPC
            v_tmp_NewRow.Item("Raduzenje_MPC") = v_tmp_razduzenje_MPC

            v_tmp_NewRow.Item("Saldo") = DBNull.Value

            ' ADD_doc_kol keeps the signed difference rather than the split columns, so
            ' Refill_REST nets positive and negative differences against each other.
            v_tmp_NewRow.Item("ADD_doc_kol") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("is_kol_razlika")
            v_tmp_NewRow.Item("ADD_doc_VPC") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("is_zat_osnovica")
            v_tmp_NewRow.Item("ADD_doc_PDV") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("is_zat_pdv")
            v_tmp_NewRow.Item("ADD_doc_MPC") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("is_zat_ukupno")
            v_tmp_NewRow.Item("ADD_doc_POV_NAK") = res_DTable_Raw_INVENTURE.Rows(v_tmp_i)("is_zat_pov_naknada")

            tbl_DTable_Result_FULL.Rows.Add(v_tmp_NewRow)
        Next
    End Sub

    ''' <summary>
    ''' Adds one row per row of table 6 that moves only value. Both quantity columns are 0, and the
    ''' signed pcs_ar_zaduzenje_mpc is split like the INVENTURE value.
    ''' </summary>
    Public Sub Action_Get_ZPC()
        v_tmp_cntr = res_DTable_Raw_ZPC.Rows.Count

        For v_tmp_i = 0 To v_tmp_cntr - 1
            v_tmp_cur_Zaduzenje_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcs_ar_zaduzenje_mpc"))

            ' Example: pcs_ar_zaduzenje_mpc -15 yields Raduzenje_MPC 15, so the Saldo falls by 15
            ' while Kolicina_Stanje does not change.
            If v_tmp_cur_Zaduzenje_MPC > 0 Then
                v_tmp_zaduzenje_MPC = v_tmp_cur_Zaduzenje_MPC
                v_tmp_razduzenje_MPC = 0
            Else
                v_tmp_zaduzenje_MPC = 0
                v_tmp_razduzenje_MPC = Math.Round(v_tmp_cur_Zaduzenje_MPC * -1, 2)
            End If

            v_tmp_NewRow = tbl_DTable_Result_FULL.NewRow

            v_tmp_NewRow.Item("RedBr") = DBNull.Value
            v_tmp_NewRow.Item("Dokument_ID") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcz_id_pk")
            v_tmp_NewRow.Item("Dokument_Broj_Sys") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcz_broj")
            v_tmp_NewRow.Item("Dokument_Broj") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcz_broj")
            v_tmp_NewRow.Item("Dokument_Datum") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcz_nadnevak")
            v_tmp_NewRow.Item("Dokument_Type_ID") = 5
            v_tmp_NewRow.Item("Dokument_Type") = strMAIN_ZPC

            v_tmp_NewRow.Item("Kolicina_Ulaz") = 0
            v_tmp_NewRow.Item("Kolicina_Izlaz") = 0
            v_tmp_NewRow.Item("Kolicina_Stanje") = DBNull.Value
            ' The row's price is pcs_ar_new_price_mpc. When a ZPC row is the latest period
            ' document, this is the price that Refill_ARTIKAL_AKTUALNA_CIJENA and the
            ' Get_Neuskladeno functions read.
            v_tmp_NewRow.Item("Cijena_MPC") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcs_ar_new_price_mpc")

            v_tmp_NewRow.Item("Zaduzenje_MPC") = v_tmp_zaduzenje_MPC
            v_tmp_NewRow.Item("Raduzenje_MPC") = v_tmp_razduzenje_MPC

            v_tmp_NewRow.Item("Saldo") = DBNull.Value

            v_tmp_NewRow.Item("ADD_doc_kol") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcs_ar_kolicina_skladiste")
            v_tmp_NewRow.Item("ADD_doc_VPC") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcs_ar_zaduzenje_vpc")
            v_tmp_NewRow.Item("ADD_doc_PDV") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcs_ar_zaduzenje_pdv")
            v_tmp_NewRow.Item("ADD_doc_MPC") = res_DTable_Raw_ZPC.Rows(v_tmp_i)("pcs_ar_zaduzenje_mpc")
            ' No pov_naknada amount is recorded here, and Refill_REST does not sum type 5 rows.
            v_tmp_NewRow.Item("ADD_doc_POV_NAK") = DBNull.Value

            tbl_DTable_Result_FULL.Rows.Add(v_tmp_NewRow)
        Next
    End Sub

    ''' <summary>
    ''' Walks the sorted FULL view once. It writes each row's running quantity and value, numbers
    ''' the rows and sums the movements into the var_full_ fields.
    ''' </summary>
    Public Sub Recalculate_DView_FULL()

        '#######################################################################
        'tmp_REALCULATE
        v_tmp_old_Saldo_KOLICINA = 0
        v_tmp_cur_Saldo_KOLICINA = 0
        v_tmp_old_Saldo_MPC = 0
        v_tmp_cur_Saldo_MPC = 0
        '#######################################################################
        'FULL RESULT
        var_full_KOLICINA_ULAZ = 0
        var_full_KOLICINA_IZLAZ = 0
        var_full_KOLICINA_STANJE = 0

        var_full_FIN_ZADUZENJE = 0
        var_full_FIN_RAZDUZENJE = 0
        var_full_FIN_SALDO = 0

        ' The count includes the opening row, so it is at least 1.
        v_tmp_cntr = tbl_DView_Result_FULL.Count

        For v_tmp_i = 0 To v_tmp_cntr - 1
            ' Example: an opening quantity of 10, then a PRIMKA of 5 and a RACUN of 3, give
            ' Kolicina_Stanje values of 10, 15 and 12.
            v_tmp_cur_Zaduzenje_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Zaduzenje_MPC"))
            v_tmp_cur_Razduzenje_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Raduzenje_MPC"))
            v_tmp_cur_Datum = mod_convert_data_DB_To_APP_Get_DATE(tbl_DView_Result_FULL.Item(v_tmp_i)("Dokument_Datum"))

            v_tmp_cur_Kolicina_ULAZ = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Ulaz"))
            v_tmp_cur_Kolicina_IZLAZ = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Izlaz"))

            v_tmp_cur_Saldo_KOLICINA = v_tmp_old_Saldo_KOLICINA + v_tmp_cur_Kolicina_ULAZ - v_tmp_cur_Kolicina_IZLAZ
            v_tmp_cur_Saldo_MPC = v_tmp_old_Saldo_MPC + v_tmp_cur_Zaduzenje_MPC - v_tmp_cur_Razduzenje_MPC

            ' Writing through the DataRowView keeps the row order intact, because neither
            ' Kolicina_Stanje nor Saldo is a sort key.
            tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Stanje") = v_tmp_cur_Saldo_KOLICINA
            tbl_DView_Result_FULL.Item(v_tmp_i)("Saldo") = v_tmp_cur_Saldo_MPC

            v_tmp_old_Saldo_MPC = v_tmp_cur_Saldo_MPC
            v_tmp_old_Saldo_KOLICINA = v_tmp_cur_Saldo_KOLICINA

            '#######################################################################

            If Not v_tmp_i = 0 Then
                tbl_DView_Result_FULL.Item(v_tmp_i)("RedBr") = v_tmp_i

                var_full_KOLICINA_ULAZ = var_full_KOLICINA_ULAZ + v_tmp_cur_Kolicina_ULAZ
                var_full_KOLICINA_IZLAZ = var_full_KOLICINA_IZLAZ + v_tmp_cur_Kolicina_IZLAZ

                var_full_FIN_ZADUZENJE = var_full_FIN_ZADUZENJE + v_tmp_cur_Zaduzenje_MPC
                var_full_FIN_RAZDUZENJE = var_full_FIN_RAZDUZENJE + v_tmp_cur_Razduzenje_MPC
            End If

        Next

        ' The last carry-over values are the closing balance over every document, with no date
        ' cut.
        var_full_KOLICINA_STANJE = v_tmp_old_Saldo_KOLICINA
        var_full_FIN_SALDO = v_tmp_old_Saldo_MPC

    End Sub

    ''' <summary>
    ''' Second pass over the sorted FULL view. It copies the rows dated after res_Date_Start into
    ''' the PERIOD table and inserts one opening row before the first of them.
    ''' </summary>
    Public Sub Recalculate_RESULT()
        'GRID

        Dim var_period_start_FOUND As Boolean = False

        Dim v_tmp_RedBr_period As Integer = 0

        v_tmp_cntr = tbl_DView_Result_FULL.Count

        For v_tmp_i = 0 To v_tmp_cntr - 1
            'datum, zaduzenje MPC razduzenje MPC, datum, saldo / IMA SI STARI SALDO_KOLICINAPUT.
            '1. USPOREDI TRENUTNI I PERIOD -- DOKUMENT DATUM
            '2. AKO I PERIODU, PRVI PUT ADD POCETNO STANJE
            'uzmi cijene
            v_tmp_cur_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Cijena_MPC"))
            ' Saldo and Kolicina_Stanje are read back from what Recalculate_DView_FULL wrote, so
            ' this method must run after it.
            v_tmp_cur_Saldo_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Saldo"))
            v_tmp_cur_Datum = mod_convert_data_DB_To_APP_Get_DATE(tbl_DView_Result_FULL.Item(v_tmp_i)("Dokument_Datum"))

            v_tmp_cur_Saldo_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Stanje"))

            ' Only the start bound is tested, and the comparison is strict. A document dated
            ' exactly at res_Date_Start stays in the carried balance, and every later row joins
            ' the period.
            If v_tmp_cur_Datum > res_Date_Start Then
                ' Runs once, on the first qualifying row. The opening values come from the old_
                ' carry-overs, which hold the balance after the preceding row.
                If Not var_period_start_FOUND Then
                    var_period_start_FOUND = True

                    v_tmp_NewRow = tbl_DTable_Result_PERIOD.NewRow

                    v_tmp_NewRow.Item("RedBr") = DBNull.Value
                    v_tmp_NewRow.Item("Dokument_ID") = DBNull.Value
                    v_tmp_NewRow.Item("Dokument_Broj_Sys") = DBNull.Value
                    v_tmp_NewRow.Item("Dokument_Broj") = DBNull.Value
                    ' Dated five minutes before the first period document so the date sort puts it
                    ' first. For example, a first document at 10:00 gives an opening row at 09:55.
                    v_tmp_NewRow.Item("Dokument_Datum") = mod_convert_data_APP_To_DB_Get_DATE(v_tmp_cur_Datum.AddMinutes(-5))
                    v_tmp_NewRow.Item("Dokument_Type_ID") = 0
                    v_tmp_NewRow.Item("Dokument_Type") = strMAIN_POCETNO_STANJE

                    v_tmp_NewRow.Item("Kolicina_Ulaz") = DBNull.Value
                    v_tmp_NewRow.Item("Kolicina_Izlaz") = DBNull.Value
                    v_tmp_NewRow.Item("Kolicina_Stanje") = v_tmp_old_Saldo_KOLICINA

                    ' The preceding row's price becomes the opening price, or null when that price
                    ' is 0.
                    If v_tmp_old_MPC = 0 Then
                        v_tmp_NewRow.Item("Cijena_MPC") = DBNull.Value
                    Else
                        v_tmp_NewRow.Item("Cijena_MPC") = v_tmp_old_MPC
                    End If

                    v_tmp_NewRow.Item("Zaduzenje_MPC") = DBNull.Value
                    v_tmp_NewRow.Item("Raduzenje_MPC") = DBNull.Value

                    v_tmp_NewRow.Item("Saldo") = v_tmp_old_Saldo_MPC
                    '#####################################################################################
                    v_tmp_NewRow.Item("ADD_doc_kol") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_kol")
                    v_tmp_NewRow.Item("ADD_doc_VPC") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_VPC")
                    v_tmp_NewRow.Item("ADD_doc_PDV") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_PDV")
                    v_tmp_NewRow.Item("ADD_doc_MPC") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_MPC")
                    v_tmp_NewRow.Item("ADD_doc_POV_NAK") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_POV_NAK")
                    '#####################################################################################
                    tbl_DTable_Result_PERIOD.Rows.Add(v_tmp_NewRow)

                    var_period_Start_KOLICINA = v_tmp_old_Saldo_KOLICINA
                    var_period_Start_SALDO = v_tmp_old_Saldo_MPC

                End If

                '###############################################################################################################################
                'PROCESS PERIOD DOCS / SUM
                v_tmp_RedBr_period = v_tmp_RedBr_period + 1
                v_tmp_NewRow = tbl_DTable_Result_PERIOD.NewRow

                v_tmp_NewRow.Item("RedBr") = v_tmp_RedBr_period
                v_tmp_NewRow.Item("Dokument_ID") = tbl_DView_Result_FULL.Item(v_tmp_i)("Dokument_ID")
                v_tmp_NewRow.Item("Dokument_Broj_Sys") = tbl_DView_Result_FULL.Item(v_tmp_i)("Dokument_Broj_Sys")
                v_tmp_NewRow.Item("Dokument_Broj") = tbl_DView_Result_FULL.Item(v_tmp_i)("Dokument_Broj")
                v_tmp_NewRow.Item("Dokument_Datum") = tbl_DView_Result_FULL.Item(v_tmp_i)("Dokument_Datum")
                v_tmp_NewRow.Item("Dokument_Type_ID") = tbl_DView_Result_FULL.Item(v_tmp_i)("Dokument_Type_ID")
                v_tmp_NewRow.Item("Dokument_Type") = tbl_DView_Result_FULL.Item(v_tmp_i)("Dokument_Type")

                v_tmp_NewRow.Item("Kolicina_Ulaz") = tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Ulaz")
                v_tmp_NewRow.Item("Kolicina_Izlaz") = tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Izlaz")
                v_tmp_NewRow.Item("Kolicina_Stanje") = tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Stanje")

                v_tmp_NewRow.Item("Cijena_MPC") = tbl_DView_Result_FULL.Item(v_tmp_i)("Cijena_MPC")

                v_tmp_NewRow.Item("Zaduzenje_MPC") = tbl_DView_Result_FULL.Item(v_tmp_i)("Zaduzenje_MPC")
                v_tmp_NewRow.Item("Raduzenje_MPC") = tbl_DView_Result_FULL.Item(v_tmp_i)("Raduzenje_MPC")

                v_tmp_NewRow.Item("Saldo") = tbl_DView_Result_FULL.Item(v_tmp_i)("Saldo")

                v_tmp_NewRow.Item("ADD_doc_kol") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_kol")
                v_tmp_NewRow.Item("ADD_doc_VPC") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_VPC")
                v_tmp_NewRow.Item("ADD_doc_PDV") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_PDV")
                v_tmp_NewRow.Item("ADD_doc_MPC") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_MPC")
                v_tmp_NewRow.Item("ADD_doc_POV_NAK") = tbl_DView_Result_FULL.Item(v_tmp_i)("ADD_doc_POV_NAK")

                '#####################################################################################
                tbl_DTable_Result_PERIOD.Rows.Add(v_tmp_NewRow)

                ' The period movement sums include every copied row, with no exclusion by index.
                var_period_KOLICINA_ULAZ = var_period_KOLICINA_ULAZ + mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Ulaz"))
                var_period_KOLICINA_IZLAZ = var_period_KOLICINA_IZLAZ + mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Kolicina_Izlaz"))

                var_period_FIN_ZADUZENJE = var_period_FIN_ZADUZENJE + mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Zaduzenje_MPC"))
                var_period_FIN_RAZDUZENJE = var_period_FIN_RAZDUZENJE + mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_FULL.Item(v_tmp_i)("Raduzenje_MPC"))

            End If

            ' Carry-overs advance on every row, whether or not it is in the period, so the opening
            ' row reflects the balance just before the first period document.
            v_tmp_old_Saldo_KOLICINA = v_tmp_cur_Saldo_KOLICINA
            v_tmp_old_Saldo_MPC = v_tmp_cur_Saldo_MPC

            v_tmp_old_MPC = v_tmp_cur_MPC

        Next

        ' Reached when no row is dated after res_Date_Start. A lone opening row then carries the
        ' final balance and the last price.
        If Not var_period_start_FOUND Then
            var_period_start_FOUND = True

            v_tmp_NewRow = tbl_DTable_Result_PERIOD.NewRow

            v_tmp_NewRow.Item("RedBr") = DBNull.Value
            v_tmp_NewRow.Item("Dokument_ID") = DBNull.Value
            v_tmp_NewRow.Item("Dokument_Broj_Sys") = DBNull.Value
            v_tmp_NewRow.Item("Dokument_Broj") = DBNull.Value
            ' Uses the last row's date unchanged, since there is no later period row to precede.
            v_tmp_NewRow.Item("Dokument_Datum") = mod_convert_data_APP_To_DB_Get_DATE(v_tmp_cur_Datum)
            v_tmp_NewRow.Item("Dokument_Type_ID") = 0
            v_tmp_NewRow.Item("Dokument_Type") = strMAIN_POCETNO_STANJE

            v_tmp_NewRow.Item("Kolicina_Ulaz") = DBNull.Value
            v_tmp_NewRow.Item("Kolicina_Izlaz") = DBNull.Value
            v_tmp_NewRow.Item("Kolicina_Stanje") = v_tmp_old_Saldo_KOLICINA

            If v_tmp_old_MPC = 0 Then
                v_tmp_NewRow.Item("Cijena_MPC") = DBNull.Value
            Else
                v_tmp_NewRow.Item("Cijena_MPC") = v_tmp_old_MPC
            End If

            v_tmp_NewRow.Item("Zaduzenje_MPC") = DBNull.Value
            v_tmp_NewRow.Item("Raduzenje_MPC") = DBNull.Value

            v_tmp_NewRow.Item("Saldo") = v_tmp_old_Saldo_MPC
            tbl_DTable_Result_PERIOD.Rows.Add(v_tmp_NewRow)

            var_period_Start_KOLICINA = v_tmp_old_Saldo_KOLICINA
            var_period_Start_SALDO = v_tmp_old_Saldo_MPC
        End If

        ' The closing figures are the last row's running balance, the same values stored in
        ' var_full_KOLICINA_STANJE and var_full_FIN_SALDO.
        var_period_KOLICINA_STANJE = v_tmp_old_Saldo_KOLICINA
        var_period_FIN_SALDO = v_tmp_old_Saldo_MPC

        ' Uses the same sort keys as the FULL view so that the last item is the latest document.
        ' Refill_ARTIKAL_AKTUALNA_CIJENA and the Get_Neuskladeno functions read that item.
        tbl_DView_Result_PERIOD = tbl_DTable_Result_PERIOD.DefaultView
        tbl_DView_Result_PERIOD.Sort = "Dokument_Datum, Dokument_Type_ID"

    End Sub

    ''' <summary>
    ''' Zeroes the per-type counters, sums the ADD_doc_* columns of the period view by
    ''' Dokument_Type_ID, rounds each sum, and derives the totals and stock values from them.
    ''' </summary>
    Public Sub Refill_REST()
        var_period_count_Primke_KOLICINA = 0
        var_period_count_Primke_VPC = 0
        var_period_count_Primke_PDV = 0
        var_period_count_Primke_MPC = 0
        var_period_count_Primke_POV_NAK = 0

        var_period_count_Izdatnice_KOLICINA = 0
        var_period_count_Izdatnice_VPC = 0
        var_period_count_Izdatnice_PDV = 0
        var_period_count_Izdatnice_MPC = 0
        var_period_count_Izdatnice_POV_NAK = 0

        var_period_count_Inventure_KOLICINA = 0
        var_period_count_Inventure_VPC = 0
        var_period_count_Inventure_PDV = 0
        var_period_count_Inventure_MPC = 0
        var_period_count_Inventure_POV_NAK = 0

        var_period_count_Racuni_KOLICINA = 0
        var_period_count_Racuni_VPC = 0
        var_period_count_Racuni_PDV = 0
        var_period_count_Racuni_MPC = 0
        var_period_count_Racuni_POV_NAK = 0

        Dim v_tmp_str_DOC_Type_ID As Integer

        ' Iterates the sorted period view, which includes the opening row.
        For Each x_dRow As DataRowView In tbl_DView_Result_PERIOD
            v_tmp_str_DOC_Type_ID = mod_convert_data_DB_To_APP_Get_INTEGER(x_dRow.Item("Dokument_Type_ID"))

            ' Types 0 and 5 match empty cases, so opening and ZPC rows are counted nowhere. Any
            ' other ID matches no case and has no effect.
            Select Case v_tmp_str_DOC_Type_ID

                Case 0 ' " POCETNO_STANJE "
                Case 1 'strMAIN_PRIMKA

                    var_period_count_Primke_KOLICINA = var_period_count_Primke_KOLICINA + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_kol"))
                    var_period_count_Primke_VPC = var_period_count_Primke_VPC + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_VPC"))
                    var_period_count_Primke_PDV = var_period_count_Primke_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_PDV"))
                    var_period_count_Primke_MPC = var_period_count_Primke_MPC + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_MPC"))
                    var_period_count_Primke_POV_NAK = var_period_count_Primke_POV_NAK + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_POV_NAK"))
                Case 2 'strMAIN_IZLAZNI_RACUN

                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    var_period_count_Racuni_KOLICINA = var_period_count_Racuni_KOLICINA + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_kol"))
                    var_period_count_Racuni_VPC = var_period_count_Racuni_VPC + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_VPC"))
                    var_period_count_Racuni_PDV = var_period_count_Racuni_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_PDV"))
                    var_period_count_Racuni_MPC = var_period_count_Racuni_MPC + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_MPC"))
                    var_period_count_Racuni_POV_NAK = var_period_count_Racuni_POV_NAK + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_POV_NAK"))
                Case 3 'strMAIN_IZDATNICA

                    var_period_count_Izdatnice_KOLICINA = var_period_count_Izdatnice_KOLICINA + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_kol"))
                    var_period_count_Izdatnice_VPC = var_period_count_Izdatnice_VPC + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_VPC"))
                    var_period_count_Izdatnice_PDV = var_period_count_Izdatnice_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_PDV"))
                    var_period_count_Izdatnice_MPC = var_period_count_Izdatnice_MPC + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_MPC"))
                    var_period_count_Izdatnice_POV_NAK = var_period_count_Izdatnice_POV_NAK + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_POV_NAK"))
                Case 4 'strMAIN_INVENTURA

                    var_period_count_Inventure_KOLICINA = var_period_count_Inventure_KOLICINA + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_kol"))
                    var_period_count_Inventure_VPC = var_period_count_Inventure_VPC + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_VPC"))
                    var_period_count_Inventure_PDV = var_period_count_Inventure_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_PDV"))
                    var_period_count_Inventure_MPC = var_period_count_Inventure_MPC + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_MPC"))
                    var_period_count_Inventure_POV_NAK = var_period_count_Inventure_POV_NAK + mod_convert_data_DB_To_APP_Get_DOUBLE(x_dRow.Item("ADD_doc_POV_NAK"))
                Case 5 'strMAIN_ZPC

            End Select
        Next

        ' Rounding happens after the loop, so the sums accumulate at full precision and are
        ' rounded once.
        var_period_count_Primke_KOLICINA = Math.Round(var_period_count_Primke_KOLICINA, 2)
        var_period_count_Primke_VPC = Math.Round(var_period_count_Primke_VPC, 2)
        var_period_count_Primke_PDV = Math.Round(var_period_count_Primke_PDV, 2)
        var_period_count_Primke_MPC = Math.Round(var_period_count_Primke_MPC, 2)
        var_period_count_Primke_POV_NAK = Math.Round(var_period_count_Primke_POV_NAK, 2)

        var_period_count_Izdatnice_KOLICINA = Math.Round(var_period_count_Izdatnice_KOLICINA, 2)
        var_period_count_Izdatnice_VPC = Math.Round(var_period_count_Izdatnice_VPC, 2)
        var_period_count_Izdatnice_PDV = Math.Round(var_period_count_Izdatnice_PDV, 2)
        var_period_count_Izdatnice_MPC = Math.Round(var_period_count_Izdatnice_MPC, 2)
        var_period_count_Izdatnice_POV_NAK = Math.Round(var_period_count_Izdatnice_POV_NAK, 2)

        var_period_count_Inventure_KOLICINA = Math.Round(var_period_count_Inventure_KOLICINA, 2)
        var_period_count_Inventure_VPC = Math.Round(var_period_count_Inventure_VPC, 2)
        var_period_count_Inventure_PDV = Math.Round(var_period_count_Inventure_PDV, 2)
        var_period_count_Inventure_MPC = Math.Round(var_period_count_Inventure_MPC, 2)
        var_period_count_Inventure_POV_NAK = Math.Round(var_period_count_Inventure_POV_NAK, 2)

        var_period_count_Racuni_KOLICINA = Math.Round(var_period_count_Racuni_KOLICINA, 2)
        var_period_count_Racuni_VPC = Math.Round(var_period_count_Racuni_VPC, 2)
        var_period_count_Racuni_PDV = Math.Round(var_period_count_Racuni_PDV, 2)
        var_period_count_Racuni_MPC = Math.Round(var_period_count_Racuni_MPC, 2)
        var_period_count_Racuni_POV_NAK = Math.Round(var_period_count_Racuni_POV_NAK, 2)

        ' Example: IZDATNICE 100, RACUNI 250 and INVENTURE 20 give 100 + 250 - 20 = 330.
        var_period_count_Ukupno_RAZDUZENJE_VPC = var_period_count_Izdatnice_VPC + var_period_count_Racuni_VPC - var_period_count_Inventure_VPC
        var_period_count_Ukupno_RAZDUZENJE_MPC = var_period_count_Izdatnice_MPC + var_period_count_Racuni_MPC - var_period_count_Inventure_MPC

        ' Example: res_Artikal_VPC 9.6 and a closing quantity of 20 give 192. This relies on
        ' Refill_ARTIKAL_AKTUALNA_CIJENA having run first.
        var_Stanje_UKUPNO_VPC = res_Artikal_VPC * var_period_KOLICINA_STANJE
        var_Stanje_UKUPNO_MPC = res_Artikal_MPC * var_period_KOLICINA_STANJE
        var_Stanje_UKUPNO_POV_NAK = res_Artikal_Obj.povratna_naknada * var_period_KOLICINA_STANJE
    End Sub

    ''' <summary>
    ''' Takes the latest period row's Cijena_MPC as the current MPC and derives VPC from it. It
    ''' falls back to cijena_mpc_1 only when the period view is empty.
    ''' </summary>
    Public Sub Refill_ARTIKAL_AKTUALNA_CIJENA()
        'MPC
        If tbl_DView_Result_PERIOD.Count = 0 Then
            res_Artikal_MPC = res_Artikal_Obj.cijena_mpc_1
        Else
            ' Example for the VPC formula that follows: MPC 12.5, povratna_naknada 0.5 and
            ' pdv_postotak 25 give (12.5 - 0.5) × 100 / 125 = 9.6.
            res_Artikal_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_PERIOD.Item(tbl_DView_Result_PERIOD.Count - 1)("Cijena_MPC"))
        End If

        'IZRACUNAJ VPC , POMOCU NADZADNJEG MPC
        res_Artikal_VPC = ((res_Artikal_MPC - res_Artikal_Obj.povratna_naknada) * 100) / (100 + res_Artikal_Obj.pdv_postotak)

    End Sub

    ''' <summary>
    ''' Averages the NABAVNA VPC over the opening state and every PRIMKE row regardless of date. It
    ''' also takes the last PRIMKE row's VPC price as the latest one.
    ''' </summary>
    Public Sub Refill_ARTIKAL_NABAVNE_CIJENE()
        'DO DATE PO PRIMKAMA
        Dim sum_full_kolicina As Double = 0
        Dim sum_full_vpc_nabavna As Double

        Dim sum_full_osnovica As Double = 0
        Dim sum_full_ukupno As Double = 0

        Dim sum_period_kolicina As Double = 0
        Dim sum_period_vpc_nabavna As Double = 0

        Dim sum_period_osnovica As Double = 0
        Dim sum_period_ukupno As Double = 0

        Dim v_tmp_cur_is_in_PERIOD As Boolean

        Dim v_tmp_cur_vpc_totOSN As Double

        For Each row As DataRow In res_DTable_Raw_PRIMKE.Rows

            v_tmp_cur_Datum = mod_convert_data_DB_To_APP_Get_DATE(row.Item("pr_datum_knjizenja"))

            ' These totals include every PRIMKE row, with no date test.
            sum_full_osnovica = sum_full_osnovica + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ps_tot_osnovica"))
            sum_full_ukupno = sum_full_ukupno + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ps_tot_ukupno"))
            sum_full_kolicina = sum_full_kolicina + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ps_ar_kolicina"))

            v_tmp_cur_is_in_PERIOD = mod_public_IsCurrentTimeBetween(v_tmp_cur_Datum, res_Date_Start, res_Date_End)

            If v_tmp_cur_is_in_PERIOD Then
                sum_period_osnovica = sum_period_osnovica + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ps_tot_osnovica"))
                sum_period_ukupno = sum_period_ukupno + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ps_tot_ukupno"))
                sum_period_kolicina = sum_period_kolicina + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ps_ar_kolicina"))
            End If

        Next


        ' Opening stock is valued at its NABAVNA price, so 10 units at 2.00 give 20, and that
        ' amount joins the ps_tot_osnovica sum.
        v_tmp_cur_vpc_totOSN = var_PocStanje_CIJENA_NABAVA_VPC * var_PocStanje_KOLICINA

        sum_full_kolicina = Math.Round(var_PocStanje_KOLICINA + sum_full_kolicina, 2)
        sum_full_vpc_nabavna = Math.Round(v_tmp_cur_vpc_totOSN + sum_full_osnovica, 2)


        'LAST NABAVNA VPC
        var_Zadnja_Nabavna_VPC = var_PocStanje_CIJENA_NABAVA_VPC
        If Not res_DTable_Raw_PRIMKE.Rows.Count = 0 Then
            ' Uses the last row in the raw table's order, as the source supplied it, since nothing
            ' sorts it here. With no PRIMKE rows, the opening NABAVNA price remains.
            var_Zadnja_Nabavna_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(res_DTable_Raw_PRIMKE.Rows(res_DTable_Raw_PRIMKE.Rows.Count - 1)("ps_ar_cijena_vpc"))
        End If

        ' Example: 20 units with a combined value of 50 give 50 / 20 = 2.50. A zero total quantity
        ' skips the division and leaves the field unchanged.
        If Not sum_full_kolicina = 0 Then
            var_Prosjecna_Nabavna_VPC = Math.Round(sum_full_vpc_nabavna / sum_full_kolicina, 2)
        End If

        ' A zero average, whether computed as zero or never set, falls back to the last NABAVNA
        ' VPC.
        If var_Prosjecna_Nabavna_VPC = 0 Then
            var_Prosjecna_Nabavna_VPC = var_Zadnja_Nabavna_VPC
        End If

    End Sub

    ''' <summary>
    ''' The master cijena_mpc_1 applied to the closing quantity, minus the running Saldo. For
    ''' example, 12.5 × 20 = 250 minus a Saldo of 245 gives 5.
    ''' </summary>
    Public Function Get_Neuskladeno_RAZLIKA_SALDO() As Double
        Dim v_tmp_result = Math.Round((res_Artikal_Obj.cijena_mpc_1 * var_period_KOLICINA_STANJE) - var_period_FIN_SALDO, 2)

        Get_Neuskladeno_RAZLIKA_SALDO = v_tmp_result
    End Function

    ''' <summary>
    ''' Compares the latest period row with itself: its Saldo minus its price times its
    ''' Kolicina_Stanje, for example 245 - 12 × 20 = 5. Returns 0 when the period view is empty.
    ''' </summary>
    Public Function Get_Neuskladeno_ZADNJA_STAVKA() As Double
        Dim tmp_CurVPC_mat As Double
        Dim tmp_Cur_KOLICINA_STANJE As Double
        Dim tmp_Cur_WithOUT_Date As Double
        Dim v_tmp_result As Double

        v_tmp_result = 0

        If Not tbl_DView_Result_PERIOD.Count = 0 Then
            tmp_CurVPC_mat = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_PERIOD.Item(tbl_DView_Result_PERIOD.Count - 1)("Cijena_MPC"))
            tmp_Cur_KOLICINA_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_PERIOD.Item(tbl_DView_Result_PERIOD.Count - 1)("Kolicina_Stanje"))
            tmp_Cur_WithOUT_Date = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_PERIOD.Item(tbl_DView_Result_PERIOD.Count - 1)("Saldo"))


            v_tmp_result = Math.Round(tmp_Cur_WithOUT_Date - (tmp_CurVPC_mat * tmp_Cur_KOLICINA_STANJE), 2)
        End If

        Get_Neuskladeno_ZADNJA_STAVKA = v_tmp_result
    End Function

    ''' <summary>
    ''' The master cijena_mpc_1 minus the latest period row's Cijena_MPC, for example 12.5 - 12 =
    ''' 0.5. Returns 0 when the period view is empty.
    ''' </summary>
    Public Function Get_Neuskladeno_CIJENA() As Double
        Dim v_tmp_CUR_MPC As Double

        Dim v_tmp_result As Double

        v_tmp_result = 0

        If Not tbl_DView_Result_PERIOD.Count = 0 Then
            v_tmp_CUR_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(tbl_DView_Result_PERIOD.Item(tbl_DView_Result_PERIOD.Count - 1)("Cijena_MPC"))

            v_tmp_result = Math.Round(res_Artikal_Obj.cijena_mpc_1 - v_tmp_CUR_MPC, 2)
        End If

        Get_Neuskladeno_CIJENA = v_tmp_result

    End Function

End Class
