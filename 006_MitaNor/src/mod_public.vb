' Holds global settings, a work-hour check, grid and Infragistics calendar styling helpers,
' in-memory demo article tables, number and date formatting, and paired helpers that map between
' DBNull and the application's empty markers. The work-hour check reads the public work-hour
' fields, so those fields must be assigned before it runs. The App_To_Database and Database_To_App
' helpers work as opposites: -1, "", a year-1 Date and Nothing on the application side correspond
' to DBNull on the database side. Most helpers swallow exceptions and return a fallback value,
' while the two demo builders rethrow as a new Exception.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win

Module mod_public
    ''' <summary>
    ''' Members are numbered 1 to 10 with no gaps, so a variable of this type left at its default
    ''' value 0 matches none of them.
    ''' </summary>
    Public Enum Enum_DB_Wait
        SINHRONIZACIJA_ARTIKALA_UGO = 1
        SINHRONIZACIJA_ARTIKALA_MAL = 2
        PRODANI_ARTIKALI_UGO = 3
        PRODANI_ARTIKALI_MAL = 4
        TEST_DATABASE_BLUE_POS_UGO1 = 5
        TEST_DATABASE_BLUE_POS_MAL1 = 6
        TEST_DATABASE_EXTERNAL1 = 7
        PRIMKE_UGO = 8
        PRIMKE_MAL = 9
        NARUDZBENICE_MAL = 10
    End Enum

    'PUB VAR APPLICATION

    'PUB VAR database
    Public PubVar_settings_CONN_STRING_EXTERNAL As String


    ''' <summary>
    ''' The connection strings stay Nothing until assigned; no helper in this module reads or writes
    ''' them.
    ''' </summary>
    Public PubVar_settings_CONN_STRING_BLUE_POS As String


    'PUB VAR workHours
    Public PubVar_settings_WorkHour_IS_USED As Integer
    ''' <summary>
    ''' Read only by mod_public_RadnoVrijeme_SLANJE_IZVJESTAJA_IS_ALOWED together with IS_USED,
    ''' where 0 turns the check off. A START of -1 switches its period off. Otherwise START is the
    ''' first hour inside the period and END the first hour after it, compared with Now.Hour (0–23),
    ''' so including hour 23 takes an END above 23.
    ''' </summary>
    Public PubVar_settings_WorkHour_PERIOD_1_HOUR_START As Integer
    Public PubVar_settings_WorkHour_PERIOD_1_HOUR_END As Integer
    Public PubVar_settings_WorkHour_PERIOD_2_HOUR_START As Integer
    Public PubVar_settings_WorkHour_PERIOD_2_HOUR_END As Integer


    'SETTINGS
    Public app_directory As String = System.Environment.CurrentDirectory
    ''' <summary>
    ''' app_directory above is read once, when the module is first initialized, so later changes of
    ''' the working directory do not update it; IS_DEMO starts True and PROGRAM_ID starts as "12".
    ''' </summary>
    Public PubVar_settings_IS_DEMO As Boolean = True
    Public PubVar_settings_PROGRAM_ID As String = "12"
    Public PubVar_settings_BLUE_POS_TYPE As Integer = 0

    ''' <summary>
    ''' Returns "IN" when the current hour lies inside either configured period and "" otherwise,
    ''' checking period 1 and then period 2.
    ''' </summary>
    Public Function mod_public_RadnoVrijeme_SLANJE_IZVJESTAJA_IS_ALOWED() As String
        ' With the feature off the function returns "", the same value it gives outside both
        ' periods, so the result alone does not tell the two cases apart.
        If PubVar_settings_WorkHour_IS_USED = 0 Then Return ""

        Dim current_hour As Integer
        Dim result As String
        current_hour = Now.Hour
        result = ""

        ' Period 1 returns at once on a hit; a START of -1 skips the period without looking at its
        ' END.
        If PubVar_settings_WorkHour_PERIOD_1_HOUR_START = -1 Then
            'nema periode 1
        Else
            ' The window is half-open: with START 8 and END 16, hours 8 through 15 return "IN" and
            ' hour 16 falls through to period 2. If END is not above START, no hour matches.
            If current_hour < PubVar_settings_WorkHour_PERIOD_1_HOUR_START Or current_hour >= PubVar_settings_WorkHour_PERIOD_1_HOUR_END Then
                result = ""
            Else
                Return "IN" 'u perido vremena je
            End If
        End If

        ' Period 2 is reached only when period 1 did not match, so overlapping periods still give
        ' a single "IN".
        If PubVar_settings_WorkHour_PERIOD_2_HOUR_START = -1 Then
            'nema periode 2
        Else
            If current_hour < PubVar_settings_WorkHour_PERIOD_2_HOUR_START Or current_hour >= PubVar_settings_WorkHour_PERIOD_2_HOUR_END Then
                result = ""
            Else
                Return "IN"
            End If
        End If
        ' result is never set to anything but "", so reaching this line always returns "".
        Return result
    End Function

    ''' <summary>
    ''' Hides every column and makes it read-only. SetGridColumn_Properties sets Visible back to
    ''' True, so calling this first and then that for chosen columns leaves only those columns on
    ''' screen. Errors are swallowed.
    ''' </summary>
    Public Sub SetGridColumn_Unvisible_All(ByRef in_DataGridView As DataGridView)
        Try
            For Each Col As DataGridViewColumn In in_DataGridView.Columns
                Col.Visible = False
                Col.ReadOnly = True
            Next
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Styles one column looked up by name: width, header text, the same alignment for header and
    ''' cells, a format string for cell values, read-only and visible. Any exception, such as one
    ''' from a name the grid does not have, is swallowed, and steps that ran before it stay applied.
    ''' </summary>
    Public Sub SetGridColumn_Properties(ByRef in_DataGridView As DataGridView, ByVal Col_Name As String, ByVal Headet_text As String, ByVal Col_Width As Integer, ByVal inFormat As String, ByVal Col_Alignment As DataGridViewContentAlignment)
        Try
            in_DataGridView.Columns.Item(Col_Name).Width = Col_Width
            in_DataGridView.Columns.Item(Col_Name).HeaderText = Headet_text
            in_DataGridView.Columns.Item(Col_Name).HeaderCell.Style.Alignment = Col_Alignment
            in_DataGridView.Columns.Item(Col_Name).DefaultCellStyle.Alignment = Col_Alignment
            in_DataGridView.Columns.Item(Col_Name).DefaultCellStyle.Format = inFormat
            in_DataGridView.Columns.Item(Col_Name).ReadOnly = True
            in_DataGridView.Columns.Item(Col_Name).Visible = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a DataSet of three unnamed tables in a fixed order: articles, raw materials, then the
    ''' normativ rows linking them. Callers therefore tell the tables apart by position 0, 1 and 2.
    ''' The calling thread sleeps one second before anything is built.
    ''' </summary>
    Public Function mod_Public_Get_Ugo_LISTA_ARTIKALA_DEMO() As DataSet
        Try
            System.Threading.Thread.Sleep(1000)
            Dim in_table_ugo_article As DataTable
            Dim in_table_raw_material_category As DataTable
            Dim in_table_ugo_normativ As DataTable
            Dim result As DataSet

            ' Rows below are added as object arrays matched to columns by position, so the order
            ' of these Columns.Add calls must match every row's value order; adding or moving a
            ' column means editing every row.
            in_table_ugo_article = New DataTable
            'add column definition
            in_table_ugo_article.Columns.Add("pant_ar_sifra", System.Type.GetType("System.Int32"))
            in_table_ugo_article.Columns.Add("pant_ar_barcode", System.Type.GetType("System.String"))
            in_table_ugo_article.Columns.Add("pant_ar_naziv", System.Type.GetType("System.String"))
            in_table_ugo_article.Columns.Add("pant_ar_jmj", System.Type.GetType("System.String"))
            in_table_ugo_article.Columns.Add("pant_ar_cijena", System.Type.GetType("System.Double"))
            in_table_ugo_article.Columns.Add("pant_ar_cijena_popust", System.Type.GetType("System.Double"))
            in_table_ugo_article.Columns.Add("pant_ar_kategorija_fk", System.Type.GetType("System.Int32"))
            in_table_ugo_article.Columns.Add("pant_ar_grupa_pica_fk", System.Type.GetType("System.Int32"))
            in_table_ugo_article.Columns.Add("pant_pdv_stopa", System.Type.GetType("System.Double"))
            in_table_ugo_article.Columns.Add("pant_pnp_stopa", System.Type.GetType("System.Double"))
            in_table_ugo_article.Columns.Add("pant_mjesto_izdavanja", System.Type.GetType("System.String"))
            in_table_ugo_article.Columns.Add("pant_grupa", System.Type.GetType("System.String"))

            in_table_raw_material_category = New DataTable
            'add column definition
            in_table_raw_material_category.Columns.Add("pant_si_sifra", System.Type.GetType("System.String"))
            in_table_raw_material_category.Columns.Add("pant_si_naziv", System.Type.GetType("System.String"))
            in_table_raw_material_category.Columns.Add("pant_si_jmj", System.Type.GetType("System.String"))
            in_table_raw_material_category.Columns.Add("pant_si_kategorija_fk", System.Type.GetType("System.Int32"))
            in_table_raw_material_category.Columns.Add("pant_si_povratna_naknada", System.Type.GetType("System.Double"))
            in_table_raw_material_category.Columns.Add("pant_si_kalo", System.Type.GetType("System.Double"))
            in_table_raw_material_category.Columns.Add("pant_grupa", System.Type.GetType("System.String"))

            'ugo normativ
            in_table_ugo_normativ = New DataTable
            'add column definition
            in_table_ugo_normativ.Columns.Add("pant_ar_sifra", System.Type.GetType("System.Int32"))
            in_table_ugo_normativ.Columns.Add("pant_si_sifra", System.Type.GetType("System.String"))
            in_table_ugo_normativ.Columns.Add("pant_normativ_kolicina", System.Type.GetType("System.Double"))


            'ADD DEMO DATA FOR UGO 
            in_table_ugo_article.Rows.Add(New Object() {1, "1134906007677", "Esspresso", "šal", 7, 5, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            ' Each array fills the twelve article columns in the order defined above.
            ' pant_ar_barcode is DBNull for articles 2 and 6 but "" for 13 and 14, so code reading
            ' barcodes meets both forms of an empty value. Integer literals such as 7 are stored
            ' as Double in the price columns.
            in_table_ugo_article.Rows.Add(New Object() {2, System.DBNull.Value, "Kava mlijeko mala", "šal", 8, 7, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {3, "7567857867456", "Kava mlijeko velika", "šal", 9, 8, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {4, "8987786575747", "Kava šlag mala", "šal", 8, 7, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {5, "9879867876964", "Kava šlag velika", "šal", 9, 8, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {6, System.DBNull.Value, "Bijela kava", "šal", 11, 10, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {7, "4354789473892", "Cappuccino", "šal", 10, 9, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {8, "7676782254577", "Bezkof. cappuccino", "šal", 12, 11, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {9, "8767347346743", "Bezkof. esspresso", "šal", 12, 11, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {10, "988979889868", "Bezkof. kava mala", "šal", 13, 12, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {11, "347667546746", "Bezkof. kava velika", "šal", 15, 14, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {12, "897608346545", "Vruća čokolada", "šal", 16, 15, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {13, "", "Nescaffe", "šal", 14, 13, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {14, "", "Nesquik", "šal", 13, 12, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {15, "787762222555", "Čaj", "šal", 10, 9, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})
            in_table_ugo_article.Rows.Add(New Object() {16, "898994667334", "Mlijeko", "šal", 9, 8, 3, System.DBNull.Value, 25, System.DBNull.Value, "Šank", "TOPLI NAPITCI"})

            'ADD DEMO DATA FOR RAW MATERIAL
            in_table_raw_material_category.Rows.Add(New Object() {"S1", "Kava", "kg", 1, 0, 0, "GRUPA 1"})
            ' Raw-material keys are the strings S1 to S9, the same values the normativ rows use in
            ' pant_si_sifra; all nine rows carry 0 in pant_si_povratna_naknada and pant_si_kalo.
            in_table_raw_material_category.Rows.Add(New Object() {"S2", "Mlijeko", "lit", 2, 0, 0, "GRUPA 1"})
            in_table_raw_material_category.Rows.Add(New Object() {"S3", "Šlag", "kg", 2, 0, 0, "GRUPA 2"})
            in_table_raw_material_category.Rows.Add(New Object() {"S4", "Bezkofeinska kava", "kom", 1, 0, 0, "GRUPA 2"})
            in_table_raw_material_category.Rows.Add(New Object() {"S5", "Čokolada", "kg", 2, 0, 0, "GRUPA 1"})
            in_table_raw_material_category.Rows.Add(New Object() {"S6", "Nescaffe", "kom", 1, 0, 0, "GRUPA 3"})
            in_table_raw_material_category.Rows.Add(New Object() {"S7", "Čaj", "kom", 1, 0, 0, "GRUPA 1"})
            in_table_raw_material_category.Rows.Add(New Object() {"S8", "Limun", "kg", 2, 0, 0, "GRUPA 2"})
            in_table_raw_material_category.Rows.Add(New Object() {"S9", "Šećer", "kom", 2, 0, 0, "GRUPA 2"})

            'ADD DEMO DATA FOR NORMATIV
            in_table_ugo_normativ.Rows.Add(New Object() {1, "S1", 0.007}) 'kava
            ' Each normativ row ties an article's pant_ar_sifra to a raw material's pant_si_sifra
            ' with a pant_normativ_kolicina, one row per raw material: article 1 has S1 at 0.007
            ' and S9 at 1. Articles 10, 11 and 14 have no rows and article 16 has only S2, so a
            ' join through this table finds nothing for those three.
            in_table_ugo_normativ.Rows.Add(New Object() {1, "S9", 1}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {2, "S1", 0.007}) 'kava
            in_table_ugo_normativ.Rows.Add(New Object() {2, "S2", 0.03}) 'mlijeko
            in_table_ugo_normativ.Rows.Add(New Object() {2, "S9", 1}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {3, "S1", 0.007}) 'kava
            in_table_ugo_normativ.Rows.Add(New Object() {3, "S2", 0.05}) 'mlijeko
            in_table_ugo_normativ.Rows.Add(New Object() {3, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {4, "S1", 0.007}) 'kava
            in_table_ugo_normativ.Rows.Add(New Object() {4, "S3", 0.02}) 'slag
            in_table_ugo_normativ.Rows.Add(New Object() {4, "S9", 1}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {5, "S1", 0.007}) 'kava
            in_table_ugo_normativ.Rows.Add(New Object() {5, "S3", 0.05}) 'slag
            in_table_ugo_normativ.Rows.Add(New Object() {5, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {6, "S1", 0.007}) 'kava
            in_table_ugo_normativ.Rows.Add(New Object() {6, "S2", 0.2}) 'mlijeko
            in_table_ugo_normativ.Rows.Add(New Object() {6, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {7, "S1", 0.007}) 'kava
            in_table_ugo_normativ.Rows.Add(New Object() {7, "S2", 0.1}) 'mlijeko
            in_table_ugo_normativ.Rows.Add(New Object() {7, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {8, "S4", 1}) 'kava
            in_table_ugo_normativ.Rows.Add(New Object() {8, "S2", 0.1}) 'mlijeko
            in_table_ugo_normativ.Rows.Add(New Object() {8, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {9, "S4", 1}) 'kava
            in_table_ugo_normativ.Rows.Add(New Object() {9, "S2", 0.1}) 'mlijeko
            in_table_ugo_normativ.Rows.Add(New Object() {9, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {12, "S5", 1}) 'čokolada
            in_table_ugo_normativ.Rows.Add(New Object() {12, "S2", 0.2}) 'mlijeko
            in_table_ugo_normativ.Rows.Add(New Object() {12, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {13, "S6", 1}) 'nescaffe
            in_table_ugo_normativ.Rows.Add(New Object() {13, "S2", 0.2}) 'mlijeko
            in_table_ugo_normativ.Rows.Add(New Object() {13, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {15, "S7", 1}) 'čaj
            in_table_ugo_normativ.Rows.Add(New Object() {15, "S8", 0.5}) 'limun
            in_table_ugo_normativ.Rows.Add(New Object() {15, "S9", 2}) 'šećer
            in_table_ugo_normativ.Rows.Add(New Object() {16, "S2", 0.2}) 'mlijeko

            result = New DataSet
            result.Tables.Add(in_table_ugo_article)
            result.Tables.Add(in_table_raw_material_category)
            result.Tables.Add(in_table_ugo_normativ)
            Return result
        Catch ex As Exception
            ' The caller receives a plain Exception that keeps the original message and the
            ' original's InnerException but not the original exception object, so its type and
            ' stack trace do not reach the caller.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Builds a single DataTable, not a DataSet, with the same sixteen pant_ar_sifra values and
    ''' names as the UGO demo. It has seventeen columns, adding pant_ar_cijena_mpc_1 to _3, separate
    ''' pant_ar_kategorija_UGO and _MAL, pant_ar_povratna_naknada and the two pant_dobavljac
    ''' columns. Like the UGO builder, it sleeps one second first.
    ''' </summary>
    Public Function mod_Public_Get_Mal_LISTA_ARTIKALA_DEMO() As DataTable
        Try
            System.Threading.Thread.Sleep(1000)


            Dim in_table_mal_article As DataTable
            in_table_mal_article = New DataTable

            in_table_mal_article.Columns.Add("pant_ar_sifra", System.Type.GetType("System.Int32"))
            in_table_mal_article.Columns.Add("pant_ar_barcode", System.Type.GetType("System.String"))
            in_table_mal_article.Columns.Add("pant_ar_naziv", System.Type.GetType("System.String"))
            in_table_mal_article.Columns.Add("pant_ar_jmj", System.Type.GetType("System.String"))
            in_table_mal_article.Columns.Add("pant_ar_cijena_mpc_1", System.Type.GetType("System.Double"))
            in_table_mal_article.Columns.Add("pant_ar_cijena_mpc_2", System.Type.GetType("System.Double"))
            in_table_mal_article.Columns.Add("pant_ar_cijena_mpc_3", System.Type.GetType("System.Double"))
            in_table_mal_article.Columns.Add("pant_ar_kategorija_UGO", System.Type.GetType("System.Int32"))
            in_table_mal_article.Columns.Add("pant_ar_kategorija_MAL", System.Type.GetType("System.Int32"))
            in_table_mal_article.Columns.Add("pant_ar_grupa_pica_fk", System.Type.GetType("System.Int32"))
            in_table_mal_article.Columns.Add("pant_mjesto_izdavanja", System.Type.GetType("System.String"))
            in_table_mal_article.Columns.Add("pant_ar_povratna_naknada", System.Type.GetType("System.Double"))
            in_table_mal_article.Columns.Add("pant_pdv_stopa", System.Type.GetType("System.Double"))
            in_table_mal_article.Columns.Add("pant_pnp_stopa", System.Type.GetType("System.Double"))
            in_table_mal_article.Columns.Add("pant_grupa", System.Type.GetType("System.String"))
            in_table_mal_article.Columns.Add("pant_dobavljac_cijena_vpc", System.Type.GetType("System.Double"))
            in_table_mal_article.Columns.Add("pant_dobavljac_pdv_stopa", System.Type.GetType("System.Double"))

            ' Values match the seventeen columns by position. pant_ar_kategorija_UGO is always
            ' DBNull and pant_ar_kategorija_MAL always 1. The three mpc prices fall by one from _1
            ' to _3, as in 7, 6, 5 for article 1. pant_grupa is "TOPLI NAPITCI", "TOPLI NAPITCI1"
            ' or "TOPLI NAPITCI2", so grouping on it gives three groups.
            in_table_mal_article.Rows.Add(New Object() {1, "1134906007677", "Esspresso", "šal", 7, 6, 5, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 1, 25})
            in_table_mal_article.Rows.Add(New Object() {2, System.DBNull.Value, "Kava mlijeko mala", "šal", 8, 7, 6, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 2, 25})
            in_table_mal_article.Rows.Add(New Object() {3, "7567857867456", "Kava mlijeko velika", "šal", 9, 8, 7, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 3, 25})
            in_table_mal_article.Rows.Add(New Object() {4, "8987786575747", "Kava šlag mala", "šal", 8, 7, 6, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 4, 5})
            in_table_mal_article.Rows.Add(New Object() {5, "9879867876964", "Kava šlag velika", "šal", 9, 8, 7, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 3, 25})
            in_table_mal_article.Rows.Add(New Object() {6, System.DBNull.Value, "Bijela kava", "šal", 11, 10, 9, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 13, System.DBNull.Value, "TOPLI NAPITCI", 2, 12})
            in_table_mal_article.Rows.Add(New Object() {7, "4354789473892", "Cappuccino", "šal", 10, 9, 8, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 1, 25})
            in_table_mal_article.Rows.Add(New Object() {8, "7676782254577", "Bezkof. cappuccino", "šal", 12, 11, 10, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 2, 25})
            ' Articles 9 and 16 are the only rows with a nonzero pant_ar_povratna_naknada (0.5),
            ' and article 6 is the only one with pant_pdv_stopa 13 instead of 25.
            in_table_mal_article.Rows.Add(New Object() {9, "8767347346743", "Bezkof. esspresso", "šal", 12, 11, 10, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0.5, 25, System.DBNull.Value, "TOPLI NAPITCI1", 3, 25})
            in_table_mal_article.Rows.Add(New Object() {10, "988979889868", "Bezkof. kava mala", "šal", 13, 12, 11, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI1", 4, 5})
            in_table_mal_article.Rows.Add(New Object() {11, "347667546746", "Bezkof. kava velika", "šal", 15, 14, 13, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 5, 5})
            in_table_mal_article.Rows.Add(New Object() {12, "897608346545", "Vruća čokolada", "šal", 16, 15, 14, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 4, 25})
            in_table_mal_article.Rows.Add(New Object() {13, "", "Nescaffe", "šal", 14, 13, 12, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI", 3, 25})
            in_table_mal_article.Rows.Add(New Object() {14, "", "Nesquik", "šal", 13, 12, 11, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI2", 2, 25})
            in_table_mal_article.Rows.Add(New Object() {15, "787762222555", "Čaj", "šal", 10, 9, 8, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0, 25, System.DBNull.Value, "TOPLI NAPITCI2", 1, 25})
            in_table_mal_article.Rows.Add(New Object() {16, "898994667334", "Mlijeko", "šal", 9, 8, 7, System.DBNull.Value, 1, System.DBNull.Value, System.DBNull.Value, 0.5, 25, System.DBNull.Value, "TOPLI NAPITCI2", 2, 25})


            Return in_table_mal_article
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Joins year, month and day with dashes and no zero padding, so month 3 and day 5 come out as
    ''' "3" and "5" rather than "03" and "05"; the time of day is dropped.
    ''' </summary>
    Public Function Date_to_SQLDate(ByVal myDate As Date) As String
        Dim result As String = ""
        Try
            result = myDate.Year.ToString & "-" & myDate.Month.ToString & "-" & myDate.Day.ToString

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Formats a Double with two decimals and "." as separator whatever the current culture. It
    ''' splits the rounded absolute value into a whole part and hundredths, both printed as whole
    ''' numbers, then puts "-" back from the sign of inVal.
    ''' </summary>
    Public Function Get_String_Double_2Decimal(ByVal inVal As Double) As String
        Try
            Dim inNUM As Double
            ' Working on the absolute value keeps Truncate and Floor agreeing on the whole part;
            ' for a negative input Floor would step one below Truncate.
            If inVal < 0 Then
                inNUM = inVal * -1
            Else
                inNUM = inVal
            End If

            ' Rounding before the split lets a carry reach the whole part: 4.999 becomes 5, giving
            ' whole part 5, fraction 0 and "5.00". Math.Round with no mode sends exact midpoints
            ' to the even digit.
            inNUM = Math.Round(inNUM, 2)
            ' Assigning to Integer throws OverflowException when the whole part lies outside
            ' Integer's range, and the catch then returns "".
            Dim r_integer As Integer = Math.Truncate(inNUM)
            ' The fractional part is rounded to two places and then scaled to whole
            ' hundredths. For 4.25 this gives r_integer 4 and r_decimal 0.25, so "25", and the
            ' result is "4.25".
            Dim r_decimal As Double = Math.Round((inNUM - Math.Floor(inNUM)), 2) 'dva decimalna mjesta
            Dim r_decimal_str As String = (r_decimal * 100).ToString
            ' A single character means fewer than ten hundredths, so "5" is padded to "05", and a
            ' zero fraction likewise becomes "00".
            If r_decimal_str.Length = 1 Then
                r_decimal_str = "0" + r_decimal_str
            End If
            ' The sign comes from the original inVal, so a negative value that rounds to zero,
            ' such as -0.001, still yields "-0.00".
            If inVal < 0 Then
                Return "-" & r_integer.ToString & "." & r_decimal_str
            Else
                Return r_integer.ToString & "." & r_decimal_str
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Follows the two-decimal version but with three places. It rounds the absolute value to
    ''' thousandths, splits off the whole part, scales the fraction by 1000, pads it to three
    ''' characters and adds "-" from inVal's sign.
    ''' </summary>
    Public Function Get_String_Double_3Decimal(ByVal inVal As Double) As String
        Try
            Dim inNUM As Double
            If inVal < 0 Then
                inNUM = inVal * -1
            Else
                inNUM = inVal
            End If

            inNUM = Math.Round(inNUM, 3)
            Dim r_integer As Integer = Math.Truncate(inNUM)
            ' The fraction is taken as Abs(whole part minus rounded value), which for the
            ' non-negative inNUM equals the value minus its whole part; 1.5 gives 0.5, then 500
            ' and "1.500".
            Dim r_decimal As Double = Math.Round(Math.Abs(r_integer - inNUM), 3)
            Dim r_decimal_str As String = (r_decimal * 1000).ToString
            ' One character (fewer than ten thousandths) gets two leading zeros, so 7 becomes
            ' "007"; two characters get one, so 45 becomes "045".
            If r_decimal_str.Length = 1 Then
                r_decimal_str = "00" + r_decimal_str
            ElseIf r_decimal_str.Length = 2 Then
                r_decimal_str = "0" + r_decimal_str
            End If
            If inVal < 0 Then
                Return "-" & r_integer.ToString & "." & r_decimal_str
            Else
                Return r_integer.ToString & "." & r_decimal_str
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Sets the scroll buttons of an Infragistics multi-month view to black with pale green text;
    ''' failures are ignored.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_MONTH_MULTI(ByRef inObj As UltraWinSchedule.UltraMonthViewMulti)
        Try
            inObj.ScrollButtonAppearance.BackColor = Color.Black
            inObj.ScrollButtonAppearance.ForeColor = Color.PaleGreen
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies one fixed dark green colour scheme to a calendar look, with gradient backgrounds for
    ''' months and month headers. Weekday and week headers get khaki, day numbers white, trailing
    ''' days of neighbouring months dark khaki, and the active day gold on black. Exceptions are
    ''' swallowed, so settings made before a failure stay.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(ByRef inObj As UltraWinSchedule.UltraCalendarLook)
        Try
            inObj.MonthAppearance.BackColor = Color.FromArgb(11, 41, 11)
            inObj.MonthAppearance.BackColor2 = Color.ForestGreen

            inObj.MonthHeaderAppearance.BackColor = Color.PaleGreen
            inObj.MonthHeaderAppearance.BackColor2 = Color.ForestGreen
            inObj.MonthHeaderAppearance.ForeColor = Color.Black

            inObj.DayOfWeekHeaderAppearance.ForeColor = Color.Khaki
            inObj.WeekHeaderAppearance.ForeColor = Color.Khaki

            inObj.MonthDayAppearance.ForeColor = Color.White
            inObj.TrailingDayAppearance.ForeColor = Color.DarkKhaki


            inObj.ActiveDayAppearance.BackColor = Color.Black
            inObj.ActiveDayAppearance.ForeColor = Color.Gold

        Catch ex As Exception

        End Try
    End Sub

#Region "DB_HELPER"
    ''' <summary>
    ''' The App_To_Database helpers turn the application's empty markers into DBNull.Value, and the
    ''' Database_To_App helpers below turn DBNull back into those markers. Here the marker is -1: it
    ''' becomes DBNull, and any other value, 0 included, passes through unchanged, so a real -1
    ''' cannot be stored through this helper.
    ''' </summary>
    Public Function DB_App_To_Database_GetNumeric(ByVal iImput As Object) As Object
        Try
            ' The comparison is late bound on Object. An input that cannot be compared with -1,
            ' such as a non-numeric string, throws, and the catch returns DBNull.
            If iImput = -1 Then Return DBNull.Value
            Return iImput
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' Both Nothing and "" give DBNull, so an empty string is never written as such;
    ''' DB_Database_To_App_GetText maps DBNull back to "".
    ''' </summary>
    Public Function DB_App_To_Database_GetText(ByVal iImput As String) As Object
        If iImput = "" Or iImput Is Nothing Then Return DBNull.Value
        Return iImput
    End Function

    ''' <summary>
    ''' Year 1 is the year of a Date left at its default value (Nothing), which is what
    ''' DB_Database_To_App_GetDate returns for DBNull. The two helpers therefore round-trip a
    ''' missing date, and any date in year 1 counts as missing.
    ''' </summary>
    Public Function DB_App_To_Database_GetDate(ByVal dateImput As Date) As Object
        Try
            If dateImput.Year = 1 Then Return DBNull.Value
            Return dateImput
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' Like DB_App_To_Database_GetNumeric, but 0 also becomes DBNull, so
    ''' DB_Database_To_App_GetNumeric reads that value back as -1, not 0.
    ''' </summary>
    Public Function DB_App_To_Database_GetNumeric_NullWhenZero(ByVal iImput As Object) As Object
        Try
            If iImput = -1 Or iImput = 0 Then Return DBNull.Value
            Return iImput
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' Nothing becomes DBNull; any other object, whatever its type, is passed on as is.
    ''' </summary>
    Public Function DB_App_To_Database_GetImageByteArray(iImput As Object) As Object
        Try
            If iImput Is Nothing Then Return DBNull.Value
            Return iImput
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' Same rule as the byte-array helper: only Nothing maps to DBNull.
    ''' </summary>
    Public Function DB_App_To_Database_GetImage(ByVal iImput As Object) As Object
        Try
            If iImput Is Nothing Then Return DBNull.Value
            Return iImput
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' DBNull and anything IsNumeric rejects give -1, the marker that DB_App_To_Database_GetNumeric
    ''' turns back into DBNull. An accepted value is returned unchanged as an Object, so a numeric
    ''' string such as "12" stays a String.
    ''' </summary>
    Public Function DB_Database_To_App_GetNumeric(ByVal iImput As Object) As Object
        Try
            If iImput Is DBNull.Value Then Return -1
            If IsNumeric(iImput) = False Then Return -1
            Return iImput
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' DBNull gives "". Other values are converted to String on return, and a conversion that
    ''' throws also gives "".
    ''' </summary>
    Public Function DB_Database_To_App_GetText(ByVal iImput As Object) As String
        Try
            If iImput Is DBNull.Value Then Return ""
            Return iImput
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' DBNull gives Nothing, which for Date is the default value in year 1, the value
    ''' DB_App_To_Database_GetDate treats as missing. A value that cannot convert to Date ends as
    ''' that same default.
    ''' </summary>
    Public Function DB_Database_To_App_GetDate(ByVal iImput As Object) As Date
        Try
            If iImput Is DBNull.Value Then Return Nothing
            Return iImput
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' DBNull and non-numeric values become 0, so a caller cannot tell them from a stored 0, unlike
    ''' DB_Database_To_App_GetDouble_WithMinus, which returns -1 for them.
    ''' </summary>
    Public Function DB_Database_To_App_GetDouble(ByVal input As Object) As Double
        Try
            If input Is DBNull.Value Then Return 0
            If IsNumeric(input) = False Then Return 0
            Return input
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' DBNull and non-numeric input give -1, while an exception during the conversion to Double
    ''' lands in the catch, which returns 0.
    ''' </summary>
    Public Function DB_Database_To_App_GetDouble_WithMinus(ByVal input As Object) As Double
        Try
            If input Is DBNull.Value Then Return -1
            If IsNumeric(input) = False Then Return -1
            Return input
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' DBNull gives False. Any other value is returned as the Object it is, with no conversion to
    ''' Boolean, so a database bit or number reaches the caller unchanged.
    ''' </summary>
    Public Function DB_Database_To_App_GetBoolean(ByVal iImput As Object) As Object
        Try
            If iImput Is DBNull.Value Then Return False
            Return iImput
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' DBNull becomes Nothing, the reverse of DB_App_To_Database_GetImageByteArray, which turns
    ''' Nothing into DBNull; other values pass through unconverted.
    ''' </summary>
    Public Function DB_Database_To_App_GetImageByteArray(ByVal iImput As Object) As Object
        Try
            If iImput Is DBNull.Value Then Return Nothing
            Return iImput
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region

End Module
