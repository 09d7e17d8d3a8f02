' Aggregates tip amounts, supplied one row per payment in
' Promet_PO_KONOBARIMA_NAPOJNICE_RAW_DTable, into summary tables: per waiter, per basic payment
' type (np_ columns), per system payment type (sypl_ columns), and per waiter combined with each
' kind of payment type. The constructor only builds the empty summary schemas. The caller assigns
' the raw table and then calls Fill_ALL, which passes every raw row through each Fill_ method and
' then builds two DataSets holding one table per waiter. Each per-waiter table carries the waiter
' name as TableName, the formatted waiter total in Namespace and the waiter id in
' DisplayExpression. Get_NAPOJNICE_By_Konobar_ID reads those back to hand one waiter's breakdown,
' with this object's period settings, to a cls_izvj_Fin_KONOBAR_NAPOJNICE.
Imports ZalnoNor.mod_CONSTANTS


Public Class cls_izvj_Fin_NAPOJNICE

    Public enum_PeriodType As mod_CONSTANTS.Enum_Period_Type
    Public CurGrafDisplayType As mod_CONSTANTS.Enum_ChartType

    Public SelectedDay As Date 'datum odabranog dana
    Public SelectedDay_Start As Date 'datum pocetka interval kod stilova: tjedno i vrijeme
    Public SelectedDay_End As Date 'datum kraja interval kod stilova: tjedno i vrijeme

    'ovo su listovi svi
    Public Promet_PO_KONOBARIMA_NAPOJNICE_RAW_DTable As Data.DataTable  'napojnice razdvojene po svakom pojedinom placanju


    'bazirani na PROMET_PO_KONOBARIMA_NAPOJNICE_RAW_DTable
    Public Promet_NAPOJNICE_PO_KONOBARIMA_DTable As Data.DataTable
    ''' <summary>
    ''' Keyed by np_id_pk: each TOTAL is the running sum, rounded to 2 decimals on every addition,
    ''' of the raw TOTAL of all rows with that id.
    ''' </summary>
    Public Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable As Data.DataTable
    ''' <summary>
    ''' Keyed by sypl_id_pk, with the same rounded running sum as the table above.
    ''' </summary>
    Public Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable As Data.DataTable

    ''' <summary>
    ''' One row per waiter and basic payment type, matched by the kn_name and np_name text rather
    ''' than by ids, so two waiters or types sharing a name share a row; TOTAL here is summed
    ''' without rounding.
    ''' </summary>
    Public Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable As Data.DataTable
    ''' <summary>
    ''' One row per waiter and system payment type, matched by kn_name and sypl_name_long text,
    ''' summed without rounding.
    ''' </summary>
    Public Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable As Data.DataTable
    ''' <summary>
    ''' Filled by Fill_PO_KONOBARIMA_PLACANJA_FULL_DSet with one DataTable per waiter, named after
    ''' kn_name, whose Namespace holds the waiter total as formatted text and whose
    ''' DisplayExpression holds the waiter id.
    ''' </summary>
    Public Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet As New Data.DataSet ' ovo sluzi za lakse filanje i dohvat
    Public Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet As New Data.DataSet ' ovo sluzi za lakse filanje i dohvat

    'ovdje se upisuje napojnica - total
    Public tot_TOTAL As Double

    ''' <summary>
    ''' The column order set here matters because every Fill_ method adds rows positionally through
    ''' Rows.Add, so adding or moving a column needs the matching Rows.Add argument list changed
    ''' too. The raw table is not created here and must be assigned before Fill_ALL.
    ''' </summary>
    Public Sub New()
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable = New Data.DataTable
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Columns.Add("np_id_pk", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Columns.Add("np_name", System.Type.GetType("System.String"))
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Columns.Add("np_sort", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable = New Data.DataTable
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Columns.Add("sypl_id_pk", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Columns.Add("sypl_name_short", System.Type.GetType("System.String"))
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Columns.Add("sypl_name_long", System.Type.GetType("System.String"))
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Columns.Add("sypl_sort", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))

        Promet_NAPOJNICE_PO_KONOBARIMA_DTable = New Data.DataTable
        Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Columns.Add("kn_id_pk", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Columns.Add("kn_name", System.Type.GetType("System.String"))


        Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))


        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable = New Data.DataTable
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Columns.Add("kn_id_pk", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Columns.Add("kn_name", System.Type.GetType("System.String"))

        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Columns.Add("np_id_pk", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Columns.Add("np_name", System.Type.GetType("System.String"))
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Columns.Add("np_sort", System.Type.GetType("System.Int32"))

        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))

        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable = New Data.DataTable
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Columns.Add("kn_id_pk", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Columns.Add("kn_name", System.Type.GetType("System.String"))

        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Columns.Add("sypl_id_pk", System.Type.GetType("System.Int32"))
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Columns.Add("sypl_name_short", System.Type.GetType("System.String"))
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Columns.Add("sypl_name_long", System.Type.GetType("System.String"))
        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Columns.Add("sypl_sort", System.Type.GetType("System.Int32"))

        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))
    End Sub

    ''' <summary>
    ''' The raw table must already be assigned and must have the columns rz_konobar_id_fk, kn_name,
    ''' np_id_pk, np_name, np_sort, sypl_id_pk, sypl_name_short, sypl_name_long, sypl_sort and
    ''' TOTAL. Only tot_TOTAL is reset here; rows already in the summary tables stay and new amounts
    ''' are added onto them.
    ''' </summary>
    Public Sub Fill_ALL()
        tot_TOTAL = 0
        For Each PromeRow As Data.DataRow In Promet_PO_KONOBARIMA_NAPOJNICE_RAW_DTable.Rows
            ' The grand total is a plain sum of the raw TOTAL values, with no rounding step,
            ' unlike the per-id tables.
            tot_TOTAL += CType(mod_convert_data_DB_To_APP_Get_DOUBLE(PromeRow.Item("TOTAL")), Double)

            Fill_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable(PromeRow)
            Fill_PO_VRSTAMA_PLACANJA_SYS_DTable(PromeRow)

            Fill_PO_KONOBARIMA_DTable(PromeRow)

            Fill_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_Datatable_For_Print_A4(PromeRow)
            Fill_PO_KONOBARIMA_PLACANJIMA_SYS_Datatable_For_Print_A4(PromeRow)

            ' ToTable returns a new table sorted by kn_name, so the field points to a fresh object
            ' after every row; a reference to the old table taken earlier stops seeing updates.
            ' Matching in Fill_PO_KONOBARIMA_DTable is by id, so the sort does not affect sums,
            ' but the final name order decides the order of the per-waiter tables in the DataSets.
            Dim aDV As Data.DataView = Promet_NAPOJNICE_PO_KONOBARIMA_DTable.DefaultView
            aDV.Sort = "kn_name"
            Promet_NAPOJNICE_PO_KONOBARIMA_DTable = aDV.ToTable
        Next

        ' Must run after the loop, because the waiter list, names and totals for the per-waiter
        ' tables come from the finished by-waiter table.
        Fill_PO_KONOBARIMA_PLACANJA_FULL_DSet()

    End Sub

    ''' <summary>
    ''' Searches the by-waiter table linearly for the row's waiter id and adds to it, or appends a
    ''' new row. Example: waiter 3 already holds 10.10 and the incoming row has 2.25, so the row
    ''' becomes the rounded sum 12.35. The name kept is the one from the first row seen for that id.
    ''' </summary>
    Public Sub Fill_PO_KONOBARIMA_DTable(in_Row As Data.DataRow)
        Dim konobar_id As Integer
        Dim tot As Double
        Dim konobar_id_to_check As Integer
        Dim tot_to_check As Double

        konobar_id_to_check = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("rz_konobar_id_fk"))
        tot_to_check = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("TOTAL"))
        Dim row_FOUND_FOR_CHECK As Boolean
        row_FOUND_FOR_CHECK = False
        For Each aRow As Data.DataRow In Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows
            konobar_id = mod_convert_data_DB_To_APP_Get_INTEGER(aRow.Item("kn_id_pk"))
            tot = mod_convert_data_DB_To_APP_Get_DOUBLE(aRow.Item("TOTAL"))

            If konobar_id_to_check = konobar_id Then
                aRow.Item("TOTAL") = mod_public_ROUND_DOUBLE(tot_to_check + tot, 2)   'mora niz biti dodati
                row_FOUND_FOR_CHECK = True
                Exit For
            End If
        Next
        If row_FOUND_FOR_CHECK = False Then

            ' A new row stores the raw TOTAL as it is; rounding only happens when a later row is
            ' added onto it.
            Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Add(in_Row.Item("rz_konobar_id_fk"), in_Row.Item("kn_name"), in_Row.Item("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern keyed on np_id_pk; np_name and np_sort are taken from the first row seen for
    ''' each id and later rows only add to TOTAL.
    ''' </summary>
    Public Sub Fill_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable(in_Row As Data.DataRow)
        Dim np_id As Integer
        Dim tot As Double
        Dim np_id_to_check As Integer
        Dim tot_to_check As Double

        np_id_to_check = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("np_id_pk"))
        tot_to_check = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("TOTAL"))
        Dim row_FOUND_FOR_CHECK As Boolean
        row_FOUND_FOR_CHECK = False
        For Each aRow As Data.DataRow In Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows
            np_id = mod_convert_data_DB_To_APP_Get_INTEGER(aRow.Item("np_id_pk"))
            tot = mod_convert_data_DB_To_APP_Get_DOUBLE(aRow.Item("TOTAL"))

            If np_id_to_check = np_id Then
                aRow.Item("TOTAL") = mod_public_ROUND_DOUBLE(tot_to_check + tot, 2)   'mora niz biti dodati
                row_FOUND_FOR_CHECK = True
                Exit For
            End If
        Next
        If row_FOUND_FOR_CHECK = False Then
            Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Add(in_Row.Item("np_id_pk"), in_Row.Item("np_name"), in_Row.Item("np_sort"), in_Row.Item("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern keyed on sypl_id_pk; both names and sypl_sort come from the first row seen for
    ''' each id.
    ''' </summary>
    Public Sub Fill_PO_VRSTAMA_PLACANJA_SYS_DTable(in_Row As Data.DataRow)
        Dim sypl_id As Integer
        Dim tot As Double
        Dim sypl_id_to_check As Integer
        Dim tot_to_check As Double

        sypl_id_to_check = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("sypl_id_pk"))
        tot_to_check = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("TOTAL"))
        Dim row_FOUND_FOR_CHECK As Boolean
        row_FOUND_FOR_CHECK = False
        For Each aRow As Data.DataRow In Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows
            sypl_id = mod_convert_data_DB_To_APP_Get_INTEGER(aRow.Item("sypl_id_pk"))
            tot = mod_convert_data_DB_To_APP_Get_DOUBLE(aRow.Item("TOTAL"))

            If sypl_id_to_check = sypl_id Then
                aRow.Item("TOTAL") = mod_public_ROUND_DOUBLE(tot_to_check + tot, 2)   'mora niz biti dodati
                row_FOUND_FOR_CHECK = True
                Exit For
            End If
        Next
        If row_FOUND_FOR_CHECK = False Then
            Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Add(in_Row.Item("sypl_id_pk"), in_Row.Item("sypl_name_short"), in_Row.Item("sypl_name_long"), in_Row.Item("sypl_sort"), in_Row.Item("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Matches on the waiter and payment-type names as text, not on ids. Each incoming row costs a
    ''' scan of the whole table. Sums are not rounded, so binary floating-point drift can show, e.g.
    ''' 0.1 + 0.2 stored as 0.30000000000000004.
    ''' </summary>
    Public Sub Fill_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_Datatable_For_Print_A4(in_Row As Data.DataRow)
        Dim pom_kn_name As String
        Dim pom_np_name As String

        Dim pom_tot As Double

        Dim o_pom_kn_name As String
        Dim o_pom_np_name As String

        Dim xcount As Integer
        Dim deci As Integer

        Dim row_FOUND_FOR_CHECK As Boolean
        row_FOUND_FOR_CHECK = False

        pom_np_name = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("np_name"))
        pom_kn_name = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("kn_name"))
        pom_tot = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("TOTAL"))

        xcount = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Rows.Count

        For deci = 0 To xcount - 1
            o_pom_kn_name = mod_convert_data_DB_To_APP_Get_TEXT(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Rows(deci).Item("kn_name"))
            o_pom_np_name = mod_convert_data_DB_To_APP_Get_TEXT(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Rows(deci).Item("np_name"))
            If o_pom_kn_name = pom_kn_name And o_pom_np_name = pom_np_name Then
                Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Rows(deci).Item("TOTAL") = mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Rows(deci).Item("TOTAL")) + pom_tot
                row_FOUND_FOR_CHECK = True
                Exit For
            End If
        Next
        If row_FOUND_FOR_CHECK = False Then
            ' The raw rz_konobar_id_fk value lands in the kn_id_pk column, following the schema
            ' order from the constructor.
            Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DTable.Rows.Add(in_Row.Item("rz_konobar_id_fk"), in_Row.Item("kn_name"), in_Row.Item("np_id_pk"), in_Row.Item("np_name"), in_Row.Item("np_sort"), in_Row.Item("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Keyed on kn_name plus sypl_name_long. Two system types with the same long name but different
    ''' short names fall into one row, which keeps the short name of the first row seen.
    ''' </summary>
    Public Sub Fill_PO_KONOBARIMA_PLACANJIMA_SYS_Datatable_For_Print_A4(in_Row As Data.DataRow)
        Dim pom_kn_name As String
        Dim pom_sypl_name_long As String

        Dim pom_tot As Double

        Dim o_pom_kn_name As String
        Dim o_pom_sypl_name_long As String

        Dim xcount As Integer
        Dim deci As Integer

        Dim row_FOUND_FOR_CHECK As Boolean
        row_FOUND_FOR_CHECK = False

        pom_sypl_name_long = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("sypl_name_long"))
        pom_kn_name = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("kn_name"))
        pom_tot = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("TOTAL"))

        xcount = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Rows.Count

        For deci = 0 To xcount - 1
            o_pom_kn_name = mod_convert_data_DB_To_APP_Get_TEXT(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Rows(deci).Item("kn_name"))
            o_pom_sypl_name_long = mod_convert_data_DB_To_APP_Get_TEXT(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Rows(deci).Item("sypl_name_long"))
            If o_pom_kn_name = pom_kn_name And o_pom_sypl_name_long = pom_sypl_name_long Then
                Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Rows(deci).Item("TOTAL") = mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Rows(deci).Item("TOTAL")) + pom_tot
                row_FOUND_FOR_CHECK = True
                Exit For
            End If
        Next
        If row_FOUND_FOR_CHECK = False Then

            Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable.Rows.Add(in_Row.Item("rz_konobar_id_fk"), in_Row.Item("kn_name"), in_Row.Item("sypl_id_pk"), in_Row.Item("sypl_name_short"), in_Row.Item("sypl_name_long"), in_Row.Item("sypl_sort"), in_Row.Item("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Works in two passes: the first creates an empty table per waiter from the sorted by-waiter
    ''' table, passing its rounded total; the second walks the raw rows again and sorts each into
    ''' its waiter's table.
    ''' </summary>
    Public Sub Fill_PO_KONOBARIMA_PLACANJA_FULL_DSet()

        For Each MRow As Data.DataRow In Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows
            Dim pom_kn_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(MRow.Item("kn_id_pk"))
            Dim pom_kn_name As String = mod_convert_data_DB_To_APP_Get_TEXT(MRow.Item("kn_name"))
            Dim pom_kn_total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(MRow.Item("TOTAL"))
            Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Add(Priv_Create_Empty_KonobarPlacanja_Sys_DataTable(pom_kn_id, pom_kn_name, pom_kn_total))
            Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables.Add(Priv_Create_Empty_KonobarPlacanja_Osnovno_DataTable(pom_kn_id, pom_kn_name, pom_kn_total))
        Next

        For Each detRow As Data.DataRow In Promet_PO_KONOBARIMA_NAPOJNICE_RAW_DTable.Rows
            Insert_KonobariPlacanja_OSNOVNO_DSet(detRow)
            Insert_KonobariPlacanja_SYS_DSet(detRow)
        Next

    End Sub

    ''' <summary>
    ''' Finds the DataSet table whose TableName equals the row's kn_name, then the row with the same
    ''' np_name, and adds the tip there or appends a new row. If no table carries that name, the
    ''' amount is not stored anywhere. Table names come from the first row seen per waiter id, so
    ''' rows of that waiter with different kn_name text are not placed.
    ''' </summary>
    Public Sub Insert_KonobariPlacanja_OSNOVNO_DSet(in_Row As Data.DataRow)
        Dim pom_kn_name As String
        Dim pom_np_name As String

        Dim pom_tot As Double

        Dim aPomKonName As String, aPomProName As String
        Dim i, j, imax, jmax As Integer
        Dim row_FOUND_FOR_CHECK As Boolean
        row_FOUND_FOR_CHECK = False

        pom_np_name = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("np_name"))
        pom_kn_name = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("kn_name"))
        pom_tot = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("TOTAL"))

        imax = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables.Count
        For i = 0 To imax - 1
            aPomKonName = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables(i).TableName

            If aPomKonName = pom_kn_name Then

                jmax = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables(i).Rows.Count
                For j = 0 To jmax - 1
                    aPomProName = mod_convert_data_DB_To_APP_Get_TEXT(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables(i).Rows(j).Item("np_name"))
                    If aPomProName = pom_np_name Then
                        ' The stored TOTAL is read as text; with a String operand and a Double
                        ' operand, Visual Basic converts the text to Double, so this is numeric
                        ' addition.
                        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables(i).Rows(j).Item("TOTAL") = mod_convert_data_DB_To_APP_Get_TEXT(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables(i).Rows(j).Item("TOTAL")) + pom_tot
                        row_FOUND_FOR_CHECK = True
                        Exit For
                    End If
                Next
                If row_FOUND_FOR_CHECK = False Then
                    Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables(i).Rows.Add(in_Row.Item("np_id_pk"), in_Row.Item("np_name"), in_Row.Item("np_sort"), in_Row.Item("TOTAL"))
                End If

                ' Stops after the first table with a matching name, so an amount is placed in at
                ' most one table even if two waiters share a name.
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same as the basic variant, but rows inside a waiter's table are matched on sypl_name_long.
    ''' </summary>
    Public Sub Insert_KonobariPlacanja_SYS_DSet(in_Row As Data.DataRow)
        Dim pom_kn_name As String
        Dim pom_sypl_name_long As String

        Dim pom_tot As Double

        Dim aPomKonName As String, aPomProName As String
        Dim i, j, imax, jmax As Integer
        Dim row_FOUND_FOR_CHECK As Boolean
        row_FOUND_FOR_CHECK = False

        pom_sypl_name_long = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("sypl_name_long"))
        pom_kn_name = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("kn_name"))
        pom_tot = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("TOTAL"))

        imax = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Count
        For i = 0 To imax - 1
            aPomKonName = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).TableName

            If aPomKonName = pom_kn_name Then
                jmax = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Rows.Count
                For j = 0 To jmax - 1
                    aPomProName = mod_convert_data_DB_To_APP_Get_TEXT(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Rows(j).Item("sypl_name_long"))
                    If aPomProName = pom_sypl_name_long Then
                        Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Rows(j).Item("TOTAL") = mod_convert_data_DB_To_APP_Get_TEXT(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Rows(j).Item("TOTAL")) + pom_tot
                        row_FOUND_FOR_CHECK = True
                        Exit For
                    End If
                Next
                If row_FOUND_FOR_CHECK = False Then
                    Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Rows.Add(in_Row.Item("sypl_id_pk"), in_Row.Item("sypl_name_short"), in_Row.Item("sypl_name_long"), in_Row.Item("sypl_sort"), in_Row.Item("TOTAL"))
                End If

                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds an empty per-waiter table and uses two DataTable properties as storage: Namespace
    ''' gets the total as text, e.g. 1234.5 becomes "1,234.50" under a culture with comma grouping
    ''' and a dot decimal separator, and DisplayExpression gets the id as text.
    ''' Get_NAPOJNICE_By_Konobar_ID reads both back. It is also called with -1, "" and 0 to build a
    ''' placeholder.
    ''' </summary>
    Private Function Priv_Create_Empty_KonobarPlacanja_Sys_DataTable(kon_ID As Integer, kon_Name As String, konobar_total As Double)

        Dim aPomNewDTable As New Data.DataTable(kon_Name)

        aPomNewDTable.Namespace = konobar_total.ToString("####,##0.00")
        aPomNewDTable.DisplayExpression = kon_ID

        aPomNewDTable.Columns.Add("sypl_id_pk", System.Type.GetType("System.Int32"))
        aPomNewDTable.Columns.Add("sypl_name_short", System.Type.GetType("System.String"))
        aPomNewDTable.Columns.Add("sypl_name_long", System.Type.GetType("System.String"))
        aPomNewDTable.Columns.Add("sypl_sort", System.Type.GetType("System.Int32"))
        aPomNewDTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))

        Return aPomNewDTable
    End Function

    ''' <summary>
    ''' Same as the system variant but with the basic payment-type columns.
    ''' </summary>
    Private Function Priv_Create_Empty_KonobarPlacanja_Osnovno_DataTable(kon_ID As Integer, kon_Name As String, konobar_total As Double)

        Dim aPomNewDTable As New Data.DataTable(kon_Name)

        aPomNewDTable.Namespace = konobar_total.ToString("####,##0.00")
        aPomNewDTable.DisplayExpression = kon_ID

        aPomNewDTable.Columns.Add("np_id_pk", System.Type.GetType("System.Int32"))
        aPomNewDTable.Columns.Add("np_name", System.Type.GetType("System.String"))
        aPomNewDTable.Columns.Add("np_sort", System.Type.GetType("System.Int32"))
        aPomNewDTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))

        Return aPomNewDTable
    End Function

    ''' <summary>
    ''' Meaningful only after Fill_ALL, since it reads the per-waiter DataSets. Lookup is by id
    ''' only; in_konobar_name is just copied onto the result. The found tables are copied with Copy,
    ''' so changes made by the caller do not reach this object's DataSets.
    ''' </summary>
    Public Function Get_NAPOJNICE_By_Konobar_ID(in_konobar_id As Integer, in_konobar_name As String) As cls_izvj_Fin_KONOBAR_NAPOJNICE
        Dim aNapojnica As New cls_izvj_Fin_KONOBAR_NAPOJNICE
        aNapojnica.KONOBAR_ID = in_konobar_id
        aNapojnica.KONOBAR_NAME = in_konobar_name
        aNapojnica.enum_PeriodType = Me.enum_PeriodType
        aNapojnica.SelectedDay = Me.SelectedDay
        aNapojnica.SelectedDay_Start = Me.SelectedDay_Start
        aNapojnica.SelectedDay_End = Me.SelectedDay_End
        aNapojnica.CurGrafDisplayType = Me.CurGrafDisplayType


        Dim i As Integer
        Dim j As Integer
        Dim aPom As Integer
        j = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Count
        For i = 0 To j - 1
            ' DisplayExpression holds the id as text, set in the Priv_Create_ functions, so it is
            ' converted back to an integer before the comparison.
            aPom = CType(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).DisplayExpression), Integer)
            If aPom = in_konobar_id Then
                aNapojnica.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Copy
                ' The total is parsed back from the Namespace text, so it carries the two-decimal
                ' formatted value; e.g. 15.756 was stored as "15.76" and comes back as 15.76. Only
                ' the system-type DataSet supplies tot_TOTAL.
                aNapojnica.tot_TOTAL = CType(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Namespace, Double)
                Exit For
            End If
        Next

        j = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables.Count
        For i = 0 To j - 1
            aPom = CType(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables(i).DisplayExpression), Integer)
            If aPom = in_konobar_id Then
                aNapojnica.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable = Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables(i).Copy
                Exit For
            End If
        Next

        ' When no table matched the id and the field is still Nothing, an empty table with the
        ' right columns is supplied instead, with id -1, an empty name and total "0.00".
        If aNapojnica.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable Is Nothing Then
            aNapojnica.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable = Priv_Create_Empty_KonobarPlacanja_Osnovno_DataTable(-1, "", 0)
        End If

        If aNapojnica.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable Is Nothing Then
            aNapojnica.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable = Priv_Create_Empty_KonobarPlacanja_Sys_DataTable(-1, "", 0)
        End If

        Return aNapojnica
    End Function
End Class
