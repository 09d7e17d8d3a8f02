Option Explicit On

''' <summary>
''' Holds demo data for the ordering screens in module-level state: six public lookup tables, a few
''' public tuning values and one private Random. mod_demoData_INIT_ALL_TEST_DATATABLES fills the
''' lookup tables. mod_demoData_Get_DTable_NARUDZBE then draws waiters, tables and articles from
''' them and passes each item to mod_demoData_Add_DataRow_To_Narudzbe_DataTable, which looks up tax
''' and issue-place rows by id. The module assigns a Double to a String variable and Strings to
''' Double columns, and that compiles only while Option Strict is off for this file.
''' </summary>
Public Module mod_DEMO_DATA


#Region "NARUDZBE"

    ''' <summary>
    ''' These tables stay Nothing until mod_demoData_INIT_ALL_TEST_DATATABLES runs. The random
    ''' pickers and the BY_ID lookups read them directly and throw NullReferenceException if called
    ''' earlier.
    ''' </summary>
    Public Pub_DTable_Demo_KONOBARI As DataTable
    ''' <summary>
    ''' After a build this holds 159 rows, so the article picker draws an index from 0 to 158. The
    ''' rows are neither sorted nor keyed, and the order generator reaches them only through the
    ''' random picker. Any code that replaces this table must keep the columns the item builder
    ''' indexes by name, or indexing a missing column throws ArgumentException.
    ''' </summary>
    Public Pub_DTable_Demo_ARTIKLI As DataTable
    ''' <summary>
    ''' After a build this holds 100 rows: 57 with layout data and 43 more added by a loop. The
    ''' table picker draws an index from 0 to 99, so every table number has the same chance of being
    ''' chosen for an order. A replacement table must keep st_id_pk, st_name and st_description,
    ''' because the item builder reads all three.
    ''' </summary>
    Public Pub_DTable_Demo_STOLOVI As DataTable
    ''' <summary>
    ''' Three VAT rows with ids 101 to 103. The VAT lookup scans them in row order and returns the
    ''' first whose gpdv_id_pk matches. The rows are never sorted or indexed, so lookup time grows
    ''' with the row count.
    ''' </summary>
    Public Pub_DTable_Demo_GRUPE_PDV As DataTable
    ''' <summary>
    ''' Two PNP rows with ids 110 and 111. The item builder enters its PNP branch for any converted
    ''' article PNP id other than -1, and only then consults this table.
    ''' </summary>
    Public Pub_DTable_Demo_GRUPE_PNP As DataTable
    ''' <summary>
    ''' Every article routes to id 303 in this table, so the generated orders only ever carry that
    ''' issue place's label.
    ''' </summary>
    Public Pub_DTable_Demo_MJESTO_IZDAVANJA As DataTable

    ''' <summary>
    ''' Zero or a negative value generates no orders.
    ''' </summary>
    Public var_Demo_BROJ_NARUDZBI As Integer = 30 ' Dodatni broj narudzbi 
    ''' <summary>
    ''' Chance in percent that an item gets a ready time. It is compared against Next(0, 100), which
    ''' yields 0 to 99, so 0 means never and 100 or more means always.
    ''' </summary>
    Public var_Demo_POSTOTAK_POPUNJENOSTI As Integer = 50
    ''' <summary>
    ''' OD and DO are passed straight to Random.Next, whose upper bound is exclusive, so the
    ''' defaults give 1 to 14 items per order. DO must not be less than OD, or Next throws
    ''' ArgumentOutOfRangeException. Equal values give exactly OD items every time.
    ''' </summary>
    Public var_Demo_BROJ_STAVKI_OD As Integer = 1
    ''' <summary>
    ''' Both bounds are read on every call of mod_demoData_Get_Integer_Random_BROJ_STAVKI, so a
    ''' change takes effect from the next order drawn. With OD 3 and DO 6, Next(3, 6) gives 3, 4 or
    ''' 5 items, never 6. With a negative OD, Next can return a negative count, and the inner loop
    ''' of the order generator then adds no items for that order.
    ''' </summary>
    Public var_Demo_BROJ_STAVKI_DO As Integer = 15
    ''' <summary>
    ''' One shared generator serves the whole module. Random instances created in quick succession
    ''' on .NET Framework take their seed from the clock and can repeat the same sequence. Random is
    ''' not thread-safe, so all generation must stay on one thread.
    ''' </summary>
    Private My_Random As New Random()


    ''' <summary>
    ''' Schema of one open order item joined with its article, tax groups, issue place, order
    ''' header, waiter, table and order numbers. Column names must match those written in
    ''' mod_demoData_Add_DataRow_To_Narudzbe_DataTable exactly: a DataRow indexer given a missing
    ''' column name throws ArgumentException.
    ''' </summary>
    Public Function mod_demoData_Get_DTable_Empty_RACUN_OTVORENI_STAVKE_FOR_NARUDZBE() As DataTable
        ' Each call creates a new, unnamed table with no rows, no primary key and no constraints.
        ' A caller can fill or discard it without affecting any other table in this module, and
        ' two calls never share a table.
        Dim mItem As New DataTable
        With mItem

            ' Type.GetType with a name string resolves the type at run time. A misspelled name
            ' returns Nothing instead of failing to compile, so every column here depends on the
            ' exact System type names being spelled correctly.
            .Columns.Add("wkss_id_pk", System.Type.GetType("System.Int32"))
            .Columns.Add("wkss_wks_id_fk", System.Type.GetType("System.Int32"))
            .Columns.Add("wkss_artikal_id_fk", System.Type.GetType("System.Int32"))
            .Columns.Add("wkss_pdv_id_fk", System.Type.GetType("System.Int32"))
            .Columns.Add("wkss_pnp_id_fk", System.Type.GetType("System.Int32"))
            ' Quantity is a Double column, although the generator only supplies whole numbers from
            ' 1 to 11. The item builder multiplies it straight into the gross amount.
            .Columns.Add("wkss_kolicina", System.Type.GetType("System.Double"))
            ' The discount is stored as a whole percentage, 0 or 10 from the generator, not as a
            ' fraction between 0 and 1. Every formula in the item builder divides by 100 minus
            ' this value.
            .Columns.Add("wkss_popust", System.Type.GetType("System.Double"))
            .Columns.Add("wkss_cijena_bez_popusta", System.Type.GetType("System.Double"))
            .Columns.Add("wkss_cijena", System.Type.GetType("System.Double"))
            ' wkss_pdv and wkss_pnp hold money amounts taken out of the gross line amount. The
            ' percentage rates they come from are stored separately in gpdv_postotak and
            ' gpnp_postotak further down the schema.
            .Columns.Add("wkss_pdv", System.Type.GetType("System.Double"))
            .Columns.Add("wkss_pnp", System.Type.GetType("System.Double"))
            .Columns.Add("wkss_iznos_bez_popusta", System.Type.GetType("System.Double"))
            .Columns.Add("wkss_iznos", System.Type.GetType("System.Double"))
            ' The generator fills this column from a per-order counter, so every item of one order
            ' shares the same value, while wkss_id_pk differs for each item.
            .Columns.Add("wkss_nar_ns_id_pk", System.Type.GetType("System.Int32"))
            ' A Boolean column. The generator writes True to it on every row it creates, so no
            ' generated item ever holds False here.
            .Columns.Add("wkss_nar_naruceno", System.Type.GetType("System.Boolean"))
            .Columns.Add("wkss_nar_status", System.Type.GetType("System.String"))
            .Columns.Add("wkss_nar_napomena", System.Type.GetType("System.String"))
            ' The generator fills only the issue time and possibly the ready time. Acceptance and
            ' delivery times are always DBNull.
            .Columns.Add("wkss_nar_vrijeme_izdavanja", System.Type.GetType("System.DateTime"))
            .Columns.Add("wkss_nar_vrijeme_prihvacanja", System.Type.GetType("System.DateTime"))
            .Columns.Add("wkss_nar_vrijeme_spremnosti", System.Type.GetType("System.DateTime"))
            .Columns.Add("wkss_nar_vrijeme_dostave", System.Type.GetType("System.DateTime"))
            .Columns.Add("wkss_nar_slijed_priority", System.Type.GetType("System.Int32"))
            .Columns.Add("wkss_nar_slijed_name", System.Type.GetType("System.String"))
            .Columns.Add("wkss_nar_slijed_oznaka", System.Type.GetType("System.String"))
            ' The columns from here on duplicate related-table data so a screen can show an item
            ' from this single row.
            .Columns.Add("ar_sifra", System.Type.GetType("System.Int32"))
            .Columns.Add("ar_barcode", System.Type.GetType("System.String"))
            .Columns.Add("ar_naziv", System.Type.GetType("System.String"))
            .Columns.Add("ar_jmj", System.Type.GetType("System.String"))
            .Columns.Add("ar_cijena", System.Type.GetType("System.Double"))
            .Columns.Add("ar_cijena_popust", System.Type.GetType("System.Double"))
            .Columns.Add("ar_cijena_popust_2", System.Type.GetType("System.Double"))
            .Columns.Add("ar_cijena_popust_3", System.Type.GetType("System.Double"))
            .Columns.Add("ar_mjesto_izdavanja_fk", System.Type.GetType("System.Int32"))
            .Columns.Add("gpdv_postotak", System.Type.GetType("System.Double"))
            .Columns.Add("gpdv_name", System.Type.GetType("System.String"))
            .Columns.Add("gpnp_postotak", System.Type.GetType("System.Double"))
            .Columns.Add("gpnp_name", System.Type.GetType("System.String"))
            .Columns.Add("mi_oznaka", System.Type.GetType("System.String"))
            ' In every generated row wks_id_pk ends up equal to wkss_wks_id_fk, so either column
            ' can group the items that belong to one order.
            .Columns.Add("wks_id_pk", System.Type.GetType("System.Int32"))
            .Columns.Add("wks_konobar_id_fk", System.Type.GetType("System.Int32"))
            .Columns.Add("wks_stol_id_fk", System.Type.GetType("System.Int32"))
            .Columns.Add("wks_vrijeme", System.Type.GetType("System.DateTime"))
            .Columns.Add("wks_napomena", System.Type.GetType("System.String"))
            .Columns.Add("wks_is_used", System.Type.GetType("System.Boolean"))
            .Columns.Add("kn_name", System.Type.GetType("System.String"))
            .Columns.Add("st_name", System.Type.GetType("System.String"))
            .Columns.Add("st_description", System.Type.GetType("System.String"))
            ' Both order numbers are Int32. Their values come from counters that are local to the
            ' generator, so two tables built by separate calls carry the same numbers for
            ' different, randomly drawn orders.
            .Columns.Add("nz_broj_dnevni", System.Type.GetType("System.Int32"))
            .Columns.Add("nz_broj_full", System.Type.GetType("System.Int32"))

        End With
        ' The caller receives a table with 49 columns and no rows. Columns added here are all
        ' nullable, so any column the builder leaves unset reads as DBNull.
        Return mItem

    End Function

    ''' <summary>
    ''' Builds the flattened table of open order items from the lookup tables.
    ''' mod_demoData_INIT_ALL_TEST_DATATABLES must have run first, or the random pickers hit Nothing
    ''' tables and throw NullReferenceException. With the defaults the result holds between 30 and
    ''' 420 rows (30 orders of 1 to 14 items). With var_Demo_BROJ_NARUDZBI at 0 or less, the result
    ''' is an empty table that still has the full schema.
    ''' </summary>
    Public Function mod_demoData_Get_DTable_NARUDZBE() As DataTable
        ' Starting from the schema builder means a run with zero orders still returns all 49
        ' columns. Every row added later must use exactly those column names, because the item
        ' builder assigns values by name.
        Dim mItem As DataTable = mod_demoData_Get_DTable_Empty_RACUN_OTVORENI_STAVKE_FOR_NARUDZBE()

        ' These three locals hold references to rows of the public lookup tables, not copies. The
        ' item builder only reads them, so the lookup tables are not changed by generation.
        Dim Konobar_Row As DataRow
        Dim Stol_Row As DataRow
        Dim Artikal_Row As DataRow
        Dim Is_Used As Boolean
        Dim Vrijeme_Izdavanja As DateTime
        ' Declared outside the item loop but assigned for every item before use, so no ready time
        ' from a previous item can carry over into the next one.
        Dim Vrijeme_Spremnosti As DateTime

        ' Counters are local and restart from these fixed values on every call. Repeated calls
        ' therefore produce the same id series, while the waiters, tables, articles and times are
        ' drawn anew.
        Dim db_wks_id_pk As Integer = 1535
        Dim db_nz_broj_dnevni As Integer = 40
        Dim db_nz_broj_full As Integer = 1535
        Dim db_wkss_nar_ns_id_pk As Integer = 433
        ' Holds the item count for the current order. It is drawn after the four per-order
        ' counters move, so the count never affects the numbering of the order itself.
        Dim Broj_stavki As Integer
        ' Unlike the four per-order counters, this one rises once per item and never resets
        ' between orders. If the first order has 3 items they get 878, 879 and 880, and the next
        ' order starts at 881. The last id written equals 877 plus the total number of items
        ' generated.
        Dim db_wkss_id_pk As Integer = 877

        ' Waiter, table, the is_used flag and the issue time are drawn once per order and shared
        ' by all its items. Only the article, quantity, discount, note and ready time are drawn
        ' per item.
        For row_narudzbe As Integer = 0 To var_Demo_BROJ_NARUDZBI - 1
            ' Each picker reads its public table directly, so this is the first line that fails
            ' with NullReferenceException if the lookup tables were never built. No row has been
            ' added to the result table at that point.
            Konobar_Row = mod_demoData_Get_DataRow_Random_KONOBAR()
            Stol_Row = mod_demoData_Get_DataRow_Random_STOL()
            Is_Used = mod_demoData_Get_Boolean_Random_IS_USED()
            ' Each order reads Now afresh through this call, so across a long run the window of 40
            ' to 79 minutes before Now moves with the clock, and later orders can have later issue
            ' times than earlier ones.
            Vrijeme_Izdavanja = mod_demoData_Get_Boolean_Random_VRIJEME_IZDAVANJA()
            'Automatizmi pri kreiranju narudžbe
            db_wks_id_pk = db_wks_id_pk + 1
            ' The four counters are incremented before their first use. With the default 30
            ' orders, the daily number runs from 41 to 70, the full number and the wks counter
            ' from 1536 to 1565, and the ns counter from 434 to 463.
            db_nz_broj_dnevni = db_nz_broj_dnevni + 1
            db_nz_broj_full = db_nz_broj_full + 1
            db_wkss_nar_ns_id_pk = db_wkss_nar_ns_id_pk + 1
            ' Random broj stavki
            Broj_stavki = mod_demoData_Get_Integer_Random_BROJ_STAVKI()
            ' Runs Broj_stavki times, and the loop index itself is never read. All per-item ids
            ' come from db_wkss_id_pk, which is incremented on the next line.
            For row_BACK_UP As Integer = 0 To Broj_stavki - 1
                db_wkss_id_pk = db_wkss_id_pk + 1
                ' Articles are drawn with replacement from all 159 rows, each with the same
                ' chance, regardless of which articles the order already holds.
                Artikal_Row = mod_demoData_Get_DataRow_Random_ARTIKAL()
                ' The ready time is derived from the order's issue time, not from Now, so every
                ' item of one order is measured from the same moment.
                Vrijeme_Spremnosti = mod_demoData_Get_Boolean_Random_VRIJEME_SPREMNOSTI(Vrijeme_Izdavanja)

                ' in_wkss_wks_id_fk receives the ns counter (434 upward) and in_wkss_nar_ns_id_pk
                ' receives the wks counter (1536 upward). The callee writes in_wkss_wks_id_fk into
                ' both wkss_wks_id_fk and wks_id_pk, so those two columns always hold the same
                ' value.
                mod_demoData_Add_DataRow_To_Narudzbe_DataTable(in_DTable:=mItem, _
                                                                in_Row_Konobar:=Konobar_Row, _
                                                                in_Row_Stol:=Stol_Row, _
                                                                in_Artikal_Row:=Artikal_Row, _
                                                                in_wkss_wks_id_fk:=db_wkss_nar_ns_id_pk, _
                                                                in_wkss_id_pk:=db_wkss_id_pk, _
                                                                in_wks_is_used:=Is_Used, _
                                                                in_wkss_kolicina:=mod_demoData_Get_Double_Random_KOLICINA(), _
                                                                in_wkss_popust:=mod_demoData_Get_Double_Random_POPUST(), _
                                                                in_wkss_nar_napomena:=mod_demoData_Get_String_Random_NAPOMENA(), _
                                                                in_wkss_nar_vrijeme_izdavanja:=Vrijeme_Izdavanja, _
                                                                in_wkss_nar_vrijeme_spremnosti:=Vrijeme_Spremnosti, _
                                                                in_wkss_nar_ns_id_pk:=db_wks_id_pk, _
                                                                in_nz_broj_full:=db_nz_broj_full, _
                                                                in_nz_broj_dnevni:=db_nz_broj_dnevni)
            Next

        Next

        ' The returned table is a new object on each call, and the module keeps no reference to
        ' it, so the caller owns it.
        Return mItem
    End Function

    ''' <summary>
    ''' Builds one flattened item row, copying waiter, table, article, tax and issue-place data into
    ''' it so screens need no joins. An id of -1 for the VAT group, the PNP group or the issue place
    ''' skips that lookup. Any other id must exist in its lookup table: the lookup then returns
    ''' Nothing, and indexing that row throws NullReferenceException.
    ''' </summary>
    Private Sub mod_demoData_Add_DataRow_To_Narudzbe_DataTable(ByRef in_DTable As DataTable, _
                                                               in_Row_Konobar As DataRow, _
                                                               in_Row_Stol As DataRow, _
                                                               in_Artikal_Row As DataRow, _
                                                               in_wkss_wks_id_fk As Integer, _
                                                               in_wkss_id_pk As Integer, _
                                                               in_wks_is_used As Boolean, _
                                                               in_wkss_kolicina As Double, _
                                                               in_wkss_popust As Double, _
                                                               in_wkss_nar_napomena As String, _
                                                               in_wkss_nar_vrijeme_izdavanja As Date, _
                                                               in_wkss_nar_vrijeme_spremnosti As Date, _
                                                               in_wkss_nar_ns_id_pk As Integer, _
                                                               in_nz_broj_full As Integer, _
                                                               in_nz_broj_dnevni As Integer)

        ' Konobar
        Dim db_wks_konobar_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row_Konobar("kn_id_pk"))
        ' The waiter's name is copied into each item row, so screens can show it without a second
        ' lookup into the waiter table.
        Dim db_kn_name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_Row_Konobar("kn_name"))
        ' Stol
        Dim db_wks_stol_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row_Stol("st_id_pk"))
        Dim db_st_name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_Row_Stol("st_name"))
        Dim db_st_description As String = mod_convert_data_DB_To_APP_Get_TEXT(in_Row_Stol("st_description"))
        'Artikal
        Dim db_wkss_artikal_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_Row("ar_id_pk"))
        ' ar_sifra is fixed per article, with values from 150 to 358 in the shipped data, and is
        ' copied unchanged into the item row.
        Dim db_ar_sifra As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_Row("ar_sifra"))
        ' The barcode is the random 12-digit string drawn when the article table was last built,
        ' so the same article shows a different barcode after every rebuild of the lookup tables.
        Dim db_ar_barcode As String = mod_convert_data_DB_To_APP_Get_TEXT(in_Artikal_Row("ar_barcode"))
        Dim db_ar_naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(in_Artikal_Row("ar_naziv"))
        Dim db_ar_jmj As String = mod_convert_data_DB_To_APP_Get_TEXT(in_Artikal_Row("ar_jmj"))
        ' db_ar_cijena is declared String while the converter returns a Double. With Option Strict
        ' off, VB converts it to text here and back to Double wherever it meets arithmetic, a
        ' comparison or a Double column below.
        Dim db_ar_cijena As String = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Artikal_Row("ar_cijena"))
        ' The VAT branch below runs for any id other than -1. With the shipped article rows it
        ' always runs and always finds a matching VAT group.
        Dim db_wkss_pdv_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_Row("ar_pdv_fk"))
        ' Every shipped article row leaves ar_pnp_fk as DBNull, so the value here is whatever the
        ' integer converter makes of DBNull. The PNP branch runs unless that value comes out as
        ' -1.
        Dim db_wkss_pnp_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_Row("ar_pnp_fk"))
        ' The article table's final loop sets this to 303 for every article, so every item
        ' resolves to the same issue place.
        Dim db_wkss_nar_ns_mi_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_Row("ar_mjesto_izdavanja_fk"))
        '+++++POVRATNE VRIJEDNOSTI+++++'
        Dim db_wkss_cijena_bez_popusta As String

        ' ar_cijena is treated as the price after discount, and the pre-discount price is grossed
        ' up from it rather than the discount being subtracted. A price of 30 at 10% gives 100 ×
        ' 30 / 90 = 33.33. The discount must stay below 100: at 100 the divisor is 0, and Double
        ' division then yields Infinity instead of throwing.
        If db_ar_cijena <> 0 Then
            ' With the generator's usual discount of 0 the divisor is 100, so the pre-discount
            ' price equals the price: a price of 30 at 0% gives 100 × 30 / 100 = 30.
            db_wkss_cijena_bez_popusta = CStr(Math.Round(100.0 * db_ar_cijena / (100.0 - in_wkss_popust), 2))
        Else
            ' A zero price skips the division entirely, so an article with no price stores 0 here,
            ' whatever discount was drawn.
            db_wkss_cijena_bez_popusta = CStr(0)
        End If
        ' Mjesto izdavanja
        Dim db_wkss_nar_ns_mi_oznaka As String = ""
        Dim Mjesto_Izdavanja_Row As DataRow = Nothing
        ' -1 means no issue place: no lookup happens and the label stays an empty string.
        If db_wkss_nar_ns_mi_id_fk <> -1 Then
            ' The lookup scans the four issue-place rows in order. With the shipped data it finds
            ' id 303 in the third row.
            Mjesto_Izdavanja_Row = mod_demoData_Get_DataRow_MJESTO_IZDAVANJA_BY_ID(db_wkss_nar_ns_mi_id_fk)
            ' If the id is missing from the table, the lookup returns Nothing and the exception
            ' surfaces here, before the item row is created, so the result table stays unchanged
            ' for this item.
            db_wkss_nar_ns_mi_oznaka = mod_convert_data_DB_To_APP_Get_TEXT(Mjesto_Izdavanja_Row("mi_oznaka"))
        End If
        ' PDV
        Dim PDV_Row As DataRow = Nothing
        Dim db_wkss_pdv_id_fk_2 As Integer = -1
        Dim db_gpdv_name As String = ""
        Dim db_gpdv_postotak As Double = 0.0
        ' Without a VAT group, the name stays empty and the rate stays 0, so wkss_pdv comes out 0
        ' and the PNP divisor becomes 100 plus the PNP rate only.
        If db_wkss_pdv_id_fk <> -1 Then
            ' Scans the three VAT rows and returns the first whose id matches. An id outside 101
            ' to 103 returns Nothing, and indexing that result on the next lines throws.
            PDV_Row = mod_demoData_Get_DataRow_PDV_BY_ID(db_wkss_pdv_id_fk)
            db_wkss_pdv_id_fk_2 = db_wkss_pdv_id_fk
            db_gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(PDV_Row("gpdv_name"))
            ' Every article row references VAT group 102, the 13% group, so this rate is 13 for
            ' all generated items.
            db_gpdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(PDV_Row("gpdv_postotak"))
        End If
        ' PNP 
        Dim PNP_Row As DataRow = Nothing
        Dim db_wkss_pnp_id_fk_2 As Integer = -1
        Dim db_gpnp_name As String = ""
        Dim db_gpnp_postotak As Double = 0.0
        ' No article row sets ar_pnp_fk. Where a PNP group is found, its rate is read from a
        ' String column and converted to Double.
        If db_wkss_pnp_id_fk <> -1 Then
            ' Scans the two PNP rows. An id other than 110 or 111 returns Nothing, and indexing
            ' that result on the next line throws NullReferenceException.
            PNP_Row = mod_demoData_Get_DataRow_PNP_BY_ID(db_wkss_pnp_id_fk)
            db_wkss_pnp_id_fk_2 = db_wkss_pnp_id_fk
            db_gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(PNP_Row("gpnp_name"))
            ' The rate is stored as text, "0" or "3", and is passed through the Double converter
            ' before it joins both tax divisors.
            db_gpnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(PNP_Row("gpnp_postotak"))
        End If
        ' Izracun iznosa
        Dim db_wkss_iznos As Double
        Dim db_wkss_pdv As Double
        Dim db_wkss_pnp As Double
        Dim db_wkss_iznos_bez_popusta As Double
        ' Gross line amount, rounded to cents: a price of 30 and quantity 2 give 60.00. Math.Round
        ' without a mode rounds halves to even, so 0.125 becomes 0.12, not 0.13.
        db_wkss_iznos = Math.Round(CType(db_ar_cijena, Double) * in_wkss_kolicina, 2)
        ' Taxes are taken out of the gross amount, not added to it, and both share one divisor of
        ' 100 plus both rates. For 60.00 at 13% VAT and no PNP this gives 60 × 13 / 113 = 6.90.
        ' With a 3% PNP it gives 60 × 13 / 116 = 6.72 VAT.
        db_wkss_pdv = Math.Round(db_wkss_iznos * db_gpdv_postotak / (100.0 + db_gpdv_postotak + db_gpnp_postotak), 2)
        ' With the same divisor, 60 × 3 / 116 = 1.55 PNP. Each tax is rounded on its own, so gross
        ' minus both taxes can differ by a cent from an exactly computed net amount.
        db_wkss_pnp = Math.Round(db_wkss_iznos * db_gpnp_postotak / (100.0 + db_gpdv_postotak + db_gpnp_postotak), 2)
        ' Same gross-up for the line amount: 60.00 at 10% gives 100 × 60 / 90 = 66.67. A zero
        ' amount skips the division and stores 0, whatever the discount.
        If db_wkss_iznos <> 0 Then
            db_wkss_iznos_bez_popusta = Math.Round(100.0 * db_wkss_iznos / (100.0 - in_wkss_popust), 2)
        Else
            ' A zero gross amount needs a zero price, because the drawn quantity is always at
            ' least 1. In that case 0 is stored without any division.
            db_wkss_iznos_bez_popusta = CType(0, Double)
        End If

        ' NewRow only builds a detached row with the table's schema. The row joins the table at
        ' Rows.Add at the end, so a failure before that leaves the table unchanged.
        Dim Row_wkss As DataRow = in_DTable.NewRow()
        ' The item id is the per-item counter from the generator, 878 upward with the shipped
        ' starting value, and it differs for every row in one result table.
        Row_wkss("wkss_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(in_wkss_id_pk)
        ' Receives the per-order counter, so every item of one order carries the same value in
        ' this column.
        Row_wkss("wkss_wks_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(in_wkss_wks_id_fk)
        Row_wkss("wkss_artikal_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(db_wkss_artikal_id_fk)
        ' The article's VAT id is written as it was read, including -1 if the article has no VAT
        ' group, so this column and gpdv_name can disagree only in that case.
        Row_wkss("wkss_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(db_wkss_pdv_id_fk)
        ' The PNP id is written as converted from the article's DBNull value, whether or not a PNP
        ' row was found for it.
        Row_wkss("wkss_pnp_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(db_wkss_pnp_id_fk)
        ' Quantity and discount are stored exactly as drawn. The amounts stored below were
        ' computed from these same two values, so the columns stay consistent with each other.
        Row_wkss("wkss_kolicina") = in_wkss_kolicina
        Row_wkss("wkss_popust") = in_wkss_popust
        ' The pre-discount price was kept as text by CStr, so the Double column converts it back
        ' on assignment.
        Row_wkss("wkss_cijena_bez_popusta") = db_wkss_cijena_bez_popusta
        ' For an article priced 30 the stored wkss_cijena is 30 whatever the discount, because the
        ' discount only changes the two grossed-up columns.
        Row_wkss("wkss_cijena") = db_ar_cijena
        ' The tax amounts are portions of wkss_iznos, so wkss_iznos minus wkss_pdv minus wkss_pnp
        ' gives the net amount: 60.00 − 6.90 = 53.10 at 13% VAT and no PNP.
        Row_wkss("wkss_pdv") = db_wkss_pdv
        Row_wkss("wkss_pnp") = db_wkss_pnp
        ' For an item without a discount this equals wkss_iznos. Only items drawn with the 10%
        ' discount show a higher pre-discount amount.
        Row_wkss("wkss_iznos_bez_popusta") = db_wkss_iznos_bez_popusta
        Row_wkss("wkss_iznos") = db_wkss_iznos
        Row_wkss("wkss_nar_ns_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(in_wkss_nar_ns_id_pk) ' Slijed odmah na primarni kljuc
        ' Every generated item is already ordered. Status, acceptance, delivery and sequence
        ' fields start as DBNull, so items appear not yet accepted or delivered.
        Row_wkss("wkss_nar_naruceno") = True
        Row_wkss("wkss_nar_status") = DBNull.Value
        ' About 70% of items pass an empty note here, and the column holds whatever the text
        ' converter maps an empty string to.
        Row_wkss("wkss_nar_napomena") = mod_convert_data_APP_To_DB_Get_TEXT(in_wkss_nar_napomena)
        ' The issue time is the same value for every item of the order, because it was drawn once
        ' in the order loop.
        Row_wkss("wkss_nar_vrijeme_izdavanja") = mod_convert_data_APP_To_DB_Get_DATE(in_wkss_nar_vrijeme_izdavanja)
        Row_wkss("wkss_nar_vrijeme_prihvacanja") = DBNull.Value
        ' For items without a drawn ready time, this argument is Date's default value (Nothing),
        ' not DBNull.
        Row_wkss("wkss_nar_vrijeme_spremnosti") = mod_convert_data_APP_To_DB_Get_DATE(in_wkss_nar_vrijeme_spremnosti)
        Row_wkss("wkss_nar_vrijeme_dostave") = DBNull.Value
        Row_wkss("wkss_nar_slijed_priority") = DBNull.Value
        Row_wkss("wkss_nar_slijed_name") = DBNull.Value
        Row_wkss("wkss_nar_slijed_oznaka") = DBNull.Value
        'Artikal
        Row_wkss("ar_sifra") = mod_convert_data_APP_To_DB_Get_INTEGER(db_ar_sifra)
        Row_wkss("ar_barcode") = mod_convert_data_APP_To_DB_Get_TEXT(db_ar_barcode)
        ' Name and unit are copied as text. Every shipped article uses the unit "kom".
        Row_wkss("ar_naziv") = mod_convert_data_APP_To_DB_Get_TEXT(db_ar_naziv)
        Row_wkss("ar_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(db_ar_jmj)
        ' All four price columns receive the same price. The article's own ar_cijena_popust column
        ' is not read.
        Row_wkss("ar_cijena") = db_ar_cijena
        Row_wkss("ar_cijena_popust") = db_ar_cijena
        Row_wkss("ar_cijena_popust_2") = db_ar_cijena
        Row_wkss("ar_cijena_popust_3") = db_ar_cijena
        ' Na safe
        Row_wkss("ar_mjesto_izdavanja_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(db_wkss_nar_ns_mi_id_fk)
        ' The VAT rate is stored as a percentage next to the VAT amount computed from it: 13 for
        ' every shipped article.
        Row_wkss("gpdv_postotak") = db_gpdv_postotak
        ' The name is empty when no VAT group was looked up, that is, when the article's VAT id
        ' was -1.
        Row_wkss("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(db_gpdv_name)
        ' Holds 0 when no PNP group was looked up, otherwise the converted rate from the PNP
        ' table.
        Row_wkss("gpnp_postotak") = db_gpnp_postotak
        Row_wkss("gpnp_name") = mod_convert_data_APP_To_DB_Get_TEXT(db_gpnp_name)
        ' mi
        Row_wkss("mi_oznaka") = mod_convert_data_APP_To_DB_Get_TEXT(db_wkss_nar_ns_mi_oznaka)
        ' Bitno za komunikaciju
        Row_wkss("wks_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(in_wkss_wks_id_fk) ' Jedinstven broj transakcije za sve stavke 
        ' Waiter and table ids are chosen per order and are identical across all of its items.
        Row_wkss("wks_konobar_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(db_wks_konobar_id_fk)
        Row_wkss("wks_stol_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(db_wks_stol_id_fk)
        ' The order time equals the issue time passed for the order, so it is identical for every
        ' item of that order.
        Row_wkss("wks_vrijeme") = mod_convert_data_APP_To_DB_Get_DATE(in_wkss_nar_vrijeme_izdavanja)
        ' No order-level note is generated. Only item notes are drawn, and they go into
        ' wkss_nar_napomena.
        Row_wkss("wks_napomena") = DBNull.Value
        ' True for about one order in five; see mod_demoData_Get_Boolean_Random_IS_USED.
        Row_wkss("wks_is_used") = in_wks_is_used
        'Na safe
        Row_wkss("kn_name") = mod_convert_data_APP_To_DB_Get_TEXT(db_kn_name)
        Row_wkss("st_name") = mod_convert_data_APP_To_DB_Get_TEXT(db_st_name)
        Row_wkss("st_description") = mod_convert_data_APP_To_DB_Get_TEXT(db_st_description)
        ' The daily and full order numbers come from the generator's per-order counters and do not
        ' depend on any row content or on the clock.
        Row_wkss("nz_broj_dnevni") = mod_convert_data_APP_To_DB_Get_INTEGER(in_nz_broj_dnevni)
        Row_wkss("nz_broj_full") = mod_convert_data_APP_To_DB_Get_INTEGER(in_nz_broj_full)

        ' The schema defines no primary key or unique constraint, so Rows.Add accepts repeated id
        ' values without checking.
        in_DTable.Rows.Add(Row_wkss)

    End Sub

#End Region
#Region "INIT ALL TEST DATA"
    ''' <summary>
    ''' Must run before any generator, picker or BY_ID lookup. None of the six builders reads
    ''' another's table, so their order here does not matter. Each call replaces all six tables,
    ''' draws new article barcodes and re-reads Now for the dated columns, so references to old rows
    ''' no longer match.
    ''' </summary>
    Public Sub mod_demoData_INIT_ALL_TEST_DATATABLES()
        ' Each builder returns a new table, and the assignment replaces the old reference. Rows
        ' obtained from the old tables stay usable but are no longer part of the public tables.
        Pub_DTable_Demo_KONOBARI = mod_demoData_Get_Konobari_DataTable()
        ' The article build draws 159 barcodes from the shared generator, so every INIT call
        ' advances the random sequence that later order generation continues from.
        Pub_DTable_Demo_ARTIKLI = mod_demoData_Get_Artikli_DataTable()
        ' The table builder uses neither randomness nor the clock, so its rows are identical on
        ' every build.
        Pub_DTable_Demo_STOLOVI = mod_demoData_Get_Stolovi_DataTable()
        ' The PNP, VAT and issue-place tables are fixed literals with no dependence on Now or on
        ' the generator, so rebuilding them always gives the same rows.
        Pub_DTable_Demo_GRUPE_PNP = mod_demoData_Get_PNP_Grupe_DataTable()
        Pub_DTable_Demo_GRUPE_PDV = mod_demoData_Get_PDV_Grupe_DataTable()
        Pub_DTable_Demo_MJESTO_IZDAVANJA = mod_demoData_Get_MjestaIzdavanja_DataTable()
    End Sub
#End Region
#Region "KONOBARI"

    ''' <summary>
    ''' Waiter lookup with ids 100 to 109, all active. Work start dates are offsets from Now, so
    ''' they shift every time the table is rebuilt. The first five rows have kn_status "K" and the
    ''' rest "V".
    ''' </summary>
    Public Function mod_demoData_Get_Konobari_DataTable() As DataTable
        ' Builds a new table on each call. The module field holds it only after INIT assigns it.
        Dim mItem As New DataTable()
        mItem.Columns.Add("kn_id_pk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("kn_name", System.Type.GetType("System.String"))
        mItem.Columns.Add("kn_oznaka", System.Type.GetType("System.String"))
        mItem.Columns.Add("kn_sifra", System.Type.GetType("System.String"))
        mItem.Columns.Add("kn_oib", System.Type.GetType("System.String"))
        mItem.Columns.Add("kn_barcode", System.Type.GetType("System.String"))
        mItem.Columns.Add("kn_adresa", System.Type.GetType("System.String"))
        mItem.Columns.Add("kn_mjesto", System.Type.GetType("System.String"))
        mItem.Columns.Add("kn_tel", System.Type.GetType("System.String"))
        mItem.Columns.Add("kn_mob", System.Type.GetType("System.String"))
        ' Start times combine Now with day offsets from 0 to 34, so the values are local clock
        ' times taken at build time.
        mItem.Columns.Add("kn_work_start", System.Type.GetType("System.DateTime"))
        ' Every row passes Nothing for this column. A Nothing entry in the value array leaves the
        ' column at its default, which is DBNull here.
        mItem.Columns.Add("kn_work_end", System.Type.GetType("System.DateTime"))
        ' All ten rows are active, and nothing in this module filters waiters on this flag.
        mItem.Columns.Add("kn_active", System.Type.GetType("System.Boolean"))
        mItem.Columns.Add("kn_note", System.Type.GetType("System.String"))
        ' Status is a one-letter text: "K" for ids 100 to 104 and "V" for 105 to 109. No code in
        ' this module reads it.
        mItem.Columns.Add("kn_status", System.Type.GetType("System.String"))

        ' Values are positional, and each array lists fifteen entries in the column order above.
        ' Fewer entries leave the trailing columns at their defaults, and more than fifteen make
        ' Rows.Add throw ArgumentException.
        mItem.Rows.Add(New Object() {100, "Luka Kovač", "001", "1", "00000000001", "236093302323", "Primjerna ulica 1", "21000 SPLIT", "021/000-001", "098/000-0001", Now, Nothing, True, "", "K"})
        mItem.Rows.Add(New Object() {101, "Tomislav Perić", "002", "2", "00000000002", "553792321242", "Primjerna ulica 2", "21000 SPLIT", "021/000-002", "098/000-0002", Now.AddDays(-1), Nothing, True, "", "K"})
        mItem.Rows.Add(New Object() {102, "Ana Klarić", "003", "3", "00000000003", "1034509229023", "Primjerna ulica 3", "21210 SOLIN", "021/000-003", "091/000-0003", Now.AddDays(-2), Nothing, True, "", "K"})
        mItem.Rows.Add(New Object() {103, "Maja Horvat", "004", "4", "00000000004", "892230453345", "Primjerna ulica 4", "21000 SPLIT", "021/000-004", "091/000-0004", Now.AddDays(-4), Nothing, True, "", "K"})
        mItem.Rows.Add(New Object() {104, "Petra Matić", "005", "5", "00000000005", "400563200512", "Primjerna ulica 5", "21220 TROGIR", "021/000-005", "099/000-0005", Now.AddDays(-23), Nothing, True, "", "K"})
        mItem.Rows.Add(New Object() {105, "Josip Lovrić", "006", "6", "00000000006", "115953289401", "Primjerna ulica 6", "21000 SPLIT", "021/000-006", "099/000-0006", Now.AddDays(-7), Nothing, True, "", "V"})
        mItem.Rows.Add(New Object() {106, "Filip Šarić", "007", "7", "00000000007", "772126548323", "Primjerna ulica 7", "21000 SPLIT", "021/000-007", "098/000-0007", Now.AddDays(-15), Nothing, True, "", "V"})
        mItem.Rows.Add(New Object() {107, "Lucija Pavić", "008", "8", "00000000008", "103484456789", "Primjerna ulica 8", "21000 SPLIT", "021/000-008", "091/000-0008", Now.AddDays(-9), Nothing, True, "", "V"})
        mItem.Rows.Add(New Object() {108, "Katarina Mikulić", "009", "9", "00000000009", "421743754712", "Primjerna ulica 9", "21210 SOLIN", "021/000-009", "098/000-0009", Now.AddDays(-34), Nothing, True, "", "V"})
        mItem.Rows.Add(New Object() {109, "Dario Bilić", "010", "10", "00000000010", "223908700811", "Primjerna ulica 10", "21000 SPLIT", "021/000-010", "099/000-0010", Now.AddDays(-14), Nothing, True, "", "V"})

        ' Returns ten rows, so the waiter picker draws an index from 0 to 9.
        Return mItem

    End Function
#End Region
#Region "ARTIKLI"
    ''' <summary>
    ''' Article table with ids grouped in ranges by SIMU_ID and ar_color_index. Barcodes are drawn
    ''' at random on every build, so they differ between runs. Prices and texts are fixed.
    ''' </summary>
    Public Function mod_demoData_Get_Artikli_DataTable() As DataTable
        ' Articles are added before the two extra price columns exist, so the table is complete
        ' only after the update loop at the end of this function has run.
        Dim mItem As New DataTable()
        ' SIMU_ID groups the articles into blocks: 1250s, 1300s, 1400s, 1450s, 1500s, 1550s, 1600s
        ' and 1650s, each block with its own ar_color_index.
        mItem.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("ar_id_pk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("ar_sifra", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("ar_naziv", System.Type.GetType("System.String"))
        mItem.Columns.Add("ar_jmj", System.Type.GetType("System.String"))
        ' The base price. The order builder reads this column for all of its price and amount
        ' figures.
        mItem.Columns.Add("ar_cijena", System.Type.GetType("System.Double"))
        mItem.Columns.Add("ar_cijena_popust", System.Type.GetType("System.Double"))
        ' Every row uses 2 for ar_kategorija_fk.
        mItem.Columns.Add("ar_kategorija_fk", System.Type.GetType("System.Int32"))
        ' ar_grupa_fk is 206 for the 1250 block, 207 for the blocks from 1300 to 1509, 208 for the
        ' 1550 and 1600 blocks and 209 for the 1650 block.
        mItem.Columns.Add("ar_grupa_fk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("ar_pnp_fk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("ar_pdv_fk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("ar_mjesto_izdavanja_fk", System.Type.GetType("System.Int32"))
        ' ar_grupa_pica_fk is DBNull in every row.
        mItem.Columns.Add("ar_grupa_pica_fk", System.Type.GetType("System.Int32"))
        ' Each row reads Now separately, so insert times can differ slightly within one build and
        ' change on every rebuild.
        mItem.Columns.Add("ar_time_inserted", System.Type.GetType("System.DateTime"))
        ' The description text comes from mDesc, which is set just before each row is added.
        mItem.Columns.Add("ar_description", System.Type.GetType("System.String"))
        mItem.Columns.Add("ar_barcode", System.Type.GetType("System.String"))
        ' ar_color_index is constant within a block: 13, 14, 15, 17, 18, 19, 20 and 21, in block
        ' order.
        mItem.Columns.Add("ar_color_index", System.Type.GetType("System.Int32"))
        ' ar_size_index is 2, 3, 20 or DBNull, depending on the row.
        mItem.Columns.Add("ar_size_index", System.Type.GetType("System.Int32"))
        ' ar_index is 1 in every row.
        mItem.Columns.Add("ar_index", System.Type.GetType("System.Int32"))

        ' mDesc is reassigned before every Rows.Add, so each row gets the text set on the line
        ' immediately above it.
        Dim mDesc As String = ""

        mDesc = "Četiri vrste sira sa kruhom."
        ' Each array lists nineteen values, one per column declared so far. The first three are
        ' SIMU_ID, ar_id_pk and ar_sifra, and the sixteenth is a fresh random barcode.
        mItem.Rows.Add(New Object() {1250, 1250, 150, "Sirevi 10 dkg", "kom", 12, 10, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 2, 1})

        mDesc = "Narezana domaća šunka sa kruhom."
        ' In the 1250 block ar_id_pk is already entered equal to SIMU_ID, so the final loop writes
        ' the same value back.
        mItem.Rows.Add(New Object() {1251, 1251, 151, "Domaća šunka 10 dkg", "kom", 30, 26, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 2, 1})

        mDesc = "Narezani domaći kulen sa kruhom."
        mItem.Rows.Add(New Object() {1252, 1252, 152, "Domaći kulen 10 dkg", "kom", 30, 26, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 2, 1})

        mDesc = "Narezani suhi vrat sa kruhom."
        mItem.Rows.Add(New Object() {1253, 1253, 153, "Suhi vrat 10 dkg", "kom", 20, 16, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 2, 1})

        mDesc = "Narezana domaća kobasica sa kruhom."
        mItem.Rows.Add(New Object() {1254, 1254, 154, "Dom. kobasica 10 dkg", "kom", 30, 26, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 2, 1})

        mDesc = "Narezana domaća krvavica sa kruhom."
        mItem.Rows.Add(New Object() {1255, 1255, 155, "Krvavica 10 dkg", "kom", 20, 16, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 2, 1})

        mDesc = "Švargla od svinjskih ili junećih mesnih obrezaka."
        mItem.Rows.Add(New Object() {1256, 1256, 156, "Švargla 10 dkg", "kom", 20, 16, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 2, 1})

        mDesc = "Slavnosnki čvarci od svježeg špeka narezanog na trake."
        mItem.Rows.Add(New Object() {1257, 1257, 157, "Čvarci 10 dkg", "kom", 15, 12, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 2, 1})

        mDesc = "Predjelo od 20 dag svježeg kravljeg sira i 3 dl kiselog vrhnja."
        mItem.Rows.Add(New Object() {1258, 1258, 158, "Sir s vrhnjem", "kom", 15, 12, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Porcija domaće pravljene paštete sa kruhom kao idealno predjelo."
        mItem.Rows.Add(New Object() {1259, 1259, 159, "Pašteta", "kom", 15, 12, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Sasvim lagan umak i neutralan okus njoka dopuštaju tartufima i gljivama da izbiju u prvi plan i zavedu Vas svojim karakterističnim okusom."
        mItem.Rows.Add(New Object() {1260, 1260, 160, "Njoki s tartufima", "kom", 75, 70, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Vrlo ukusno jelo za ljubitelje njoki i osobe koje u šampinjonima mogu nesmetano uživati."
        mItem.Rows.Add(New Object() {1261, 1261, 161, "Njoki s šampinjonima", "kom", 85, 80, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Špagesti sa komadima isječenog jastoga sa poprženim lukom na maslinovom ulju, češnjakom, peršinom te začinima (sol, papar Vegeta) i preljeveno vinom."
        mItem.Rows.Add(New Object() {1262, 1262, 162, "Špageti s jastogom", "kom", 150, 140, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Rižoto sa sitnim komadima isječenog jastoga. Sastojci: 15 dkg jastoga, 2 glavice luka, češnjak, paprika, kuhane rajčice, 20 dkg riže te isjeckani peršin."
        mItem.Rows.Add(New Object() {1263, 1263, 163, "Rižoto s jastogom", "kom", 150, 140, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Špageti okrunjeni rikulom, s malim touchom kozjeg sira i pinjola."
        mItem.Rows.Add(New Object() {1264, 1264, 164, "Špageti s rikulom", "kom", 65, 60, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Špageti sa kozicama preliveni maslinovim uljem, sa poprženim lukom, rajčicom i parmezanom."
        mItem.Rows.Add(New Object() {1265, 1265, 165, "Špageti s kozicama", "kom", 65, 60, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Narezane suhe rajčice pomiješane sa kuhanim špagetama, mladim lukom, češnjakom i bosiljkom."
        mItem.Rows.Add(New Object() {1266, 1266, 166, "Špageti s rajčicama", "kom", 65, 60, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Špageti sa raznim morskim plodovima koji se proprže. Sadrže i korijen celera, crni luk, rajčicu, 1 dl bijelog vina te začin za ribu."
        mItem.Rows.Add(New Object() {1267, 1267, 167, "Špageti fruti di mare", "kom", 85, 80, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Rižot koji se sastoji od svježih dagnji, očišćenih repova kozica, očišćenih liganja, 1 dl domaćeg maslinovog ulja, 2 glavice luka, češnjaka, grančica ružmarina, timijana, mažurana i 2 žlice sjeckanog peršina."
        mItem.Rows.Add(New Object() {1268, 1268, 168, "Rižoto fruti di mare", "kom", 95, 90, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 3, 1})

        mDesc = "Rižoto sa repovima kozica, nasjeckanim bijelim lukom, rajčica, žlica konšereve, 1 dcl bijelog vina te parmezan."
        mItem.Rows.Add(New Object() {1269, 1269, 169, "Rižoto s kozicama", "kom", 95, 90, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 3, 1})

        mDesc = "Rižot sa škampama, sjeckanim mladim lukom, sitno sjeckani češnjak, svježi kosani peršin."
        mItem.Rows.Add(New Object() {1270, 1270, 170, "Rižoto s škampima", "kom", 120, 100, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, 3, 1})

        mDesc = "Više vrsta školjki, dagnje, prnjavice, kućice preliveno vrhnjem za kuhanje, maslinovo ulje daju savršeno riblje predjelo."
        mItem.Rows.Add(New Object() {1271, 1271, 171, "Miješane školjke", "kom", 75, 70, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Juha od mesnatih rajčica, 1 glavice luka, 2 češnjaka, peršin, sol i papar."
        mItem.Rows.Add(New Object() {1272, 1272, 172, "Juha od rajčice", "kom", 12, 10, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Juha od 50 grama gljiva, 2 žlice suncokretovog ulja, crveni i bijeli luk, 0,5 dcl vrhnja za kuhanje, te sol i papar po želji."
        mItem.Rows.Add(New Object() {1273, 1273, 173, "Juha od gljiva", "kom", 12, 10, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Domaća pileća juha sa knedlama od griza, peršinom, 2 jaja, crveni luk, peršin sol i papar."
        mItem.Rows.Add(New Object() {1274, 1274, 174, "Pileća juha", "kom", 12, 10, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Domaća juha od govedine sa crvenom i žutom mrkvom, glavica luka, list kupusa i kelja, peršin i 1 žlica Vegete."
        mItem.Rows.Add(New Object() {1275, 1275, 175, "Goveđa juha", "kom", 12, 10, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Gusta juha od raznih vrsta mesa, gljiva, povrća, peršinov list, 20dkg maslaca, 10dkg brašna, mrkva, celer, limunov sok i žlica Vegete."
        mItem.Rows.Add(New Object() {1276, 1276, 176, "Ragu juha", "kom", 12, 10, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Fina teleća juha od svježeg telećeg mesa, mrkve, peršinov i celerov list te žlica Vegete."
        mItem.Rows.Add(New Object() {1277, 1277, 177, "Teleća juha", "kom", 12, 10, 2, 206, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 13, DBNull.Value, 1})

        mDesc = "Biftek pripremljen na žaru (po želji se peče jako, srednje ili na krvavo), preljeven uljem i senfom. Kao dodaci su papar u zrnu te lovorov list. Na pečeni biftek dodaje se malo maslaca pomiješanog s mirisnim travama."
        ' The 1300 block starts here with ar_grupa_fk 207 and color index 14. Its ar_id_pk of -1
        ' and issue place 304 are both replaced by the final loop.
        mItem.Rows.Add(New Object() {1300, -1, 181, "Biftek na žaru", "kom", 100, 90, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Ramsek pripremljen od junećeg mesa uz maslinovo ulje. Kao dodaci prisutni su i 2-4 glavice luka, 25 dag šparoga, chili papričica, rajčica svježih začina po ukusu( timijan, mažuran, peršin i listovi korijandra)."
        mItem.Rows.Add(New Object() {1301, -1, 182, "Ramstek", "kom", 100, 90, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Kotlet napravljen od svinjskog mesa, pačen po želji. Kao dodatak u pripremi jela koristi se brašno, 1 jaje, kiselo vrhnje, maslac, maslinovo ulje, Vegeta te krušne mrvice."
        mItem.Rows.Add(New Object() {1302, -1, 183, "Kotlet", "kom", 80, 70, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Bećki odrezak je ukusno mesno jelo koje e priprema od telećeg ili svinjećeg buta. kao dodaci koriste se 2 jaja, 1 žlica mlijeka, 1 žličica ulja, brašno, krušne mrvice, sol i limun."
        mItem.Rows.Add(New Object() {1303, -1, 184, "Bečki odrezak", "kom", 90, 84, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Teletina narezana na odreske i zarezana uz sam rub svakog odreska. Odrezak se umoči u brašno i peče na ulju. Kao dodaci koristi se luk, listovi salate, rajčica, sol i papar."
        mItem.Rows.Add(New Object() {1304, -1, 185, "Naravni odrezak", "kom", 40, 36, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Pariški odrezak sastoji se od telećih šnicli koje se pripremaju na zagrijanom ulju, maslacu i razmućenim jajima. Prilikom pripremanja dodaje se malo mijeka, soli i brašna. kao dadatak preporučuje se pire-krumpir, restani na luku ili pomfrit."
        mItem.Rows.Add(New Object() {1305, -1, 186, "Pariški odrezak", "kom", 40, 36, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Zagrebački odrezak se sastoji od telećih odrezaka, prešane šunke te narezanog sira. U pripremi se koristi pšenično oštro brašno, krušne mrvice, maslac, papar te Vegeta."
        mItem.Rows.Add(New Object() {1306, -1, 187, "Zagrebački odrezak", "kom", 50, 46, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Pohani odrezak od buta svinjskog mesa u čijoj pripremi se koristi 100 g brašna te 2 jaja."
        mItem.Rows.Add(New Object() {1307, -1, 188, "Pohani odrezak", "kom", 40, 36, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Pivski odrezak se sastoji purećih prsa, cherry rajčica, 150 g luka. U pripremi se koristi crvena paprika, maslinovo ulje te Vegeta. Gotovi odrezak se prelije sa 200 ml piva."
        mItem.Rows.Add(New Object() {1308, -1, 189, "Pivski odrezak", "kom", 50, 46, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Teleći bržole se sastoji od telećeg mesa sa senfom pečenog na grilu. Za pripremu se koristi sok od limuna, malo tučane crvene paprike, topljeni maslac, malo gotovog začina za gril te žlica vegete."
        mItem.Rows.Add(New Object() {1309, -1, 190, "Teleći bržole", "kom", 80, 76, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, 2, 1})

        mDesc = "Pileći filet priprema se na grilu. Sastojci za pripremu su 1 svježa crvena paprika, sir, malo milerama, maslac za prženje, sol i papar. "
        mItem.Rows.Add(New Object() {1310, -1, 191, "Pileći filet na žaru", "kom", 65, 60, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, 2, 1})

        mDesc = "Pileća prsa prepržena u tavi i narezana na kockice. Od ostalih sastojaka koristi se 250 ml vrhnja za kuhanje, 1 kocka za juhu, papar, sol, Vegeta, 2 žlice brašna i malo ulja."
        mItem.Rows.Add(New Object() {1311, -1, 192, "Pileća prsa", "kom", 85, 80, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, 2, 1})

        mDesc = "Miješano meso sadrži 1,2 kg raznog mesa koje se peče roštilj. kao dodaci u pripremi koristi se 1 dl umaka od soje, 50 g škrobnog brašna, 2 žličice usitnjene čili papričice, 3 režnja češnjaka, 4 glavice luka, maslinovo ulje, sol i papar."
        mItem.Rows.Add(New Object() {1312, -1, 193, "Miješano meso", "kom", 55, 50, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, 2, 1})

        mDesc = "Porcija čevapčića se sa stoji od mljevenog mesa junetine, janjetine ili svinjetine. Kao dodatak pripravljanja jela koristi se crveni luk, češanjak, suncokretovo ulje, luk, sol i papar."
        mItem.Rows.Add(New Object() {1313, -1, 194, "Čevapčići", "kom", 30, 26, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, 2, 1})

        mDesc = "Meso se nareže na manje komadiće i nabode na drvene štapiće. Ražnjići se posole, popapre te premažu uljem. U pripremi se koristi sol, vegata, ulje te različiti začini po želji."
        mItem.Rows.Add(New Object() {1314, -1, 195, "Ražnjići", "kom", 40, 36, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, 2, 1})

        mDesc = "Pljeskavice su pogačice od mljevenog goveđeg mesa i raznih začina po želji. U pripremi se mljeveno meso posoli, namaže uljem te peče na roštilju."
        mItem.Rows.Add(New Object() {1315, -1, 196, "Pljeskavica", "kom", 40, 36, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, 2, 1})


        mDesc = "Jelo se sastoji od srneći hrbata bez kosti sa dodatkom pancete, kiselim vrhnjem, 2 žlice Extra džema od brusnice te ovčjeg sira. U priremi se koristi sol, papar, vegeta i maslinovo ulje."
        mItem.Rows.Add(New Object() {1316, -1, 197, "Srnetina u umaku", "kom", 80, 76, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Jelo se sastoji od srneće (plećke, 6 dag dimljene slanine za nadijevanje preljeveno sa 0,2 dl crvenog vina."
        mItem.Rows.Add(New Object() {1317, -1, 198, "Srneća plećka", "kom", 80, 74, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Medaljoni se sastoje od srnećeg mesa, 25 dag suhe slanine te 2 dag sušenih mirodija (lovorov list, borovice, korica od cimeta)."
        mItem.Rows.Add(New Object() {1318, -1, 199, "Srneći medaljoni", "kom", 80, 74, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Osnovni sastojak je meso od jelena nasjeckano na kockice, mljevena crvena slatka paprika, mljevena ljuta paprika, kumin, sol, lovor list te malo nasjeckanog peršina."
        mItem.Rows.Add(New Object() {1319, -1, 200, "Jelenji paprikaš", "kom", 65, 60, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Meso narežemo na odreske, posolimo ih i stavimo u tavu, na ugrijanu mješavinu maslaca i ulja, te pržimo na laganoj vatri. Nakon, po prilici četiri minute, odreske okrenemo i pržimo još toliko. Zatim u tavu ulijemo konjak i usplamtimo ga (flambiramo), te pričekamo da se vatra ugasi. Potom meso izvadimo na stranu, a u tavu, na masnoću od prženja, ulijemo vinski ocat i crno vino, dodamo med te kuhamo dalje. Kad umak zavri začinimo ga solju i cimetom u prahu, dodamo džem i preostali maslac, promiješamo i vratimo odreske u umak. Kad su se odresci ugrijali premjestimo ih na tanjure, prelijemo umakom i poslužimo."
        mItem.Rows.Add(New Object() {1320, -1, 201, "Jelenji odresci", "kom", 65, 60, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Jelo se sastoji od veprovog mesa (buta) narezanog na kocke. U pripremi se koristi maslinovo ulje, luk, panceta, rajčica, list lovora, jabuka, češnjak te 2 žlice Vegete."
        mItem.Rows.Add(New Object() {1321, -1, 202, "Pikantni vepar", "kom", 65, 60, 2, 207, DBNull.Value, 102, 304, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 14, DBNull.Value, 1})

        mDesc = "Lignje na žaru za čiju pripremu se koristi 300 gr liganja, 2 kriške popečenog toasta, 4 žlice krušnih mrvica, 3 režnja češnjaka, grančice timijana, mažurana, ružmarina, 1 kitica peršina, 4 žlica maslinovog ulja, sol i papar."
        ' The 1400 block starts here with color index 15 and issue place 303.
        mItem.Rows.Add(New Object() {1400, -1, 211, "Lignje na žaru", "kom", 80, 74, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 2, 1})

        mDesc = "Lignje pržene na žaru. Za pripremu se koristi 0,4 kg lignji, 50 g Pšeničnog oštrog brašna, ulje za prženje, sol, 1 limun, tartar umak, 1 glavica luka, peršin, sol i papar."
        mItem.Rows.Add(New Object() {1401, -1, 212, "Pržene lignje", "kom", 70, 64, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 2, 1})

        mDesc = "Pečene lignje narezane na četvrtine i pečene sa krumpirom. Od ostalih sastojaka koristi se 1 luk, 3 češnjaka, 20 ml maslinova ulja, 40 ml bijelog vina, 40 g maslina (zelenih i crnih) 1 žličica ružmarina i 1 žlica Vegete."
        mItem.Rows.Add(New Object() {1402, -1, 213, "Pečene lignje", "kom", 120, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 2, 1})

        mDesc = "Očišćene kozice uvaljane u brašno i frigane na tavi. Sastojci ovog jela su: 0,4 kg kozica, 0,1l ulja, brašno za posipanje i sol."
        mItem.Rows.Add(New Object() {1403, -1, 214, "Frigane kozice", "kom", 90, 70, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 2, 1})

        mDesc = "Svježi očišćenmi škampi pripremljeni na žaru. Za pripremu se koristi: 4 grančice ružmarina, sol, papar, 3 češnjaka, 1 žlica nasjeckanog peršina te 100 ml maslinova ulja."
        mItem.Rows.Add(New Object() {1404, -1, 215, "Škampi na žaru", "kom", 130, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 2, 1})

        mDesc = "Svježi škampi na buzaru čiji su sastojci 0,5 kg škampa, 40 ml maslinova ulja, 20 g rajčice, 2 češnjaka, 1 vezica peršina, 20 g krušnih mrvica, 100 ml bijelog vina, sol i svježe mljeveni papar."
        mItem.Rows.Add(New Object() {1405, -1, 216, "Škampi na buzaru", "kom", 120, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 2, 1})

        mDesc = "Prženi repovi škampa za čiju pripremu se koristi 0,5 kg škampa, sol, brašno, 3 jaja, ulje za prženje i tartar umak."
        mItem.Rows.Add(New Object() {1406, -1, 217, "Škampi prženi", "kom", 110, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 2, 1})

        mDesc = "Pečeni škampi su tradicionalno su mediteransko jelo, a kad se zapeku u pećnici posipani mozzarella sirom, doživljaj je još posebniji. Sastojci su: 100g škampa, 300 g rajčice, 30 g mozzarella sira, 2 žlice maslinovog ulja, 1 glavica luka, 1 čaša suhog bijelog vina, 1 žličica suhog origana, 2 žlice nasjeckanog peršina, sol i sviježe samljeveni papar."
        mItem.Rows.Add(New Object() {1407, -1, 218, "Škampi pečeni", "kom", 160, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 2, 1})

        mDesc = "Specijalitet kuće od narezanog mesa jastoga koji se servira na narezane listove salate. Za pripremu se koristi: listovi salate, 50 g kuhanog čistog mesa od jastoga, 30 g majoneze, 20 ml slatkog vrhnja, malo tabasco umaka, 1 žlica konjaka, limunov sok i sol."
        ' In this row ar_cijena_popust is higher than ar_cijena, 580 against 540. Row 1416 has the
        ' same pattern, with 200 against 180.
        mItem.Rows.Add(New Object() {1408, -1, 219, "Jastog", "kom", 540, 580, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 3, 1})

        mDesc = "Morsko jelo koje se sastoji od 4 fileta lubina. Ostali sastojci za pripremu su: 2 jaja, 2 češnjaka, 1 grančica peršina, 4 žlice maslinova ulja, 3 žlice malo masnog mlijeka, sol i papar."
        mItem.Rows.Add(New Object() {1409, -1, 220, "Lubin u umaku", "kom", 100, 80, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 3, 1})

        mDesc = "Specijalitet od posoljene bijele ribe (oslić, grdobina, list) posute sa limunovim sokom. Za pripremu se koristi 50 ml maslinova ulja, 50 ml bijelog vina, 2 grančice ružmarina, 2 češnja češnjaka, 20 g kapara, 50 g crnih maslina bez koštica, 60 g rajčica, 1 žlica nasjeckanog peršina, sol i Vegeta."
        mItem.Rows.Add(New Object() {1410, -1, 221, "Bijela riba", "kom", 360, 320, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 3, 1})

        mDesc = "Hvarska gregada je domaći dalmatinski specijalitet sa stavljen od 75 dag ribe od kamena (škarpunada), 30 dag ugora, 30 dag škarpine, 30 dag repića grdobine, 40 dag račića (škampi, kozice, vabići), 20 komada školjki (dagnje, brbavice, kunjke, lupari), 3 manje lignje i 4 slana inćuna."
        mItem.Rows.Add(New Object() {1411, -1, 222, "Hvarska gregada", "kom", 380, 340, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, 3, 1})

        mDesc = "Za pipremu se još koristi 50 ml maslinova ulja, 4 češnja češnjaka, 2 žlice Krušnih mrvica, 4 žlice nasjeckanog peršina, 40 ml bijelog vina, 1 žličica Vegete te papar."
        mItem.Rows.Add(New Object() {1412, -1, 223, "Školjke sa dagnjama", "kom", 120, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Pržene dagnje na tavi su specijalitet za koji je potrebno 150g dagnji, 500g makarona, 250g sezonske salate, origano i sol."
        mItem.Rows.Add(New Object() {1413, -1, 224, "Dagnje", "kom", 110, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Prženi komadi od svježe posoljene ribe kja se prije pripreme uvalja u brašno i nakon toga prži na žaru. Od ostalih sastojaka koristi se ulje za prženje, 10dag brašna i sol."
        mItem.Rows.Add(New Object() {1414, -1, 225, "Pržena riba", "kom", 110, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Prženi komadi repova škampa. sastojci su: 300 g očišćenih repova škampa, brašno, 2 jaja, ulje za prženje, umak, sol, papar, peršin, 1 žličica kapara te 2 kisela krastavca."
        mItem.Rows.Add(New Object() {1415, -1, 226, "Prženi škampi", "kom", 110, 100, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Brujet od hobotnice je poseban način pripreme za koji se koristi 0,5 kg hobotnice, 1 dl maslinovog ulja, 2 glavice luka, 2 ljute papričice, 2 žlice koncentrata rajčice, 1 dl vinskog octa, 2 lovorova lista, 3 češnja češnjaka, 2 žlice sjeckanog peršina, sol i papar. "
        mItem.Rows.Add(New Object() {1416, -1, 227, "Brujet od hobotnice", "kom", 180, 200, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Riblji file posoljen, zapapren i poprskan sokom od limuna te pripremljen na žaru. Od ostalih sastojaka kriste se 3 jaja, 1 glavica crveng i bijelog luka, sol i papar."
        mItem.Rows.Add(New Object() {1417, -1, 228, "Riblji fileti", "kom", 140, 120, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Šaran pečen na žaru za čiju pripremu je potrebno 0,5 kg šarana,0,3 kg krumpira, 4 češnja češnjaka, 10 dkg dimljene slanine narezane na ploške, 2 dcl vina i sol."
        mItem.Rows.Add(New Object() {1418, -1, 229, "Šaran", "kom", 100, 90, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Prženi Filet od soma je specijalitet za čiju pripremu je potrebno 20 dag fileta soma, sol, brašno, 1 dl ulja za prženje, 1 glavica luka, 2 češnja češnjaka, 2 dl kiselog vrhnja, 1 limun, ljuta paprika, sol i peršin."
        mItem.Rows.Add(New Object() {1419, -1, 230, "Som", "kom", 55, 52, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Specijalitet od pečenih odrezaka štuke. Za pripremu je potrebno malo maslaca ili ulja, 3 krumpira, 2 žlice punomasnog vrhnja, malo češnjaka, sol, papar, peršin te 5 žlica oštrog brašna."
        mItem.Rows.Add(New Object() {1420, -1, 231, "Štuka", "kom", 45, 42, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Riječni specjalitet od pečene pasterve koja se priprema na grilu. U sastojke ide 1 pastrva, 100 g maslaca, 50 g krušnih mrvica, 1 limun (sok), peršin, vlasac, sol i 1 žlica Vegete."
        mItem.Rows.Add(New Object() {1421, -1, 232, "Pastrva", "kom", 40, 36, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 15, DBNull.Value, 1})

        mDesc = "Sastojci za mješanu pizzu: 200 g šunke, 200 g naribanog sira (gauda), 400 g brašna, 4 žličice maslinovog ulja, 2 žličice soli, 1 žličica šećera, 260 ml mlake vode, rajčica iz boce, origano i 4 žličice maslinovog ulja."
        ' The 1450 block starts here: twenty rows with color index 17.
        mItem.Rows.Add(New Object() {1450, -1, 240, "Pizza Mješana", "kom", 40, 36, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Margherita: 200g brašna, 1 konzerva pelata, mozzarella, listići svježeg bosiljka, maslinovo ulje i sol."
        mItem.Rows.Add(New Object() {1451, -1, 241, "Pizza Margherita", "kom", 42, 40, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za mješanu pizzu Vesuvio: 200 g šunke, 80 g šampinjona, 6 crnih maslina, 100 g naribanog sira, 200 ml Ketchupa, 20 g svježeg kvasca, 320 g pšeničnog glatkog brašna, žličica soli 3 žlice maslinova ulja."
        mItem.Rows.Add(New Object() {1452, -1, 242, "Pizza Vesuvio", "kom", 40, 36, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Capriciosa: 1 žlica rajčice, 3.5 dcl blagog ketchupa, 1 žlica maslinovog ulja, 1.5 dcl tople vode, pola žličice šećera, 1 žličica soli 2 žličice chilija, 1 žličica bosiljka te origano."
        mItem.Rows.Add(New Object() {1453, -1, 243, "Pizza Capriciosa", "kom", 44, 40, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Quattro formaggi: passate umak, 20dkg gorgonzola, 20 g svježeg kvasca, 3 žlice tople vode, žličica šećera, 250g pšeničnog glatkog brašna, 1 žličica soli, 2 žlice maslinova ulja, 150ml tople vode i 10g maslaca."
        mItem.Rows.Add(New Object() {1454, -1, 244, "Pizza Quat. formaggi", "kom", 60, 54, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Quattro stagione: kukuruzni griz, 20 dag mozzarella sira, 20 dag pršuta, sitni parmezan, origano, 4 jaja, artičoke, 1 konzerva inčuna i 4 koluta rajčice."
        mItem.Rows.Add(New Object() {1455, -1, 245, "Pizza Quat. stagione", "kom", 68, 64, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Al tono bianco: 500 g račiča, 250 g bijele riže, 30dl slatkog vrhnja, 1 češnjak, maslinovo ulje sol i papar."
        mItem.Rows.Add(New Object() {1456, -1, 246, "Pizza Al tono bianco", "kom", 48, 44, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Bolognese: tijesto za pizzu, gotovo mljeveno meso (bolognese), gljive, naribani sir, umak od paradajza, sol i papar."
        mItem.Rows.Add(New Object() {1457, -1, 247, "Pizza Bolognese", "kom", 42, 40, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Štruca: malo salama, suhi vrat, šunka, kobasica ribani sir, kečap, kiseli krastavaci, paprika, origano ili pešin, češnjak, 2 kisela vrhnja, 20dag margarina, 60dag brašna i prašak za pecivo."
        mItem.Rows.Add(New Object() {1458, -1, 248, "Pizza Štruca", "kom", 36, 32, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Funghi: 200 g brašna, origano, 10 dkg polutvrdog sira, 10 dkg kuhane šunke, 150 g šampinjona, 10 dkg rezanog pršuta, 150 g mozzarelle, zelene masline, maslinovo ulje, sol i papar."
        mItem.Rows.Add(New Object() {1459, -1, 249, "Pizza Funghi", "kom", 45, 42, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Picante: 20 dkg šunke, 20 dkg naribanog sira, 10 dkg kulena, 1 glavica crvenog luka, 1 žličica origana, 2 dcl koncentrata rajčice, 1 žlica šećera i malo soka ljutih feferona."
        mItem.Rows.Add(New Object() {1460, -1, 250, "Pizza Picante", "kom", 56, 52, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, 2, 1})

        mDesc = "Sastojci za pizzu Al tonno: 150 gr brasna, 250 gr svježeg spinata i blitve, glavica luka, 250 gr mozzarelle, 1 rajčica, origano, suhi kvasac, maslinovo ulje, sok od narandže i sol."
        mItem.Rows.Add(New Object() {1461, -1, 251, "Pizza Al tonno", "kom", 42, 40, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})

        mDesc = "Sastojci za pizzu Vegetariana: 400 g brasna, miješano povrće, 3 dcl mlijeka, 1 dcl ulja, kvasac, malo šećera i soli, 2.5 dcl tomato juice, origano, malo papra i kečap."
        mItem.Rows.Add(New Object() {1462, -1, 252, "Pizza Vegetariana", "kom", 44, 40, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})

        mDesc = "Sastojci za pizzu Hawaii: 6 jaja, kukuruzno brašno, 50 ml mlijeka, 200 g šunke, 200 g naribanog sira, pasirana rajčica, malo soli, masline, gljive, mješavine začina ili origano."
        mItem.Rows.Add(New Object() {1463, -1, 253, "Pizza Hawaii", "kom", 48, 44, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})

        mDesc = "Sastojci za pizzu Canzona: 100g kecapa, 200g trapista, 150g šunke, origano, sol, maslinovo ulje, 300g brašna, 20g kvasca i sol."
        mItem.Rows.Add(New Object() {1464, -1, 254, "Pizza Canzona", "kom", 52, 50, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})

        mDesc = "Sastojci za pizzu Speciale: 1 rajčica (200 g), 120 g luka, 250 g žute paprike, 250 g mljevenog junećeg mesa, 1 žlica Vegete, 3 žlice maslinova ulja, sol i papar."
        mItem.Rows.Add(New Object() {1465, -1, 255, "Pizza Speciale", "kom", 50, 48, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})

        mDesc = "Sastojci za pizzu Croatica: 200 g šunke, sušene vratine, 200 g gaude, 10 jušnih žlica pasirane rajčice i kečapa, 1 žličica origana i 10 maslina."
        mItem.Rows.Add(New Object() {1466, -1, 256, "Pizza Croatica", "kom", 52, 50, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})

        mDesc = "Sastojci za pizzu Fantasia: 300gr brašna, šunka, gljive, rajčica, paprika, sir za pizzu, 185 ml mlijeka, prašak za pecivo i 50gr hladnog maslaca."
        mItem.Rows.Add(New Object() {1467, -1, 257, "Pizza Fantasia", "kom", 46, 42, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})

        mDesc = "Sastojci za pizzu Mozzarela: 50 ml ulja, 800 g pelata,, 2 žlice vegete, 1 žličica šećera, 200 g mozzarelle i nekoliko maslina."
        mItem.Rows.Add(New Object() {1468, -1, 258, "Pizza Mozzarela", "kom", 46, 42, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})

        mDesc = "Sastojci za pizzu Pomodoro: 1/2 kg brašna za dizano tijesto, 1 vrećica(7g) suhog kvasca, 1 žličica soli, 2 žlice maslinovog ulja, 2 češnjaka, 2 dcl umaka od rajčice, 1 glavica crvenog luka, 1 žličica bosiljka, 1 žličica oringana, 1 žličica soli i šećera te 2 žlice crnog vina."
        mItem.Rows.Add(New Object() {1469, -1, 259, "Pizza Pomodoro", "kom", 40, 36, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 17, DBNull.Value, 1})


        mDesc = "Umak za čije pripremanje se koristi 2 žlice brašna, 4 dl mlijeka, 1 dl kiselog vrhnja, 2 žlice maslaca vegeta i sol."
        ' The 1500 block starts here: ten rows with color index 18.
        mItem.Rows.Add(New Object() {1500, -1, 271, "Umak od vrhnja", "kom", 12, 10, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Za pripremu salsa umaka koristi se 1 kg rajčica, 50 ml maslinova ulja, 2 češnja češnjaka, sol, papar, 1 žličica šećera i 2 žlice narezanog bosiljka."
        mItem.Rows.Add(New Object() {1501, -1, 272, "Salsa umak", "kom", 12, 10, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Chili umak sadrži sok od limete uz vatrene sastojke koje ovom umaku daje egzotičnu notu. Sastojci su: 400 g svježe rajčice narezane na kockice, 120 g luka, 6 sitno narezanih crvenih čili papričica, 2 žlice nasjeckanog lista peršina, 1 češanj češnjaka, 3 žlice maslinova ulja, 2 žlice soka od limete i sok."
        mItem.Rows.Add(New Object() {1502, -1, 273, "Chili umak", "kom", 12, 10, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Barbecue umak se priprema na način da se luk i bijeli luk usitne i pomješaju sa rajčicom iz konzerve. Pomješaju se zajedno sa sokom i ostalim sastojcima te kuhaju 30-tak minuta."
        mItem.Rows.Add(New Object() {1503, -1, 274, "Barbecue umak", "kom", 12, 10, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Specijalitet Guacamole se priprema od slijedćih sastojaka: 2 avokada, 2 žlice limunova soka, 2 mlada luka, 2 češnja češnjaka, 3 žlice maslinova ulja, 1 ljuta papričica, sol i papar."
        mItem.Rows.Add(New Object() {1504, -1, 275, "Guacamole", "kom", 20, 18, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Umak koji se pravi tako da se izmješa jogurt, sok od limuna, senf, šećer, sol, papar te peršin. Sastojci su: 1 peršin, 300 g punomasnog jogurta, 1 žlica soka od limuna, 1 žličica senfa, malo šećera, sol i papar."
        mItem.Rows.Add(New Object() {1505, -1, 276, "Bijeli umak", "kom", 20, 18, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Za ovaj umak sastojci su: 8 jaja, 100 gr umaka od hrena, 2 čašice jogurta sol i papar."
        mItem.Rows.Add(New Object() {1506, -1, 277, "Jaja s umakom", "kom", 20, 18, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Za uvaj umak sastojci su: 30 dkg luka, 7dkg ulja, 3 češnjaka, 60 dkg gljiva, 15 dkg vrhnja, 2 žlice mrvica, 1 žlica vegete, 3 dkg senfa, peršin, lovor, kim, biber i bijelo vino."
        mItem.Rows.Add(New Object() {1507, -1, 278, "Umak od gljiva", "kom", 20, 18, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Umak od sira priprema se tako da se nazagrijte maslac i dodaje na kockice narezan sir koji se otopi. Otopljenom siru dodaje se vrhnje koje se stopi u gusti umak. Gotovom umaku dodaje se tjestenina."
        mItem.Rows.Add(New Object() {1508, -1, 279, "Umak od sira", "kom", 20, 18, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Zeleni umak priprema se od slijedćih sastojaka: 5 dkg tjestenine, bosiljak, peršin, češnjak, pinjole, 5 žličica naribanog parmezana, 2 dcl maslinovog ulja i sol."
        mItem.Rows.Add(New Object() {1509, -1, 280, "Zeleni umak", "kom", 20, 18, 2, 207, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 18, DBNull.Value, 1})

        mDesc = "Miješano povrće se sastoji od 2 zelene i crvene paprike, 100 g mrkve, 3 sušene gljive, 5 vrhova šparoga, 1 poriluk, 1 mladi luk, 1 češnjak, maslinovo ulje."
        ' The 1550 block changes ar_grupa_fk to 208 and uses color index 19.
        mItem.Rows.Add(New Object() {1550, -1, 281, "Miješano povrće", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, 2, 1})

        mDesc = "Tjestenina s umakom od rajčica koja se priprema od slijedećih sastojaka: 50 dkg tjestenine, 2 glavice luka, 0.5 kg zrelih rajčica, nekoliko listića celera, pola žličice šećera, 3 žlice ulja ili masti, 10 dkg brašna, sol i papar."
        mItem.Rows.Add(New Object() {1551, -1, 282, "Pommes", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, 2, 1})

        mDesc = "Kuhani krupmpir je idealan prilog za većinu mesnih jela. Sastojci za jelo: krumpir, maslac, sol i peršin."
        mItem.Rows.Add(New Object() {1552, -1, 283, "Kuhani krumpir", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, 2, 1})

        mDesc = "Krumpir ispod peke priprema se tako da se nareže na malo deblje djelove. Djelovi se začinite i poulje, te se peku. Sastojci su: 1 kg krumpir, 1,5 dl bijelo vino, 1 glavica crvenog i bijelog luka, 1 dl maslinovog ulja, sol i papar."
        mItem.Rows.Add(New Object() {1553, -1, 284, "Krumpir ispod peke", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, 2, 1})

        mDesc = "Sastojci za krokete od krumpira su: 0,5 kg krumpira, 1 jaje, 15 dag brašna, 1 velika žlica ulja ili masti te malo soli."
        mItem.Rows.Add(New Object() {1554, -1, 285, "Kroketi", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, 2, 1})

        mDesc = "Tjestenina je izvrstan dodatak za većinu glavnih jela. za pripremu se koristi: 500 g kora za lazanje, 150 g šunke, 150 g suvog vrata, 250 g sira, 2 jajeta, 100 g kečapa, parmezan, sol te origano."
        mItem.Rows.Add(New Object() {1555, -1, 286, "Tjestenina", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, 2, 1})

        mDesc = "Sastojci za tartar su: 200 ml kiselog vrhnja, 1 vrećica majoneze, 5 kiselih krastavaca, 2 češnjaka, peršin svježi ili sušeni, 2 žličice senfa te 1 žlica bijelog vina."
        mItem.Rows.Add(New Object() {1556, -1, 287, "Tartar", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, 2, 1})

        mDesc = "Za pripremu krumpir lešo priloga korist se: 50 dag krumpira, 1 žlica nasjeckanog peršina, 2 režnja usitnjenog češnjaka, 2 žlice maslinovog ulja, sol i papar."
        mItem.Rows.Add(New Object() {1557, -1, 288, "Krumpir lešo", "kom", 15, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Hrskavi krumpir priprema se na način da se pomješa palenta, vegeta, sol i papar. U istu zdjelu stavi se narezan krumpir te se peče na ulju. Sastojci su: krumpir, palenta, vegeta, papar i sol."
        mItem.Rows.Add(New Object() {1558, -1, 289, "Hrskavi krumpir", "kom", 18, 14, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Sastojci za pripremu priloga od riže su: 1 glavica crvenog luka, 1 žlica maslinovog ulja, 2.5 dkg riže, sol, papar, vegeta i list peršina."
        mItem.Rows.Add(New Object() {1559, -1, 290, "Riža", "kom", 15, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Sastojci za pripremu gustih kroketa koji se prže na vrućoj masti su: 01 l mlijeka, 10 g maslaca, 10 dag oštrog brašna, 1 jaje te malo soli."
        mItem.Rows.Add(New Object() {1560, -1, 291, "Kroketi gusti", "kom", 16, 14, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Pečeno povrće se sastoji od: 250 g tikvica, 200 g crvene paprike, 250 g patlidžana, 1 žlica Vegete, 1 žlica maslinova ulja, 200 g mozzarelle. Za umak se koristi: 2 žlice narezanog bosiljka, 3 žlice maslinova ulja, 1 češnjak, 1 žličica octa i malo papra."
        mItem.Rows.Add(New Object() {1561, -1, 292, "Pečeno povrće", "kom", 18, 16, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Pire krumpir je idealni prilog za većinu ribljih i mesnih jela. Sastojci za pripremu su: 800 g bijelog krumpira, sol, 40 g maslaca i 50 ml mlijeka."
        mItem.Rows.Add(New Object() {1562, -1, 293, "Pire krumpir", "kom", 16, 14, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Povrće na maslacu priprema se na način da se maslac otopi pa se skuhano povrće stavi na njega, posoli, popapri i dodaje se vegeta. Sastoji su: 1 mrkve, 1 cvjetače, 1 brokule, 10dkg maslaca, soli, papra i vegete."
        mItem.Rows.Add(New Object() {1563, -1, 294, "Povrće na maslacu", "kom", 16, 14, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Sastojci za špinat u listu: 500gr spinata, brašno, 2 jaja, 1 dcl mlijeka, vegeta 3 bijela luka, ulje te malo papra i soli."
        mItem.Rows.Add(New Object() {1564, -1, 295, "Špinat u listu", "kom", 14, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Sastojci za blitvu na maslacu: 0.5 kg kuhane, ocijeđene i isjeckane blitve, 3 žlice maslaca, 2 žlice nastruganog parmezana te malo soli i papra."
        mItem.Rows.Add(New Object() {1565, -1, 296, "Blitva na maslacu", "kom", 14, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Mrkva na maslacu se priprema tako da se narezana mrkva na kolutice posoli i kuha na maslacu .Omekšanu mrkvu se pospe paprom i petrusinom. "
        mItem.Rows.Add(New Object() {1566, -1, 297, "Mrkva na maslacu", "kom", 12, 10, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Grašak na maslacu se priprema tako da se skuha grašak u otopljenom maslacu te se pospe vegetom. Jelo se sastoji od: 30 dag graška, 1 žlica maslaca te 1 mala žlica Vegete."
        mItem.Rows.Add(New Object() {1567, -1, 298, "Grašak na maslacu", "kom", 12, 10, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 19, DBNull.Value, 1})

        mDesc = "Miješana salata sastoji se od raznovrsnog povrća. Sastojci su: mrkva, zelene rajčice, krastavaci, paprike, glavice luka, ocat, malo šećera i soli."
        ' The 1600 block keeps ar_grupa_fk 208 and uses color index 20.
        mItem.Rows.Add(New Object() {1600, -1, 300, "Miješana salata", "kom", 14, 10, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, 2, 1})

        mDesc = "Sastojci su: rajčica, bijeli i crveni luk, maslinovo ulje te malo soli i papra."
        mItem.Rows.Add(New Object() {1601, -1, 301, "Rajčica", "kom", 12, 10, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, 2, 1})

        mDesc = "Sastojci su: 1 glavica svježeg slatkog kupusa (zelenog), 3 zrna češnjaka, 4 srednja krompira, 5 dkg pancete, 3 žlice ulja, 2 žlice brašna, vegeta i papar."
        ' This row's ar_size_index is 20, while the other rows use 2, 3 or DBNull.
        mItem.Rows.Add(New Object() {1602, -1, 302, "Kupus", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, 20, 1})

        mDesc = "Sastojci su: 2 krastavca, 2 češnjaka, malo soli i papra po želji."
        mItem.Rows.Add(New Object() {1603, -1, 303, "Krastavci", "kom", 14, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, 2, 1})

        mDesc = "Zelena salata sastoji se od 100 g zelene salate (puterica, reckava salata), 2 žlice ulja, 1 žličica Vegete, 2 žlice limunova soka te sol i papar."
        mItem.Rows.Add(New Object() {1604, -1, 304, "Zelena salata", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, 2, 1})

        mDesc = "Salata od krastavaca s vrhnjem se priprema tako da se oguljeni krastavci pomiješaju sa vrhnjem. Dodaje se narezani češnjak te se dobivena smjesa posoli. "
        mItem.Rows.Add(New Object() {1605, -1, 305, "Krastavci s vrhnjem", "kom", 14, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, 2, 1})

        mDesc = "Sastojci su: 1/2 kg ribanog kiselog kupusa, 15 dkg slanine, 1 glavica luka, te 1 žličica mljevene crvene paprike."
        mItem.Rows.Add(New Object() {1606, -1, 306, "Kiseli kupus", "kom", 8, 6, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, 2, 1})

        mDesc = "Sastojci su: narezana cikla, bijeli i crveni luk te maslinovo ulje."
        mItem.Rows.Add(New Object() {1607, -1, 307, "Cikla", "kom", 12, 10, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, 2, 1})

        mDesc = "Sastojci su: 10 dkg paprike, malo šećera, malo soli, i 0,1 litra octa. "
        mItem.Rows.Add(New Object() {1608, -1, 308, "Kisela paprika", "kom", 12, 10, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci su: krastavaci, po želji grančice kopra, 2 žlice šećera, 1 žlica soli, 1 čajna žlica papra u zrnu i malo octene kiseline."
        mItem.Rows.Add(New Object() {1609, -1, 309, "Kiseli krastavci", "kom", 15, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci su: 1 glavica karfiola,, 3.5 dl sirceta, malo šećera i soli."
        mItem.Rows.Add(New Object() {1610, -1, 310, "Kiseli karfiol", "kom", 10, 8, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci šopske salate su: 100 g svježih rajčica, 200 g svježih krastavaca, 100 g crvene svježe paprike, 100 g zelene svježe paprike, 20 g mladog luka, 1 ljuta papričica, sol, papar i 20 ml ulja."
        mItem.Rows.Add(New Object() {1611, -1, 311, "Šopska salata", "kom", 14, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za mimoza salatu su: 2 srednja krompira, 2 jajeta, 100 gr šunke, 30 gr majoneze, sol i papar."
        mItem.Rows.Add(New Object() {1612, -1, 312, "Mimoza salata", "kom", 26, 22, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za biftek salatu su: 100 g goveđeg filea (bifteka), 2 žličice Vegete, 3 žlice maslinovog ulja, 150 g endivije, 3 žlice kapara te 2 crvena grejpa."
        mItem.Rows.Add(New Object() {1613, -1, 313, "Biftek salata", "kom", 24, 20, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za rikola salatu su: 100 g rikule, 50 g cherry rajčica, 10 g pinjola, 20 g mozzarelle. Za salatni preljev: 2 žlice octa, 3 žlice maslinova ulja te 1 žličica Vegete."
        mItem.Rows.Add(New Object() {1614, -1, 314, "Rikola salata", "kom", 18, 14, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za mornarsku salatu su: 1/2 kg sira, 10 dag hrena, 10 dag mrkve, 10 dag celerovog korijena, crvena paprika i 1/2 dl ulja."
        mItem.Rows.Add(New Object() {1615, -1, 315, "Mornarska salata", "kom", 14, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za proljetnu salatu su: 300 g tikvica, 150 g mrkve, 200 g rajčice, 2 mlada luka, 100 g Kukuruza šećerca. Za salatni preljev koristi se: 100 ml vode, 1 žlica octa, 2 žlice ulja i 2 žličice Vegete."
        mItem.Rows.Add(New Object() {1616, -1, 316, "Proljetna salata", "kom", 16, 12, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za tuna salatu su: 50dag tuna fileta u biljnom ulju, 4 kuhana jaja, 150 g krastavaca, žličica narezanog vlasca, 1 češnjak, 40 ml maslinova ulja i 1 žlica jabučnog octa."
        mItem.Rows.Add(New Object() {1617, -1, 317, "Tuna salata", "kom", 24, 20, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za pileću salatu su: 200 g pilećeg mesa, 1 zelena paprika, 2 struka bosiljka, 5 kiselih krastavaca, sok od limuna, sol, papar, 100 g majoneze te 2 crna luka."
        mItem.Rows.Add(New Object() {1618, -1, 318, "Pileća salata", "kom", 22, 20, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za francuska salatu su: 450 g Zamrznute mješavine povrća, sol i 50 g krastavaca. Za salatni preljev: 90 g majoneze, 1 žličica Senfa, 100 ml kiselog vrhnja, sol i papar."
        mItem.Rows.Add(New Object() {1619, -1, 319, "Francuska salata", "kom", 18, 14, 2, 208, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 20, DBNull.Value, 1})

        mDesc = "Sastojci za pripremu: 200gr oraha, brašno, 4 jaja, 4dl mlijeka, 1 žlica šećera, korica limuna i naranče te vanilin šećer."
        ' The 1650 block uses ar_grupa_fk 209 and color index 21 and runs to 1668.
        mItem.Rows.Add(New Object() {1650, -1, 340, "Palačinke orasi", "kom", 15, 12, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, 2, 1})

        mDesc = "Sastojci su: 100 g džema od borovnica, 1 jaje, brašno, 4 dl mlijeka, malo soli i šećera, 1 vanilin šećer i 2 dl slatkog vrhnja."
        mItem.Rows.Add(New Object() {1651, -1, 341, "Palačinke džem", "kom", 12, 10, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, 2, 1})

        mDesc = "Sastojci za palačinke od čokolade: 80 g tamne čokolade s kakaom, 2 žlice ruma, malo mlijeka, 100 g prženih mljevenih lješnjaka, glatko brašno, 3 jaja, 3 dl mlijeka, 1 vanilin šećer, 1 žličica šećera i ulje za prženje."
        mItem.Rows.Add(New Object() {1652, -1, 342, "Palačinke čokolada", "kom", 12, 10, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, 2, 1})

        mDesc = "Sastojci za pripravljanje palačinki sa šlagom: šlag, 2 jaja, 3 žlice brašna, malo mlijeka, 2 žlice kaka, jaje, vanilijin šećer, šećer i ulje za pečenje."
        mItem.Rows.Add(New Object() {1653, -1, 343, "Palačinke šlag", "kom", 15, 12, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, 2, 1})

        mDesc = "Recept za palačinke sa sirom: 150 g svježeg sira, 2 velike žlice kiselog vrhnja, 150 ml mlijeka, 1 jaje, 1 vanil secer, kora od limuna i glatko brašno."
        mItem.Rows.Add(New Object() {1654, -1, 344, "Palačinke sir", "kom", 40, 36, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, 2, 1})

        mDesc = "Sastojci za pripremu palačinki u šatou: 5 jaja, 15 dkg šećera, 3 dcl bijelog vina, prašak za pecivo, orasi (poprženi i samljeveni), 5 žlica šećera, malo naribane kore od limuna i naranče, 1 vanilin šećer i malo mlijeka."
        mItem.Rows.Add(New Object() {1655, -1, 345, "Palačinke u šatou", "kom", 40, 36, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, 2, 1})

        mDesc = "Recept štrudli sa sirom: 0.5kg svježeg sira, malo limuna, 1 jaje, 1 kg višanja, šećer, kore za savijače, ulje, jogurt, 1 vrećica podravkinog vanilin šećera i 1 vrećica podravkinog pecilnog praška."
        mItem.Rows.Add(New Object() {1656, -1, 346, "Štrudle sa sirom", "kom", 10, 8, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Sastojci štrudle s jabukama: 1 kg jabuka, 1/2 kg gotovih kora, 3 jogurta, 1 čaša ulja, 1,5 čaše grisa, 2 čaše šećera, 1 vanila i 1 prašak za pecivo."
        mItem.Rows.Add(New Object() {1657, -1, 347, "Štrudle s jabukama", "kom", 10, 8, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Tijesto s orasima sadrži slijedeće sastojke: 400 g tjestenine, 1 kiselkasta jabuka (150 g), 200 g mljevenih oraha, žličicu cimeta, 50 g grožđica, 2 vanilin šećera, 60 g smeđeg šećera, 50 ml narančina soka te 2 žlice ulja."
        mItem.Rows.Add(New Object() {1658, -1, 348, "Tijesto s orasima", "kom", 10, 8, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Sastojci: 50 dkg krumpira, 15 dkg brašna, 3 dkg maslaca, 1 jaje, 50 dkg šljiva (marelice, marmelade), ulje, krušne mrvice, smeđi šećer ili kiselo vrhnje."
        mItem.Rows.Add(New Object() {1659, -1, 349, "Knedle sa šljivama", "kom", 12, 10, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Za pripremu sladoleda koristi se: 4 žumanjaka, 6 žlica šećera, 50 g čokolade, 3 dcl mljeka, 4 bjelanjka, 2 dcl vrhnja za šlag, sladoled od jagoda, 250 g jagoda, vrhnje za šlag, 4 žumanjka 6 žlica šećera i voćni jogurt od jagode."
        mItem.Rows.Add(New Object() {1660, -1, 350, "Sladoled", "kom", 15, 13, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Voćna salata priprema se od slijedećih sastojaka: 150 g banana, 150 g naranči, 250 g dinja, 200 g jabuka, 250 g krušaka, 250 g šljiva, 150 g grožđa, 5 žlica limunova soka, 1 vanilin šećer, 100 g pšeničnih klica i 3 žlice smeđeg šećera."
        mItem.Rows.Add(New Object() {1661, -1, 351, "Voćna salata", "kom", 25, 22, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Sastojak: 1 l mlijeka, 300 g kristal šećera, 2 vrećice vanilin šećera, malo limunove korice, 7 jaja, 2 žumanca, maslac i 200 g šećera."
        mItem.Rows.Add(New Object() {1662, -1, 352, "Rožada", "kom", 20, 16, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Sastojak: praline, 310 g oguljenih lješnjaka, 200g secera, semi-freddo, vanilija, 55 g šećera, 4 jaja (odvojeno žumance od bjelanjca), 500 g vrhnja i malo soli."
        mItem.Rows.Add(New Object() {1663, -1, 353, "Semifreddo", "kom", 25, 22, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Sastojci za Havana tortu su: narančina kora, 200 gr. brašna, 100 gr. margarina, 1 jaje, 1L mlijeka, 250 gr. sećera, 35 gr. želatina u prahu i 3 šlaga u prahu."
        mItem.Rows.Add(New Object() {1664, -1, 354, "Havana torta", "kom", 25, 22, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Sastojci: 3 jaja, 10 jušnih žlica kristal šećera (220 g), 13 jušnih žlica ulja (180 ml), 16 jušnih žlica brašna (300 g), 100 ml mlijeka, 1 prašak za pecivo. Za kremu se koristi: 250 g margarina, 100 g čokolade za kuhanje, rum i 200 ml mlijeka."
        mItem.Rows.Add(New Object() {1665, -1, 355, "Masaterini čupavci", "kom", 25, 22, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Tiramisu sastojci: krema, 4 jaja, 500g mascarpone 80g šećera u prahu, 250g piškota, 2 dcl slatke kave i 100g kakao praha."
        mItem.Rows.Add(New Object() {1666, -1, 356, "Tiramisu", "kom", 25, 22, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Sastojci torte su: 6 bijelanjaka, 140 g šećera, 175 g šećera u prahu i 1 kašika octa. Krema za premazivanje sastoji se od 4 dl slatkog vrhnja, 160 g tamne čokolade izlomljene na kockice i 4 žlice smeđjeg ruma."
        mItem.Rows.Add(New Object() {1667, -1, 357, "Meringue torta", "kom", 25, 22, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        mDesc = "Sastojci za čokoladni soufflee: 100 g tamne cokolade, 60 g maslaca, brašno, vanilijin šećer, kakao, 4 jaja i 50 g sećera."
        ' The last literal row. At this point the table holds 159 rows, and the two extra price
        ' columns have not yet been added.
        mItem.Rows.Add(New Object() {1668, -1, 358, "Čokoladni soufflee", "kom", 30, 26, 2, 209, DBNull.Value, 102, 303, DBNull.Value, Now, mDesc, mod_demoData_GetRandomBarCode(), 21, DBNull.Value, 1})

        ' Columns added after the rows exist start as DBNull in every existing row, so the loop
        ' below must fill them before the table is used.
        mItem.Columns.Add("ar_cijena_popust_2", System.Type.GetType("System.Double"))
        mItem.Columns.Add("ar_cijena_popust_3", System.Type.GetType("System.Double"))

        ' Obzirom da se podaci kopiraju i iz excela radi se update tabele
        For Each mItemRow As DataRow In mItem.Rows

            ' Most rows are entered with ar_id_pk -1. Copying SIMU_ID makes the key unique, and
            ' the order generator reads this key as wkss_artikal_id_fk.
            mItemRow("ar_id_pk") = mItemRow("SIMU_ID") ' Kopira se kolona za prikaz
            ' Both extra price levels equal the base price for every article.
            mItemRow("ar_cijena_popust_2") = mItemRow("ar_cijena")
            mItemRow("ar_cijena_popust_3") = mItemRow("ar_cijena")
            ' This overwrites the per-row issue place (303 or 304 above), so after the build every
            ' article points to 303.
            mItemRow("ar_mjesto_izdavanja_fk") = 303

        Next

        ' Returns 159 rows with 21 columns, keyed by ar_id_pk from 1250 to 1668, with gaps between
        ' the blocks.
        Return mItem


    End Function
#End Region
#Region "PNP"


    ''' <summary>
    ''' PNP groups with ids 110 and 111. gpnp_postotak is a String column, so the rates are stored
    ''' as text and must be converted before use in arithmetic.
    ''' </summary>
    Public Function mod_demoData_Get_PNP_Grupe_DataTable() As DataTable
        ' Built fresh on each call, with two rows.
        Dim mItem As New DataTable()

        mItem.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("gpnp_id_pk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("gpnp_name", System.Type.GetType("System.String"))
        ' Because this column is String, the Integer literals below are stored as their text form.
        mItem.Columns.Add("gpnp_postotak", System.Type.GetType("System.String"))
        ' The literal 0 is stored as "0" in the String column.
        mItem.Rows.Add(New Object() {110, 110, "PNP (0%)", 0})
        ' The literal 3 is stored as "3". Where an item uses this group, it enters the shared tax
        ' divisor as 100 + VAT + 3.
        mItem.Rows.Add(New Object() {111, 111, "PNP (3%)", 3})


        Return mItem
    End Function
#End Region
#Region "PDV"
    ''' <summary>
    ''' VAT groups with ids 101 to 103. Unlike the PNP table, the rate column here is Double.
    ''' </summary>
    Public Function mod_demoData_Get_PDV_Grupe_DataTable() As DataTable
        Dim mItem As New DataTable()

        mItem.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("gpdv_id_pk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("gpdv_name", System.Type.GetType("System.String"))
        mItem.Columns.Add("gpdv_postotak", System.Type.GetType("System.Double"))
        ' The 0% group is present, but no shipped article references it.
        mItem.Rows.Add(New Object() {101, 101, "PDV (0%)", 0})
        ' Every shipped article references this group.
        mItem.Rows.Add(New Object() {102, 102, "PDV (13%)", 13})
        ' The 25% group is not referenced by any shipped article row.
        mItem.Rows.Add(New Object() {103, 103, "PDV (25%)", 25})
        Return mItem

    End Function
#End Region
#Region "PRINTERS"
    ''' <summary>
    ''' Issue places with ids 301 to 304. Only 303 is used by articles after the article table's
    ''' final loop.
    ''' </summary>
    Public Function mod_demoData_Get_MjestaIzdavanja_DataTable() As DataTable
        Dim mItem As New DataTable()
        mItem.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("mi_id_pk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("mi_oznaka", System.Type.GetType("System.String"))
        mItem.Columns.Add("mi_note", System.Type.GetType("System.String"))
        mItem.Rows.Add(New Object() {301, 301, "Vanjski šank", "Šank u bašti"})
        mItem.Rows.Add(New Object() {302, 302, "Unutrašnji šank", "Šank u objektu"})
        ' With the shipped article data, this is the only row the item builder ever looks up, and
        ' its mi_oznaka becomes each item's label.
        mItem.Rows.Add(New Object() {303, 303, "Kuhinja 1", "Glavna kuhinja"})
        mItem.Rows.Add(New Object() {304, 304, "Kuhinja 2", "Mala kuhinja"})

        Return mItem
    End Function
#End Region
#Region "STOLOVI"
    ''' <summary>
    ''' Every row has -1 as st_id_pk. The table number goes into st_name, converted to text by the
    ''' String column, and the label goes into st_description. Rows are grouped by ts_id_fk 401 to
    ''' 404, each with a position and a shape id.
    ''' </summary>
    Public Function mod_demoData_Get_Stolovi_DataTable() As DataTable
        ' Built fresh on each call, with neither clock nor randomness, so every build gives
        ' identical rows.
        Dim mItem As New DataTable

        mItem.Columns.Add("st_id_pk", System.Type.GetType("System.Int32"))
        mItem.Columns.Add("st_name", System.Type.GetType("System.String"))
        mItem.Columns.Add("st_description", System.Type.GetType("System.String"))
        ' Positions are Doubles that only make sense within one ts_id_fk group. Rows in different
        ' groups reuse similar coordinates, for example table 1 at (50, 20) and table 17 at (30,
        ' 10).
        mItem.Columns.Add("st_pos_x", System.Type.GetType("System.Double"))
        mItem.Columns.Add("st_pos_y", System.Type.GetType("System.Double"))
        mItem.Columns.Add("ts_id_fk", System.Type.GetType("System.Int32"))
        ' st_shape_id takes values 1 to 6 for placed tables and -1 for the unplaced ones.
        mItem.Columns.Add("st_shape_id", System.Type.GetType("System.Int32"))


        ' Because every st_id_pk is -1, wks_stol_id_fk is -1 for every generated order, and tables
        ' are told apart only by st_name and st_description.
        mItem.Rows.Add(New Object() {-1, 1, "Stol 1", 50, 20, 401, 1})
        ' Group 401 holds tables 1 to 16.
        mItem.Rows.Add(New Object() {-1, 2, "Stol 2", 190, 20, 401, 1})
        mItem.Rows.Add(New Object() {-1, 3, "Stol 3", 330, 20, 401, 1})
        mItem.Rows.Add(New Object() {-1, 4, "Stol 4", 470, 20, 401, 1})
        mItem.Rows.Add(New Object() {-1, 5, "Stol 5", 220, 370, 401, 1})
        mItem.Rows.Add(New Object() {-1, 6, "Stol 6", 360, 370, 401, 1})
        mItem.Rows.Add(New Object() {-1, 7, "Stol 7", 500, 370, 401, 1})
        mItem.Rows.Add(New Object() {-1, 8, "Stol 8", 635, 370, 401, 1})
        mItem.Rows.Add(New Object() {-1, 9, "Stol 9", 630, 10, 401, 3})
        mItem.Rows.Add(New Object() {-1, 10, "Stol 10", 795, 10, 401, 3})
        mItem.Rows.Add(New Object() {-1, 11, "Stol 11", 815, 175, 401, 4})
        mItem.Rows.Add(New Object() {-1, 12, "Stol 12", 815, 335, 401, 4})
        mItem.Rows.Add(New Object() {-1, 13, "Stol 13", 15, 315, 401, 5})
        mItem.Rows.Add(New Object() {-1, 14, "Stol 14", 15, 140, 401, 6})
        mItem.Rows.Add(New Object() {-1, 15, "Stol 15", 275, 160, 401, 2})
        mItem.Rows.Add(New Object() {-1, 16, "Stol 16", 545, 160, 401, 2})

        ' Group 402 holds tables 17 to 31.
        mItem.Rows.Add(New Object() {-1, 17, "Stol 17", 30, 10, 402, 1})
        mItem.Rows.Add(New Object() {-1, 18, "Stol 18", 170, 10, 402, 1})
        mItem.Rows.Add(New Object() {-1, 19, "Stol 19", 310, 10, 402, 1})
        mItem.Rows.Add(New Object() {-1, 20, "Stol 20", 450, 10, 402, 1})
        mItem.Rows.Add(New Object() {-1, 21, "Stol 21", 575, 10, 402, 1})
        mItem.Rows.Add(New Object() {-1, 22, "Stol 22", 700, 10, 402, 1})
        mItem.Rows.Add(New Object() {-1, 23, "Stol 23", 825, 10, 402, 1})
        mItem.Rows.Add(New Object() {-1, 24, "Stol 24", 825, 130, 402, 1})
        mItem.Rows.Add(New Object() {-1, 25, "Stol 25", 825, 250, 402, 1})
        mItem.Rows.Add(New Object() {-1, 26, "Stol 26", 825, 370, 402, 1})
        mItem.Rows.Add(New Object() {-1, 27, "Stol 27", 75, 160, 402, 2})
        mItem.Rows.Add(New Object() {-1, 28, "Stol 28", 330, 160, 402, 2})
        mItem.Rows.Add(New Object() {-1, 29, "Stol 29", 575, 160, 402, 2})
        mItem.Rows.Add(New Object() {-1, 30, "Stol 30", 565, 370, 402, 1})
        mItem.Rows.Add(New Object() {-1, 31, "Stol 31", 695, 370, 402, 1})

        ' Group 403 holds tables 32 to 42 and uses only shapes 3 and 4.
        mItem.Rows.Add(New Object() {-1, 32, "Stol 32", 25, 25, 403, 3})
        mItem.Rows.Add(New Object() {-1, 33, "Stol 33", 290, 25, 403, 3})
        mItem.Rows.Add(New Object() {-1, 34, "Stol 34", 560, 25, 403, 3})
        mItem.Rows.Add(New Object() {-1, 35, "Stol 35", 810, 25, 403, 4})
        mItem.Rows.Add(New Object() {-1, 36, "Stol 36", 25, 190, 403, 3})
        mItem.Rows.Add(New Object() {-1, 37, "Stol 37", 290, 190, 403, 3})
        mItem.Rows.Add(New Object() {-1, 38, "Stol 38", 560, 190, 403, 3})
        mItem.Rows.Add(New Object() {-1, 39, "Stol 39", 810, 175, 403, 4})
        mItem.Rows.Add(New Object() {-1, 40, "Stol 40", 165, 350, 403, 4})
        mItem.Rows.Add(New Object() {-1, 41, "Stol 41", 420, 350, 403, 4})
        mItem.Rows.Add(New Object() {-1, 42, "Stol 42", 695, 350, 403, 4})

        ' Group 404 holds tables 43 to 57.
        mItem.Rows.Add(New Object() {-1, 43, "Stol 43", 30, 15, 404, 5})
        mItem.Rows.Add(New Object() {-1, 44, "Stol 44", 280, 15, 404, 5})
        mItem.Rows.Add(New Object() {-1, 45, "Stol 45", 525, 15, 404, 5})
        mItem.Rows.Add(New Object() {-1, 46, "Stol 46", 765, 15, 404, 5})
        mItem.Rows.Add(New Object() {-1, 47, "Stol 47", 35, 320, 404, 6})
        mItem.Rows.Add(New Object() {-1, 48, "Stol 48", 275, 320, 404, 6})
        mItem.Rows.Add(New Object() {-1, 49, "Stol 49", 530, 320, 404, 6})
        mItem.Rows.Add(New Object() {-1, 50, "Stol 50", 770, 320, 404, 6})
        mItem.Rows.Add(New Object() {-1, 51, "Stol 51", 30, 200, 404, 1})
        mItem.Rows.Add(New Object() {-1, 52, "Stol 52", 165, 200, 404, 1})
        mItem.Rows.Add(New Object() {-1, 53, "Stol 53", 295, 200, 404, 1})
        mItem.Rows.Add(New Object() {-1, 54, "Stol 54", 425, 200, 404, 1})
        mItem.Rows.Add(New Object() {-1, 55, "Stol 55", 560, 200, 404, 1})
        mItem.Rows.Add(New Object() {-1, 56, "Stol 56", 695, 200, 404, 1})
        mItem.Rows.Add(New Object() {-1, 57, "Stol 57", 830, 200, 404, 1})

        ' Tables 58 to 100 get -1 for position, ts_id_fk and shape, so they carry no layout
        ' placement. The table ends with 100 rows.
        For i As Integer = 58 To 100
            ' st_name receives i, converted to text by its column, and st_description receives the
            ' concatenated label, "Stol 58" to "Stol 100".
            mItem.Rows.Add(New Object() {-1, i, "Stol " & i, -1, -1, -1, -1})
        Next

        ' Returns 100 rows, so the table picker draws an index from 0 to 99.
        Return mItem
    End Function
#End Region
#Region "RANDOMS"
    ''' <summary>
    ''' Returns a 12-character digit string whose first digit is never 0. On any exception it
    ''' returns an empty string rather than throwing.
    ''' </summary>
    Private Function mod_demoData_GetRandomBarCode() As String

        ' Stays unassigned until the Try either builds the full string or falls into the Catch.
        Dim Return_BarCode As String


        Try
            Dim mStrItem As String = ""
            Dim mNumItem As Integer = 0
            ' Next(1, 10) yields 1 to 9, which is why the leading digit is never 0.
            mNumItem = My_Random.Next(1, 10)
            mStrItem = mStrItem & mNumItem.ToString()

            ' 0 To 10 is inclusive, so eleven digits follow the leading one.
            For i As Integer = 0 To 10
                ' Next(0, 10) yields a digit from 0 to 9 for each of the eleven remaining
                ' positions.
                mNumItem = My_Random.Next(0, 10)
                mStrItem = mStrItem & mNumItem.ToString()
            Next
            Return_BarCode = mStrItem

        Catch ex As Exception
            ' If this path is taken, the article row stores an empty barcode, and nothing in this
            ' module checks for that.
            Return_BarCode = ""
        End Try

        Return Return_BarCode

    End Function
    ''' <summary>
    ''' Linear scan that returns the first row with a matching gpdv_id_pk, or Nothing when none
    ''' matches. Callers that index the result must pass an id present in the table.
    ''' </summary>
    Public Function mod_demoData_Get_DataRow_PDV_BY_ID(in_ID As Integer) As DataRow

        ' Stays Nothing when the loop finds no match, and that Nothing is the not-found result.
        Dim Return_Row As DataRow = Nothing
        Dim mId As Integer
        For Each Row_PDV As DataRow In Pub_DTable_Demo_GRUPE_PDV.Rows

            ' Each id passes through the integer converter before the comparison, so the match is
            ' numeric.
            mId = mod_convert_data_DB_To_APP_Get_INTEGER(Row_PDV("gpdv_id_pk"))
            If mId = in_ID Then
                Return_Row = Row_PDV
                ' Exit For stops at the first match, so if ids were duplicated, only the earliest
                ' such row would ever be returned.
                Exit For
            End If
        Next


        Return Return_Row
    End Function
    ''' <summary>
    ''' Same contract as the VAT lookup: first match on gpnp_id_pk, or Nothing.
    ''' </summary>
    Public Function mod_demoData_Get_DataRow_PNP_BY_ID(in_ID As Integer) As DataRow

        Dim Return_Row As DataRow = Nothing
        Dim mId As Integer
        For Each Row_PNP As DataRow In Pub_DTable_Demo_GRUPE_PNP.Rows

            mId = mod_convert_data_DB_To_APP_Get_INTEGER(Row_PNP("gpnp_id_pk"))
            ' Compared as Integer. The PNP table keeps its ids in an Int32 column even though its
            ' rate column is text.
            If mId = in_ID Then
                Return_Row = Row_PNP
                Exit For
            End If
        Next


        Return Return_Row
    End Function
    ''' <summary>
    ''' Same contract: first match on mi_id_pk, or Nothing. The item builder indexes the result, so
    ''' an unknown id other than -1 throws there.
    ''' </summary>
    Public Function mod_demoData_Get_DataRow_MJESTO_IZDAVANJA_BY_ID(in_ID As Integer) As DataRow

        Dim Return_Row As DataRow = Nothing
        Dim mId As Integer
        ' At most four rows are scanned with the shipped issue-place table.
        For Each Row_MI As DataRow In Pub_DTable_Demo_MJESTO_IZDAVANJA.Rows

            mId = mod_convert_data_DB_To_APP_Get_INTEGER(Row_MI("mi_id_pk"))
            If mId = in_ID Then
                Return_Row = Row_MI
                Exit For
            End If
        Next


        Return Return_Row
    End Function
    ''' <summary>
    ''' Picks a row by random index. An empty table makes the row lookup throw
    ''' IndexOutOfRangeException. The same waiter can be drawn for many orders.
    ''' </summary>
    Public Function mod_demoData_Get_DataRow_Random_KONOBAR() As DataRow

        ' Konobari Row
        Dim mItemMax As Integer = Pub_DTable_Demo_KONOBARI.Rows.Count
        ' Next(0, 10) over the ten waiters yields 0 to 9. If the table had no rows, Next(0, 0)
        ' would return 0 without throwing, and Rows(0) on the next line would fail instead.
        Dim mRandom As Integer = My_Random.Next(0, mItemMax)
        ' Returns the live row from the lookup table, not a copy, so changing its fields would
        ' change the lookup table too.
        Return Pub_DTable_Demo_KONOBARI.Rows(mRandom)


    End Function
    ''' <summary>
    ''' Same picking rule as for waiters. An empty table table throws, and one table can serve
    ''' several orders at once.
    ''' </summary>
    Public Function mod_demoData_Get_DataRow_Random_STOL() As DataRow

        Dim mItemMax As Integer = Pub_DTable_Demo_STOLOVI.Rows.Count
        ' With 100 rows the index is 0 to 99, so table numbers are picked uniformly.
        Dim mRandom As Integer = My_Random.Next(0, mItemMax)
        Return Pub_DTable_Demo_STOLOVI.Rows(mRandom)


    End Function
    ''' <summary>
    ''' Same picking rule. The same article can appear more than once in one order, as separate
    ''' rows.
    ''' </summary>
    Public Function mod_demoData_Get_DataRow_Random_ARTIKAL() As DataRow

        Dim mItemMax As Integer = Pub_DTable_Demo_ARTIKLI.Rows.Count
        ' With 159 rows the index is 0 to 158, so each article has a 1 in 159 chance per item.
        Dim mRandom As Integer = My_Random.Next(0, mItemMax)
        Return Pub_DTable_Demo_ARTIKLI.Rows(mRandom)


    End Function

    ''' <summary>
    ''' Whole quantities from 1 to 11, returned as Double to match wkss_kolicina.
    ''' </summary>
    Public Function mod_demoData_Get_Double_Random_KOLICINA() As Double
        ' Next(1, 12) yields 1 to 11. The Integer widens to Double on return, so 4 becomes 4.0.
        Dim mItem As Integer = My_Random.Next(1, 12)
        Return mItem
    End Function
    ''' <summary>
    ''' Next(1, 100) yields 1 to 99. Values 1 to 20 give a 10% discount and the rest give 0, so
    ''' about one item in five (20 of 99) is discounted. The result is a percentage, not a fraction,
    ''' and callers divide by 100 minus it.
    ''' </summary>
    Public Function mod_demoData_Get_Double_Random_POPUST() As Double
        ' Next(1, 100) never returns 0 or 100, so the threshold of 20 selects 20 of the 99
        ' possible values.
        Dim mItem As Integer = My_Random.Next(1, 100)
        If mItem > 20 Then
            mItem = 0
        Else
            ' The only non-zero discount this generator can return is 10.
            mItem = 10
        End If
        Return mItem

    End Function
    ''' <summary>
    ''' Draws 0 to 99. Values below 30 each select one fixed note, so about 30% of items carry a
    ''' note and the rest an empty string. A new note branch only becomes reachable if the 30
    ''' threshold is raised with it.
    ''' </summary>
    Public Function mod_demoData_Get_String_Random_NAPOMENA() As String
        ' Each of the thirty values from 0 to 29 maps to exactly one note, so each note has a 1 in
        ' 100 chance per item.
        Dim mRand As Integer = My_Random.Next(0, 100)
        Dim mItem As String = ""
        ' If this bound is raised without adding a branch, the new values reach the inner Else and
        ' return an empty string.
        If mRand < 30 Then
            If mRand = 0 Then
                mItem = "Manje pečeno."
            ElseIf mRand = 1 Then
                mItem = "Više pečeno."
            ElseIf mRand = 2 Then
                mItem = "Porcija bez dodataka."
            ElseIf mRand = 3 Then
                mItem = "Ekstra porcija salate."
            ElseIf mRand = 4 Then
                mItem = "Veća porcija kiselog kupusa."
            ElseIf mRand = 5 Then
                mItem = "Sa dodatno zapečenim kruhom."
            ElseIf mRand = 6 Then
                mItem = "Pripremiti na otopljenom maslacu."
            ElseIf mRand = 7 Then
                mItem = "Narezati na odreske i zarezana uz rub."
            ElseIf mRand = 8 Then
                mItem = "Malo veća porcija priloga."
            ElseIf mRand = 9 Then
                mItem = "Prelijeti sa maslinovim uljem."
            ElseIf mRand = 10 Then
                mItem = "Narezati prilog na kockice."
            ElseIf mRand = 11 Then
                mItem = "Narezati na kolutiće bez soli."
            ElseIf mRand = 12 Then
                mItem = "Pohani krumpir za prilog."
            ElseIf mRand = 13 Then
                mItem = "Ekstra crvena paprika."
            ElseIf mRand = 14 Then
                mItem = "Pripremu sa maslacom bez ulja."
            ElseIf mRand = 15 Then
                mItem = "Koristiti integralno brašno."
            ElseIf mRand = 16 Then
                mItem = "Ekstra žlica Vegete."
            ElseIf mRand = 17 Then
                mItem = "Pomiješati s mirisnim travama."
            ElseIf mRand = 18 Then
                mItem = "Prelijeti sa limunovim sokom."
            ElseIf mRand = 19 Then
                mItem = "Bez soli i papra."
            ElseIf mRand = 20 Then
                mItem = "Ekstra špek narezani na trake."
            ElseIf mRand = 21 Then
                mItem = "Popržiti na maslinovom ulju."
            ElseIf mRand = 22 Then
                mItem = "Isjeckati mladi luk."
            ElseIf mRand = 23 Then
                mItem = "Bez lista kupusa."
            ElseIf mRand = 24 Then
                mItem = "Dodatna porcija senfa."
            ElseIf mRand = 25 Then
                mItem = "Extra sira za prilog."
            ElseIf mRand = 26 Then
                mItem = "Prilog jaja bez žumanjka."
            ElseIf mRand = 27 Then
                mItem = "Parmezan i ketchup posebno."
            ElseIf mRand = 28 Then
                mItem = "Bez tartara i posebno majoneza."
            ElseIf mRand = 29 Then
                mItem = "Bez ulja i začina."
            Else
                mItem = ""
            End If
        Else
            ' Values from 30 to 99, 70 of the 100, give no note.
            mItem = ""
        End If
        Return mItem
    End Function
    ''' <summary>
    ''' Draws 1 to 99 and returns True for 1 to 20, about one order in five.
    ''' </summary>
    Public Function mod_demoData_Get_Boolean_Random_IS_USED() As Boolean
        ' Next(1, 100) yields 1 to 99, and 20 of those 99 values return True.
        Dim mItem As Integer = My_Random.Next(1, 100)
        If mItem > 20 Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Issue time falls 40 to 79 minutes before Now, because the upper bound of Random.Next is
    ''' exclusive. All times are relative to the clock at generation, so two calls a minute apart
    ''' give different times.
    ''' </summary>
    Public Function mod_demoData_Get_Boolean_Random_VRIJEME_IZDAVANJA() As DateTime
        ' Next(40, 80) yields an offset of 40 to 79 minutes.
        Dim Random_Minuti01 As Integer = My_Random.Next(40, 80)
        ' The offset is negated so that AddMinutes moves back in time: a draw of 55 gives Now
        ' minus 55 minutes.
        Random_Minuti01 = Random_Minuti01 * -1
        ' Uses the local time from Now, so the result is not UTC.
        Dim Vrijeme As Date = Now.AddMinutes(Random_Minuti01)
        Return Vrijeme
    End Function
    ''' <summary>
    ''' Draws 0 to 99 and compares it with var_Demo_POSTOTAK_POPUNJENOSTI, so the default 50 gives a
    ''' ready time to about half the items. The ready time is 10 to 39 minutes after issue. Issue is
    ''' at least 40 minutes before Now, so a drawn ready time always lies in the past at the moment
    ''' of generation.
    ''' </summary>
    Public Function mod_demoData_Get_Boolean_Random_VRIJEME_SPREMNOSTI(in_Vrijeme_izdavanja As Date) As DateTime
        Dim Vrijeme_Spremnosti As Date

        ' Drawn for every item before the decision, so each call advances the shared generator by
        ' one value, or by two when a ready time is chosen.
        Dim Random_Popunjenost As Integer = My_Random.Next(0, 100)
        If Random_Popunjenost < var_Demo_POSTOTAK_POPUNJENOSTI Then
            ' Next(10, 40) yields 10 to 39 minutes after issue.
            Dim Random_Minuti02 As Integer = My_Random.Next(10, 40)
            ' The latest possible case is an issue 40 minutes before Now plus 39 minutes, which
            ' gives a ready time 1 minute before Now.
            Vrijeme_Spremnosti = in_Vrijeme_izdavanja.AddMinutes(Random_Minuti02)
        Else
            ' Nothing assigned to a Date is its default value, the minimum DateTime, not DBNull.
            ' Callers receive that value for items without a ready time.
            Vrijeme_Spremnosti = Nothing
        End If

        Return Vrijeme_Spremnosti
    End Function
    ''' <summary>
    ''' The item count comes from the two public bounds and is never below OD, so with OD at 1 or
    ''' more every order has at least one item.
    ''' </summary>
    Public Function mod_demoData_Get_Integer_Random_BROJ_STAVKI() As Integer
        ' With the defaults, Next(1, 15) gives 1 to 14. If OD is greater than DO, Next throws
        ' ArgumentOutOfRangeException here, inside the order loop, and the partly filled result
        ' table is never returned.
        Dim mItem As Integer = My_Random.Next(var_Demo_BROJ_STAVKI_OD, var_Demo_BROJ_STAVKI_DO)
        Return mItem
    End Function

#End Region


End Module
