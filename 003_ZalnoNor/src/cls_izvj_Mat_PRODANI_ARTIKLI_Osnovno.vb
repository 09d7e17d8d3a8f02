''' <summary>
''' Holds the data for a sold-articles report over either one day or a date range. Each constructor
''' takes a table of article sales rows and a table of raw tax recap rows, then calls Init_ALL.
''' Init_ALL splits both tables by category code 1 to 4 into per-category tables and views. It also
''' merges the recap rows into RekapitulacijaPoreza_DTable_FULL by tax id pair and sums per-category
''' and grand totals into the public v_ fields. Fill_RekapitulacijaPoreza_Ukupno is not called by
''' the constructors; when called afterwards, it turns the merged rows into one row per tax. Errors
''' are logged, not rethrown.
''' </summary>
Public Class cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno

    'PERIOD TIP
    Public enum_PeriodType As mod_CONSTANTS.Enum_Period_Type

    'PERIOD VRIJEME - IZVJESTAJ NA JEDAN DAN
    Public SelDate As Date

    'PERIOD VRIJEME - IZVJESTAJ OD-DO
    Public SelDate_Start As Date
    ''' <summary>
    ''' Only the range constructor sets SelDate_Start and SelDate_End, and only the single-day
    ''' constructor sets SelDate; the unset ones keep the Date default. No code in this class reads
    ''' any of the three dates.
    ''' </summary>
    Public SelDate_End As Date

    'Articles for selected Date (Day)
    Public ArticlesDTable As DataTable

    ''' <summary>
    ''' Receives four tables in Init_ALL in a fixed order: table_pice, table_hrana, table_ostalo,
    ''' table_trgovina. Code below reaches them by index 0 to 3, so that order must not change.
    ''' </summary>
    Public ArticlesDSet As New DataSet
    ''' <summary>
    ''' Init_ALL replaces this with the DefaultView of the caller's ArticlesDTable. It therefore
    ''' shows every input row, including rows whose category is outside 1 to 4. Sorting or filtering
    ''' it changes that same shared view of the caller's table.
    ''' </summary>
    Public ArticlesDView_FULL As New DataView
    ''' <summary>
    ''' The DataView objects created on these four lines are replaced in Init_ALL by the DefaultView
    ''' of ArticlesDSet tables 0 to 3.
    ''' </summary>
    Public ArticlesDView_PICE As New DataView
    Public ArticlesDView_HRANA As New DataView
    Public ArticlesDView_OSTALO As New DataView
    Public ArticlesDView_TRGOVINA As New DataView

    'Articles - REKAPITULACIJA
    Public RekapitulacijaPoreza_DTable_RAW As DataTable

    'Articles - REKAPITULACIJA IP SUMARNO
    Public RekapitulacijaPoreza_DTable_FULL As New DataTable
    ''' <summary>
    ''' The four category recap tables get plain, unmerged copies of raw recap rows with syak_id_pk
    ''' 1 to 4, so one tax pair can appear in several rows. Their sums feed the v_ fields.
    ''' RekapitulacijaPoreza_DTable_FULL, declared above, instead holds one merged row per tax id
    ''' pair.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable_PICE As New DataTable
    Public RekapitulacijaPoreza_DTable_HRANA As New DataTable
    Public RekapitulacijaPoreza_DTable_OSTALO As New DataTable
    Public RekapitulacijaPoreza_DTable_TRGOVINA As New DataTable

    ''' <summary>
    ''' Created with five columns by both constructors after Init_ALL. Only
    ''' Fill_RekapitulacijaPoreza_Ukupno fills it: one row per distinct tax id, name and rounded
    ''' percent, with base and tax summed.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
    ''' <summary>
    ''' Stays Nothing until Fill_RekapitulacijaPoreza_Ukupno reaches the end of its loop. If that
    ''' method throws first, it remains unset.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView

    ''' <summary>
    ''' Starts at zero and is only ever added to, in Init_ALL, from the rows of
    ''' RekapitulacijaPoreza_DTable_PICE. Running Init_ALL again on the same instance would add the
    ''' sums a second time.
    ''' </summary>
    Public v_PICE_OSNOVICA As Double = 0
    Public v_PICE_PDV As Double = 0
    Public v_PICE_PNP As Double = 0
    Public v_PICE_TOTAL As Double = 0

    ''' <summary>
    ''' Summed the same way, from RekapitulacijaPoreza_DTable_HRANA only.
    ''' </summary>
    Public v_HRANA_OSNOVICA As Double = 0
    Public v_HRANA_PDV As Double = 0
    Public v_HRANA_PNP As Double = 0
    Public v_HRANA_TOTAL As Double = 0

    ''' <summary>
    ''' Summed from RekapitulacijaPoreza_DTable_OSTALO only.
    ''' </summary>
    Public v_OSTALO_OSNOVICA As Double = 0
    Public v_OSTALO_PDV As Double = 0
    Public v_OSTALO_PNP As Double = 0
    Public v_OSTALO_TOTAL As Double = 0

    ''' <summary>
    ''' Summed from RekapitulacijaPoreza_DTable_TRGOVINA only.
    ''' </summary>
    Public v_TRGOVINA_OSNOVICA As Double = 0
    Public v_TRGOVINA_PDV As Double = 0
    Public v_TRGOVINA_PNP As Double = 0
    Public v_TRGOVINA_TOTAL As Double = 0

    ''' <summary>
    ''' Grand totals are the sums of the four category totals, not of
    ''' RekapitulacijaPoreza_DTable_FULL. Recap rows whose syak_id_pk is outside 1 to 4 reach FULL
    ''' but not these fields. Example: raw rows with syak_id_pk 1 (TOTAL 100) and 7 (TOTAL 40) give
    ''' FULL TOTAL sums of 140, but v__T_O_T_A_L is 100.
    ''' </summary>
    Public v__T_O_T_A_L__OSNOVICA As Double = 0
    Public v__T_O_T_A_L__PDV As Double = 0
    Public v__T_O_T_A_L__PNP As Double = 0
    Public v__T_O_T_A_L As Double = 0

    'CURRENTLY using ID OF THE COLUMN FOR SORTING
    Public SortBy_Index As Integer
    ''' <summary>
    ''' Both constructors set these to 0 and ""; no code in this class reads them.
    ''' </summary>
    Public SortBy_Description As String

    'CONSTRACTOR FOR PERIOD DAY
    Public Sub New(ByVal InitDTable As DataTable, ByVal RekapitulacijaDTable As DataTable, ByVal InDate As Date)

        'PERIOD TIP - DAY
        SelDate = InDate
        ' Stores the caller's table references, so ArticlesDTable and
        ' RekapitulacijaPoreza_DTable_RAW are the caller's own objects. Both must be assigned
        ' before Init_ALL, which reads them.
        ArticlesDTable = InitDTable
        RekapitulacijaPoreza_DTable_RAW = RekapitulacijaDTable

        'CREATE DATA STRUCTURES FROM PASED DATA OBJECT - DATATABLE
        Init_ALL()

        'DEFAULT SORTING --> BY WHO IS WHO
        SortBy_Index = 0
        SortBy_Description = ""

        'INIT REKAPITULACIJA POREZA - UKUPNO
        RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
        ' Created after Init_ALL, which never touches it. Fill_RekapitulacijaPoreza_Ukupno adds
        ' rows by position, so these five columns must stay in this order: ID, name, postotak,
        ' osnovica, porez.
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))

    End Sub

    'CONSTRACTOR FOR PERIOD OD-DO
    Public Sub New(ByVal InitDTable As DataTable, ByVal RekapitulacijaDTable As DataTable, ByVal InDateStart As Date, ByVal InDateEnd As Date)

        'PERIOD OD DO
        SelDate_Start = InDateStart
        ' Same setup as the single-day constructor except for the dates. SelDate keeps its
        ' default, and neither constructor assigns enum_PeriodType.
        SelDate_End = InDateEnd

        ' Table references must be set before Init_ALL runs on the next step, exactly as in the
        ' single-day constructor.
        ArticlesDTable = InitDTable
        RekapitulacijaPoreza_DTable_RAW = RekapitulacijaDTable

        'CREATE DATA STRUCTURES FROM PASED DATA OBJECT - DATATABLE
        Init_ALL()

        'DEFAULT SORTING --> BY WHO IS WHO
        SortBy_Index = 0
        SortBy_Description = ""

        'INIT REKAPITULACIJA POREZA - UKUPNO
        RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
        ' Must match the columns created in the single-day constructor, because the summary code
        ' works the same whichever constructor built the object.
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))

    End Sub

    'INIT ALL --> SUB DATA STRUCTURES
    Public Sub Init_ALL()

        ' Each constructor calls Init_ALL once. It builds four empty article tables with the same
        ' eleven columns and copies each input row into the table for its ar_kategorija_fk. It
        ' then builds five recap tables with the same twelve columns, merges and splits the raw
        ' recap rows, and sums category totals. Any exception stops the work at that point and is
        ' only logged, so some tables may be filled while totals stay zero. A second call on the
        ' same instance fails when ArticlesDSet is given a table name it already holds.
        Try
            'INIT TABLES - Divide data into 4 separate tables
            Dim table_pice As New DataTable
            ' Rows.Add in the copy loop fills columns by position in this order. Adding, removing
            ' or reordering a column needs the same change in all four copy calls.
            table_pice.TableName = "table_pice"
            table_pice.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            table_pice.Columns.Add("ar_naziv", Type.GetType("System.String"))
            table_pice.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            table_pice.Columns.Add("Kolicina", Type.GetType("System.Double"))
            table_pice.Columns.Add("Total", Type.GetType("System.Double"))
            table_pice.Columns.Add("PDV", Type.GetType("System.Double"))
            table_pice.Columns.Add("PNP", Type.GetType("System.Double"))
            table_pice.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
            'UP GRADED
            table_pice.Columns.Add("syak_name", Type.GetType("System.String"))
            table_pice.Columns.Add("gpdv_name", Type.GetType("System.String"))
            table_pice.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

            ' Same layout as table_pice; the four tables differ only by TableName and by which
            ' category code fills them.
            Dim table_hrana As New DataTable
            table_hrana.TableName = "table_hrana"
            table_hrana.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            table_hrana.Columns.Add("ar_naziv", Type.GetType("System.String"))
            table_hrana.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            table_hrana.Columns.Add("Kolicina", Type.GetType("System.Double"))
            table_hrana.Columns.Add("Total", Type.GetType("System.Double"))
            table_hrana.Columns.Add("PDV", Type.GetType("System.Double"))
            table_hrana.Columns.Add("PNP", Type.GetType("System.Double"))
            table_hrana.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
            'UP GRADED
            table_hrana.Columns.Add("syak_name", Type.GetType("System.String"))
            table_hrana.Columns.Add("gpdv_name", Type.GetType("System.String"))
            table_hrana.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

            Dim table_ostalo As New DataTable
            table_ostalo.TableName = "table_ostalo"
            table_ostalo.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            table_ostalo.Columns.Add("ar_naziv", Type.GetType("System.String"))
            table_ostalo.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            table_ostalo.Columns.Add("Kolicina", Type.GetType("System.Double"))
            table_ostalo.Columns.Add("Total", Type.GetType("System.Double"))
            table_ostalo.Columns.Add("PDV", Type.GetType("System.Double"))
            table_ostalo.Columns.Add("PNP", Type.GetType("System.Double"))
            table_ostalo.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
            'UP GRADED
            table_ostalo.Columns.Add("syak_name", Type.GetType("System.String"))
            table_ostalo.Columns.Add("gpdv_name", Type.GetType("System.String"))
            table_ostalo.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

            Dim table_trgovina As New DataTable
            table_trgovina.TableName = "table_trgovina"
            table_trgovina.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            table_trgovina.Columns.Add("ar_naziv", Type.GetType("System.String"))
            table_trgovina.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            table_trgovina.Columns.Add("Kolicina", Type.GetType("System.Double"))
            table_trgovina.Columns.Add("Total", Type.GetType("System.Double"))
            table_trgovina.Columns.Add("PDV", Type.GetType("System.Double"))
            table_trgovina.Columns.Add("PNP", Type.GetType("System.Double"))
            table_trgovina.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
            'UP GRADED
            table_trgovina.Columns.Add("syak_name", Type.GetType("System.String"))
            table_trgovina.Columns.Add("gpdv_name", Type.GetType("System.String"))
            table_trgovina.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

            ' The order of these four adds fixes the indexes 0 to 3 used in the Select below and
            ' in the view assignments.
            ArticlesDSet.Tables.Add(table_pice)
            ArticlesDSet.Tables.Add(table_hrana)
            ArticlesDSet.Tables.Add(table_ostalo)
            ArticlesDSet.Tables.Add(table_trgovina)



            'POPULATE DATA SET
            Dim i As Integer
            ' rows_total is reused later for the raw recap table's row count.
            Dim rows_total As Integer

            ' An empty input table gives no iterations, leaving the four article tables present
            ' but empty. If ArticlesDTable is Nothing, this line throws before any recap table is
            ' built.
            rows_total = ArticlesDTable.Rows.Count

            For i = 0 To rows_total - 1

                ' Rows are routed by ar_kategorija_fk after conversion through
                ' mod_convert_data_DB_To_APP_Get_INTEGER. Only 1 to 4 have a case, so a row with
                ' any other value is copied nowhere. Example: a category 5 row is visible in
                ' ArticlesDView_FULL but in none of the four category views.
                Select Case mod_convert_data_DB_To_APP_Get_INTEGER(ArticlesDTable.Rows(i)("ar_kategorija_fk"))

                    ' Category 1 goes to index 0 (table_pice). Values are passed as-is, and
                    ' Rows.Add converts each to its column type (Int32 or Double for numbers).
                    ' DBNull is accepted because new columns allow nulls by default; a value that
                    ' cannot be converted makes Rows.Add throw.
                    Case 1

                        'IMPLEMENTACIJA SA POREZIMA
                        ArticlesDSet.Tables(0).Rows.Add(ArticlesDTable.Rows(i)("ar_sifra"), _
                                                        ArticlesDTable.Rows(i)("ar_naziv"), _
                                                        ArticlesDTable.Rows(i)("ar_cijena"), _
                                                        ArticlesDTable.Rows(i)("Kolicina"), _
                                                        ArticlesDTable.Rows(i)("Total"), _
                                                        ArticlesDTable.Rows(i)("PDV"), _
                                                        ArticlesDTable.Rows(i)("PNP"), _
                                                        ArticlesDTable.Rows(i)("ar_kategorija_fk"), _
                                                        ArticlesDTable.Rows(i)("syak_name"), _
                                                        ArticlesDTable.Rows(i)("gpdv_name"), _
                                                        ArticlesDTable.Rows(i)("gpdv_postotak"))

                    ' Category 2 goes to index 1 (table_hrana).
                    Case 2

                        'IMPLEMENTACIJA SA POREZIMA
                        ArticlesDSet.Tables(1).Rows.Add(ArticlesDTable.Rows(i)("ar_sifra"), _
                                                        ArticlesDTable.Rows(i)("ar_naziv"), _
                                                        ArticlesDTable.Rows(i)("ar_cijena"), _
                                                        ArticlesDTable.Rows(i)("Kolicina"), _
                                                        ArticlesDTable.Rows(i)("Total"), _
                                                        ArticlesDTable.Rows(i)("PDV"), _
                                                        ArticlesDTable.Rows(i)("PNP"), _
                                                        ArticlesDTable.Rows(i)("ar_kategorija_fk"), _
                                                        ArticlesDTable.Rows(i)("syak_name"), _
                                                        ArticlesDTable.Rows(i)("gpdv_name"), _
                                                        ArticlesDTable.Rows(i)("gpdv_postotak"))

                    ' Category 3 goes to index 2 (table_ostalo).
                    Case 3

                        'IMPLEMENTACIJA SA POREZIMA
                        ArticlesDSet.Tables(2).Rows.Add(ArticlesDTable.Rows(i)("ar_sifra"), _
                                                        ArticlesDTable.Rows(i)("ar_naziv"), _
                                                        ArticlesDTable.Rows(i)("ar_cijena"), _
                                                        ArticlesDTable.Rows(i)("Kolicina"), _
                                                        ArticlesDTable.Rows(i)("Total"), _
                                                        ArticlesDTable.Rows(i)("PDV"), _
                                                        ArticlesDTable.Rows(i)("PNP"), _
                                                        ArticlesDTable.Rows(i)("ar_kategorija_fk"), _
                                                        ArticlesDTable.Rows(i)("syak_name"), _
                                                        ArticlesDTable.Rows(i)("gpdv_name"), _
                                                        ArticlesDTable.Rows(i)("gpdv_postotak"))

                    ' Category 4 goes to index 3 (table_trgovina).
                    Case 4

                        'IMPLEMENTACIJA SA POREZIMA
                        ArticlesDSet.Tables(3).Rows.Add(ArticlesDTable.Rows(i)("ar_sifra"), _
                                                        ArticlesDTable.Rows(i)("ar_naziv"), _
                                                        ArticlesDTable.Rows(i)("ar_cijena"), _
                                                        ArticlesDTable.Rows(i)("Kolicina"), _
                                                        ArticlesDTable.Rows(i)("Total"), _
                                                        ArticlesDTable.Rows(i)("PDV"), _
                                                        ArticlesDTable.Rows(i)("PNP"), _
                                                        ArticlesDTable.Rows(i)("ar_kategorija_fk"), _
                                                        ArticlesDTable.Rows(i)("syak_name"), _
                                                        ArticlesDTable.Rows(i)("gpdv_name"), _
                                                        ArticlesDTable.Rows(i)("gpdv_postotak"))

                End Select

            Next

            ' The views are taken after the copy loop. A DefaultView tracks its table, so later
            ' row changes would show through, but nothing here changes these tables again.
            ArticlesDView_PICE = ArticlesDSet.Tables(0).DefaultView
            ArticlesDView_HRANA = ArticlesDSet.Tables(1).DefaultView
            ArticlesDView_OSTALO = ArticlesDSet.Tables(2).DefaultView
            ArticlesDView_TRGOVINA = ArticlesDSet.Tables(3).DefaultView
            ' Unlike the four views above, this is the caller's own table view and is not limited
            ' to categories 1 to 4.
            ArticlesDView_FULL = ArticlesDTable.DefaultView

            'INIT REKAPITULACIJA POREZA

            'DT - PICE
            RekapitulacijaPoreza_DTable_PICE.TableName = "table_rek_pice"

            ' Positional order shared by all five recap tables. The Rows.Add calls in the split
            ' loop and in AddOrUpdate_RekapitulacijaPoreza_Main pass values in exactly this order.
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("TOTAL", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("PNP", Type.GetType("System.Double"))

            RekapitulacijaPoreza_DTable_PICE.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("gpnp_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))

            'SIFRARNIK KATEGORIJA
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("syak_id_pk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_PICE.Columns.Add("syak_name", Type.GetType("System.String"))

            'DT - HRANA
            RekapitulacijaPoreza_DTable_HRANA.TableName = "table_rek_pice"

            ' Same twelve columns as the PICE recap table, in the same order.
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("TOTAL", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("PNP", Type.GetType("System.Double"))

            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("gpnp_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))

            'SIFRARNIK KATEGORIJA
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("syak_id_pk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_HRANA.Columns.Add("syak_name", Type.GetType("System.String"))

            'DT - OSTALO
            RekapitulacijaPoreza_DTable_OSTALO.TableName = "table_rek_pice"

            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("TOTAL", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("PNP", Type.GetType("System.Double"))

            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("gpnp_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))

            'SIFRARNIK KATEGORIJA
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("syak_id_pk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_OSTALO.Columns.Add("syak_name", Type.GetType("System.String"))

            'DT - TRGOVINA
            RekapitulacijaPoreza_DTable_TRGOVINA.TableName = "table_rek_pice"

            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("TOTAL", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("PNP", Type.GetType("System.Double"))

            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("gpnp_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))

            'SIFRARNIK KATEGORIJA
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("syak_id_pk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_TRGOVINA.Columns.Add("syak_name", Type.GetType("System.String"))

            'DT - FULL
            RekapitulacijaPoreza_DTable_FULL.TableName = "table_rek_total"

            ' Same twelve columns again. FULL is the only recap table filled by merging rather
            ' than plain copying.
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("TOTAL", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("PNP", Type.GetType("System.Double"))

            RekapitulacijaPoreza_DTable_FULL.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("gpnp_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))

            'SIFRARNIK KATEGORIJA
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("syak_id_pk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_DTable_FULL.Columns.Add("syak_name", Type.GetType("System.String"))

            ' If RekapitulacijaPoreza_DTable_RAW is Nothing, this throws after the article views
            ' are set. All recap tables and totals then stay empty.
            rows_total = RekapitulacijaPoreza_DTable_RAW.Rows.Count

            ' Each raw row is used twice: first merged into FULL, then copied unmerged into the
            ' table for its syak_id_pk. The merge comes before the Select, so a raw row with an
            ' unknown category still reaches FULL.
            For i = 0 To rows_total - 1

                'CORE REKAP PUNI
                AddOrUpdate_RekapitulacijaPoreza_Main(RekapitulacijaPoreza_DTable_RAW.Rows(i))

                ' Same 1 to 4 routing as the articles, but keyed on syak_id_pk of the recap row.
                Select Case mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_id_pk"))

                    ' Rows with syak_id_pk 1 are copied into the PICE recap table, filling all
                    ' twelve columns by position.
                    Case 1  '   Pice

                        RekapitulacijaPoreza_DTable_PICE.Rows.Add(RekapitulacijaPoreza_DTable_RAW.Rows(i)("TOTAL"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("OSNOVICA"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("PDV"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("PNP"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpdv_name"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpdv_postotak"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpnp_name"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpnp_postotak"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("rs_gpdv_id_fk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("rs_gpnp_id_fk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_id_pk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_name"))

                    ' Rows with syak_id_pk 2 go to the HRANA recap table.
                    Case 2  '   Hrana

                        RekapitulacijaPoreza_DTable_HRANA.Rows.Add(RekapitulacijaPoreza_DTable_RAW.Rows(i)("TOTAL"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("OSNOVICA"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("PDV"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("PNP"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpdv_name"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpdv_postotak"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpnp_name"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpnp_postotak"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("rs_gpdv_id_fk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("rs_gpnp_id_fk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_id_pk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_name"))

                    ' Rows with syak_id_pk 3 go to the OSTALO recap table.
                    Case 3  ' Ostalo

                        RekapitulacijaPoreza_DTable_OSTALO.Rows.Add(RekapitulacijaPoreza_DTable_RAW.Rows(i)("TOTAL"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("OSNOVICA"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("PDV"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("PNP"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpdv_name"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpdv_postotak"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpnp_name"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpnp_postotak"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("rs_gpdv_id_fk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("rs_gpnp_id_fk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_id_pk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_name"))

                    ' Rows with syak_id_pk 4 go to the TRGOVINA recap table.
                    Case 4  ' Trgovina

                        RekapitulacijaPoreza_DTable_TRGOVINA.Rows.Add(RekapitulacijaPoreza_DTable_RAW.Rows(i)("TOTAL"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("OSNOVICA"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("PDV"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("PNP"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpdv_name"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpdv_postotak"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpnp_name"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("gpnp_postotak"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("rs_gpdv_id_fk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("rs_gpnp_id_fk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_id_pk"), _
                                                     RekapitulacijaPoreza_DTable_RAW.Rows(i)("syak_name"))

                End Select

            Next


            'GLOBAL TOTALS - PREPARED AS PART OF REPORT
            Dim rows As Integer
            ' Totals come from the category tables, not the raw rows, so each sum covers only rows
            ' copied above. Each cell is converted through mod_convert_data_DB_To_APP_Get_DOUBLE
            ' and added without rounding.
            rows = RekapitulacijaPoreza_DTable_PICE.Rows.Count

            ' Example: two PICE rows with OSNOVICA 100 and 50, PDV 25 and 12.5, PNP 0 and 0, and
            ' TOTAL 125 and 62.5 give v_PICE_OSNOVICA 150, v_PICE_PDV 37.5, v_PICE_PNP 0 and
            ' v_PICE_TOTAL 187.5.
            For i = 0 To rows - 1
                v_PICE_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_PICE.Rows(i)("OSNOVICA"))
                v_PICE_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_PICE.Rows(i)("PDV"))
                v_PICE_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_PICE.Rows(i)("PNP"))
                v_PICE_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_PICE.Rows(i)("TOTAL"))
            Next

            rows = RekapitulacijaPoreza_DTable_HRANA.Rows.Count

            For i = 0 To rows - 1
                v_HRANA_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_HRANA.Rows(i)("OSNOVICA"))
                v_HRANA_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_HRANA.Rows(i)("PDV"))
                v_HRANA_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_HRANA.Rows(i)("PNP"))
                v_HRANA_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_HRANA.Rows(i)("TOTAL"))
            Next

            rows = RekapitulacijaPoreza_DTable_OSTALO.Rows.Count

            For i = 0 To rows - 1
                v_OSTALO_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_OSTALO.Rows(i)("OSNOVICA"))
                v_OSTALO_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_OSTALO.Rows(i)("PDV"))
                v_OSTALO_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_OSTALO.Rows(i)("PNP"))
                v_OSTALO_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_OSTALO.Rows(i)("TOTAL"))
            Next

            rows = RekapitulacijaPoreza_DTable_TRGOVINA.Rows.Count

            For i = 0 To rows - 1
                v_TRGOVINA_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_TRGOVINA.Rows(i)("OSNOVICA"))
                v_TRGOVINA_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_TRGOVINA.Rows(i)("PDV"))
                v_TRGOVINA_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_TRGOVINA.Rows(i)("PNP"))
                v_TRGOVINA_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_TRGOVINA.Rows(i)("TOTAL"))
            Next

            'GrandTotal - FullTotals
            v__T_O_T_A_L__OSNOVICA = v_PICE_OSNOVICA + v_HRANA_OSNOVICA + v_OSTALO_OSNOVICA + v_TRGOVINA_OSNOVICA
            ' Computed after all four loops; placed any earlier, these would be based on partial
            ' or zero sums.
            v__T_O_T_A_L = v_PICE_TOTAL + v_HRANA_TOTAL + v_OSTALO_TOTAL + v_TRGOVINA_TOTAL
            v__T_O_T_A_L__PDV = v_PICE_PDV + v_HRANA_PDV + v_OSTALO_PDV + v_TRGOVINA_PDV
            v__T_O_T_A_L__PNP = v_PICE_PNP + v_HRANA_PNP + v_OSTALO_PNP + v_TRGOVINA_PNP

        Catch ex As Exception

            'LOG ERROR
            mod_log_ErrorFileWrite("220100" & vbNewLine & ex.ToString)

        End Try

    End Sub

    'EOF - SUB - AddOrUpdate_RekapitulacijaPoreza_Main
    Public Sub AddOrUpdate_RekapitulacijaPoreza_Main(ByVal inRow As DataRow)

        ' Merges one raw recap row into RekapitulacijaPoreza_DTable_FULL, keyed by the pair
        ' rs_gpdv_id_fk and rs_gpnp_id_fk. On a match, only TOTAL, OSNOVICA, PDV and PNP are
        ' added. Names, percents, syak_id_pk and syak_name keep the first row's values, since
        ' category is not part of the key. Example: raw rows (5, -1, TOTAL 125, OSNOVICA 100, PDV
        ' 25, PNP 0) and (5, -1, 62.5, 50, 12.5, 0), even from different categories, become one
        ' FULL row: 187.5, 150, 37.5, 0.
        Dim i As Integer

        Dim rows As Integer = RekapitulacijaPoreza_DTable_FULL.Rows.Count
        Dim row_found As Boolean = False

        ' For an empty table the row is added at once. The search below would find nothing and add
        ' the same row anyway, so both paths give the same result.
        If rows = 0 Then
            '   FIRST ROW - ADD

            RekapitulacijaPoreza_DTable_FULL.Rows.Add(inRow("TOTAL"), _
                                                      inRow("OSNOVICA"), _
                                                      inRow("PDV"), _
                                                      inRow("PNP"), _
                                                      inRow("gpdv_name"), _
                                                      inRow("gpdv_postotak"), _
                                                      inRow("gpnp_name"), _
                                                      inRow("gpnp_postotak"), _
                                                      inRow("rs_gpdv_id_fk"), _
                                                      inRow("rs_gpnp_id_fk"), _
                                                      inRow("syak_id_pk"), _
                                                      inRow("syak_name"))
        Else

            'SEARCH POREZ ID TO BE UPDATED
            For i = 0 To rows - 1

                '   Identification via ID
                If mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable_FULL.Rows(i)("rs_gpdv_id_fk")) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk")) And mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable_FULL.Rows(i)("rs_gpnp_id_fk")) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpnp_id_fk")) Then
                    'MATCHED -> UPDATE
                    RekapitulacijaPoreza_DTable_FULL.Rows(i)("TOTAL") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("TOTAL")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
                    ' Existing cells are converted through mod_convert_data_DB_To_APP_Get_DOUBLE
                    ' before adding, and sums are stored unrounded. Rounding happens only when the
                    ' summary is built.
                    RekapitulacijaPoreza_DTable_FULL.Rows(i)("OSNOVICA") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("OSNOVICA")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("OSNOVICA"))
                    RekapitulacijaPoreza_DTable_FULL.Rows(i)("PDV") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("PDV")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("PDV"))
                    RekapitulacijaPoreza_DTable_FULL.Rows(i)("PNP") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("PNP")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("PNP"))
                    row_found = True
                    ' A new row is added only after a failed search, so FULL never holds two rows
                    ' with the same id pair. Stopping at the first match therefore misses nothing.
                    Exit For
                End If

            Next

            ' A new id pair is appended at the end, so FULL keeps the order in which pairs first
            ' appear in the raw table.
            If Not row_found Then

                'NO MATCH FOUND - INSERT ROW

                RekapitulacijaPoreza_DTable_FULL.Rows.Add(inRow("TOTAL"), _
                                                      inRow("OSNOVICA"), _
                                                      inRow("PDV"), _
                                                      inRow("PNP"), _
                                                      inRow("gpdv_name"), _
                                                      inRow("gpdv_postotak"), _
                                                      inRow("gpnp_name"), _
                                                      inRow("gpnp_postotak"), _
                                                      inRow("rs_gpdv_id_fk"), _
                                                      inRow("rs_gpnp_id_fk"), _
                                                      inRow("syak_id_pk"), _
                                                      inRow("syak_name"))
            End If

        End If

    End Sub


    'EOF - SUB - FILL_REKAPITULACIJA_POREZA_UKUPNO()
    Public Sub Fill_RekapitulacijaPoreza_Ukupno()

        ' Builds the per-tax summary from RekapitulacijaPoreza_DTable_FULL, so it needs Init_ALL
        ' to have filled that table; the constructors do this, but they do not call this method.
        ' Each FULL row can feed two summary entries, one for its PDV side and one for its PNP
        ' side. Calling this again on the same instance adds every amount a second time, because
        ' the summary table is never cleared.
        Try
            Dim i As Integer

            Dim rows As Integer
            ' If FULL is empty, the loop does nothing and the view below is still set, over an
            ' empty table.
            rows = RekapitulacijaPoreza_DTable_FULL.Rows.Count

            Dim PorezID_kat_1 As String
            Dim PorezID_kat_2 As String

            Dim PorezName_kat_1 As String
            Dim PorezName_kat_2 As String

            Dim Postotak_Porez_kat_1 As Double
            Dim Postotak_Napitak_kat_2 As Double

            Dim Osnovica As Double
            Dim Porez_kat_1 As Double
            Dim Porez_kat_2 As Double
            Dim Total As Double

            For i = 0 To rows - 1

                ' Both tax ids come from the FULL row. A value of -1 on either side is checked
                ' below and skips that side.
                PorezID_kat_1 = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable_FULL.Rows(i)("rs_gpdv_id_fk"))
                PorezID_kat_2 = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable_FULL.Rows(i)("rs_gpnp_id_fk"))

                PorezName_kat_1 = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable_FULL.Rows(i)("gpdv_name"))
                PorezName_kat_2 = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable_FULL.Rows(i)("gpnp_name"))

                ' Percents and amounts pass through mod_public_ROUND_DOUBLE with 2 before use.
                ' Summary totals are therefore sums of per-row rounded values, and percents are
                ' matched after this rounding.
                Postotak_Porez_kat_1 = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("gpdv_postotak")), 2)
                Postotak_Napitak_kat_2 = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("gpnp_postotak")), 2)

                Porez_kat_1 = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("PDV")), 2)
                Porez_kat_2 = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("PNP")), 2)

                ' The same rounded Osnovica is passed for both taxes of a row. Example: a FULL row
                ' with PDV id 5 at 25, PNP id 7 at 3, OSNOVICA 150, PDV 37.5 and PNP 4.5 gives
                ' summary entries (5, 25, 150, 37.5) and (7, 3, 150, 4.5). Summing osnovica across
                ' summary rows would count 150 twice.
                Osnovica = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("OSNOVICA")), 2)
                Total = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable_FULL.Rows(i)("TOTAL")), 2)

                'PorezID "-1" IDENTIFIES - BEZ POREZA
                If PorezID_kat_1 <> -1 Then AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PorezID_kat_1, PorezName_kat_1, Postotak_Porez_kat_1, Osnovica, Porez_kat_1)

                'PorezID for Naphnadu  "-1" IDENTIFIES BEZ NAPITAK
                If PorezID_kat_2 <> -1 Then AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PorezID_kat_2, PorezName_kat_2, Postotak_Napitak_kat_2, Osnovica, Porez_kat_2)

            Next

            'FINALY SET TABLE VIEW para
            RekapitulacijaPoreza_UKUPNO_DView = RekapitulacijaPoreza_UKUPNO_DTable.DefaultView

        Catch ex As Exception
            'LOG ERROR
            mod_log_ErrorFileWrite("98904001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    'EOF - SUB - AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno()
    Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)

        ' Adds one tax amount to the summary table, matching on ID, name and percent together.
        ' Because percent is part of the key, one tax id seen with two different percents gives
        ' two rows. Exceptions are logged here, so Fill_RekapitulacijaPoreza_Ukupno carries on
        ' with its next row.
        Try
            Dim i As Integer

            Dim rows As Integer
            ' An empty table skips the loop, and the amount is inserted as the first row.
            rows = RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count

            'LOCAL
            Dim ID As Integer
            Dim _Osnovica As Double
            Dim _Name As String
            Dim _Postotak As Double
            Dim _Porez As Double

            Dim row_found As Boolean = False

            ' The loop does not stop at a match. Rows are only added when nothing matched, so at
            ' most one row can match.
            For i = 0 To rows - 1
                ID = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("ID"))
                _Name = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("name"))
                _Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("postotak"))
                _Osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica"))
                _Porez = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez"))

                ' Exact Double equality works because both percents went through the same rounding
                ' in Fill_RekapitulacijaPoreza_Ukupno before reaching this table.
                If ID = PorezID And PorezName = _Name And Postotak = _Postotak Then

                    'MATCH - UPDATE
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica")) + Osnovica
                    ' Both summands were already rounded. Example: an existing row with 150 and
                    ' 37.5 plus an incoming 50 and 12.5 becomes 200 and 50.
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez")) + Porez

                    ' This flag lets the insert after the loop run only when no row matched. That
                    ' insert passes ID, name, postotak, osnovica and porez in the column order set
                    ' by the constructors.
                    row_found = True
                End If

            Next

            'add porez (insert) if is not found
            If Not row_found Then RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)

        Catch ex As Exception
            'LOG ERROR
            mod_log_ErrorFileWrite("98904002" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
