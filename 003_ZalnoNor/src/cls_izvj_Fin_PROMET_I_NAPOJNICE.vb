''' <summary>
''' Merges one period's sales figures with its tips into combined report tables, by payment method
''' and by waiter. SetData_ALL takes the period, shift data, sales tables and totals from a
''' waiter-payments object and the tip tables from a tips object. FILL_Promet_I_Napojnice_MAIN then
''' sums these into new payment and waiter tables, and
''' FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet builds per-waiter table sets from copies of the
''' sales sets plus the tip rows. Each merge goes through an AddOrUpdate helper that adds the
''' incoming TOTAL to a row with the same key or appends a new row. The calls must run in that
''' order, and FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL and
''' Get_Promet_Napojnice_By_Konobar_ID read the sets the second fill builds.
''' </summary>
Public Class cls_izvj_Fin_PROMET_I_NAPOJNICE
    Public enum_PeriodType As Enum_Period_Type
    Public SelectedDay As Date
    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date

    'SMJENA data
    Public Smjena_Naziv As String
    Public Smjena_DateStart As Date
    Public Smjena_DateEnd As Date

    ''' <summary>
    ''' Per-waiter sales rows with kn_id_pk, kn_name and TOTAL; FILL_Promet_I_Napojnice_MAIN merges
    ''' them by kn_name into Promet_I_Napojnice_PO_KONOBARIMA_DTable.
    ''' </summary>
    Public Promet_PO_KONOBARIMA_RAW_DTable As DataTable
    Public Promet_PO_KONOBARIMA_PLACANJIMA_MAIN_RAW_DTable As DataTable
    Public Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable As DataTable
    Public RekapitulacijaPoreza_RAW_DTable As DataTable

    Public Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable As DataTable


    'PUT NEXT FIELDS
    Public Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet As DataSet
    ''' <summary>
    ''' Both sales sets hold one table per waiter, with the waiter name as TableName; the combined
    ''' sets are built from copies of them, so these are not changed by the merge.
    ''' </summary>
    Public Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet As DataSet

    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable


    'TOTAL VALUES
    Public tot_TOTAL As Double = 0
    Public tot_OSNOVICA As Double = 0
    Public tot_PDV As Double = 0
    Public tot_PNP As Double = 0
    Public DnevniPolog As Double = 0 'U KASI
    Public UkupnoUKasi As Double = 0 'U KASI = DNEVNI POLOG + GOTOVINSKA PLACANJA

    ''' <summary>
    ''' Bill count and first and last bill numbers are taken as they are from the waiter-payments
    ''' object; nothing in this class adjusts them for tips.
    ''' </summary>
    Public UkupanBrojRacuna As Integer = 0
    Public PocetniRacun As Integer = 0
    Public PocetniRacunFull As String
    Public ZavrsniRacun As Integer = 0
    Public ZavrsniRacunFull As String

    'GRAPH
    Public CurGrafTypeShow As Enum_ChartType

    '========== KONOBAR PLACANJA ili PROMETI PO NACINIMA PLACANJA
    Public resObj_Fin_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA


    '-------------------------------------------------------------------------
    Public Promet_NAPOJNICE_PO_KONOBARIMA_DTable As DataTable

    ''' <summary>
    ''' Tip totals per payment method, with the same column names as the sales tables (np_id_pk,
    ''' np_name, np_sort, TOTAL and sypl_name_long, TOTAL), so the same AddOrUpdate helpers can take
    ''' rows from both.
    ''' </summary>
    Public Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable As DataTable
    Public Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable As DataTable

    Public Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet As DataSet
    Public Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet As DataSet
    Public Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable As DataTable

    ''' <summary>
    ''' Set from the tips object's tot_TOTAL and added to tot_TOTAL to give
    ''' ukupno_PROMET_I_NAPOJNICE.
    ''' </summary>
    Public ukupno_NAPOJNICE As Double

    '== GLAVNO & NAPOJNICE
    Public Promet_I_Napojnice_PO_KONOBARIMA_DTable As DataTable

    Public Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable As DataTable
    Public Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable As DataTable


    ''' <summary>
    ''' In both combined sets each table's Namespace holds the sum of its TOTAL column as text,
    ''' written by FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet.
    ''' </summary>
    Public Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet As DataSet
    Public Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet As DataSet
    Public Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable As DataTable

    Public ukupno_PROMET_I_NAPOJNICE As Double
    ''' <summary>
    ''' DnevniPolog plus the combined cash rows, computed at the end of
    ''' FILL_Promet_I_Napojnice_MAIN.
    ''' </summary>
    Public ukupno_UkupnoUKasi_PROMET_I_NAPOJNICE As Double

    '======================================================================================================================================================================================================
    Public Sub SetData_ALL(ByVal inObj_Fin_KONOBARI_PLACANJA As cls_izvj_Fin_KONOBARI_PLACANJA, ByVal inObj_Fin_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA, inObj_Fin_NAPOJNICE As cls_izvj_Fin_NAPOJNICE)


        ' These assignments share references: the DataTables and DataSets are the same objects the
        ' source instances hold, so a change made through either side shows on both. Period, shift
        ' and all totals come from the waiter-payments object.
        Me.enum_PeriodType = inObj_Fin_KONOBARI_PLACANJA.enum_PeriodType
        Me.SelectedDay = inObj_Fin_KONOBARI_PLACANJA.SelectedDay
        Me.SelectedDay_Start = inObj_Fin_KONOBARI_PLACANJA.SelectedDay_Start
        Me.SelectedDay_End = inObj_Fin_KONOBARI_PLACANJA.SelectedDay_End

        Me.Smjena_Naziv = inObj_Fin_KONOBARI_PLACANJA.Smjena_Naziv
        Me.Smjena_DateStart = inObj_Fin_KONOBARI_PLACANJA.Smjena_DateStart
        Me.Smjena_DateEnd = inObj_Fin_KONOBARI_PLACANJA.Smjena_DateEnd

        Me.Promet_PO_KONOBARIMA_RAW_DTable = inObj_Fin_KONOBARI_PLACANJA.Promet_PO_KONOBARIMA_RAW_DTable
        Me.Promet_PO_KONOBARIMA_PLACANJIMA_MAIN_RAW_DTable = inObj_Fin_KONOBARI_PLACANJA.Promet_PO_KONOBARIMA_PLACANJIMA_MAIN_RAW_DTable
        Me.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable = inObj_Fin_KONOBARI_PLACANJA.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable
        Me.RekapitulacijaPoreza_RAW_DTable = inObj_Fin_KONOBARI_PLACANJA.RekapitulacijaPoreza_RAW_DTable

        Me.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable = inObj_Fin_KONOBARI_PLACANJA.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable


        'PUT NEXT FIELDS
        Me.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet = inObj_Fin_KONOBARI_PLACANJA.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet
        Me.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet = inObj_Fin_KONOBARI_PLACANJA.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet

        Me.RekapitulacijaPoreza_UKUPNO_DTable = inObj_Fin_KONOBARI_PLACANJA.RekapitulacijaPoreza_UKUPNO_DTable


        'TOTAL VALUES
        Me.tot_TOTAL = inObj_Fin_KONOBARI_PLACANJA.tot_TOTAL
        Me.tot_OSNOVICA = inObj_Fin_KONOBARI_PLACANJA.tot_OSNOVICA
        Me.tot_PDV = inObj_Fin_KONOBARI_PLACANJA.tot_PDV
        Me.tot_PNP = inObj_Fin_KONOBARI_PLACANJA.tot_PNP
        Me.DnevniPolog = inObj_Fin_KONOBARI_PLACANJA.DnevniPolog
        Me.UkupnoUKasi = inObj_Fin_KONOBARI_PLACANJA.UkupnoUKasi

        Me.UkupanBrojRacuna = inObj_Fin_KONOBARI_PLACANJA.UkupanBrojRacuna
        Me.PocetniRacun = inObj_Fin_KONOBARI_PLACANJA.PocetniRacun
        Me.PocetniRacunFull = inObj_Fin_KONOBARI_PLACANJA.PocetniRacunFull
        Me.ZavrsniRacun = inObj_Fin_KONOBARI_PLACANJA.ZavrsniRacun
        Me.ZavrsniRacunFull = inObj_Fin_KONOBARI_PLACANJA.ZavrsniRacunFull

        'GRAPH
        Me.CurGrafTypeShow = inObj_Fin_KONOBARI_PLACANJA.CurGrafTypeShow

        '========== KONOBAR PLACANJA ili PROMETI PO NACINIMA PLACANJA
        Me.resObj_Fin_VRSTE_PLACANJA = inObj_Fin_VRSTE_PLACANJA


        '-------------------------------------------------------------------------
        Me.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable = inObj_Fin_NAPOJNICE.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable
        Me.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable = inObj_Fin_NAPOJNICE.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable

        Me.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet = inObj_Fin_NAPOJNICE.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet
        Me.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet = inObj_Fin_NAPOJNICE.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet

        Me.Promet_NAPOJNICE_PO_KONOBARIMA_DTable = inObj_Fin_NAPOJNICE.Promet_NAPOJNICE_PO_KONOBARIMA_DTable
        Me.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable = inObj_Fin_NAPOJNICE.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable
        ' The tips object's grand total; FILL_Promet_I_Napojnice_MAIN adds it to tot_TOTAL.
        Me.ukupno_NAPOJNICE = inObj_Fin_NAPOJNICE.tot_TOTAL
    End Sub
    ''' <summary>
    ''' Creates the three combined tables anew on each call, so a second call starts from empty
    ''' tables and does not double any totals. It needs SetData_ALL to have run, since every source
    ''' table it reads is set there.
    ''' </summary>
    Public Sub FILL_Promet_I_Napojnice_MAIN()

        ' Column order matters, because the AddOrUpdate helpers append new rows by position.
        Me.Promet_I_Napojnice_PO_KONOBARIMA_DTable = New DataTable
        Me.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Columns.Add("kn_id_pk", Type.GetType("System.Int32"))
        Me.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Columns.Add("kn_name", Type.GetType("System.String"))
        Me.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Me.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable = New DataTable
        Me.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Columns.Add("np_id_pk", Type.GetType("System.Int32"))
        Me.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Columns.Add("np_name", Type.GetType("System.String"))
        Me.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Columns.Add("np_sort", Type.GetType("System.Int32"))
        Me.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable = New DataTable
        Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
        Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

        '-------------------------------------------------------------------------------------------------------------------------------
        Dim inRow As DataRow
        Dim s_np_name As String
        Dim d_valueL_out As Double


        ' Sales rows go in before tip rows, so for a payment id present in both, np_name and
        ' np_sort come from the sales row and only TOTAL is summed.
        For Each inRow In Me.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows
            Sub_Promet_I_Napojnice_AddOrUpdate_NACINI_PLACANJA_OSNOVNO(inRow)
        Next

        For Each inRow In Me.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows
            Sub_Promet_I_Napojnice_AddOrUpdate_NACINI_PLACANJA_SYS(inRow)
        Next

        For Each inRow In Me.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows
            Sub_Promet_I_Napojnice_AddOrUpdate_NACINI_PLACANJA_OSNOVNO(inRow)
        Next

        For Each inRow In Me.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows
            Sub_Promet_I_Napojnice_AddOrUpdate_NACINI_PLACANJA_SYS(inRow)
        Next
        '===============================================================================================================================

        For Each inRow In Me.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows
            ' Tip rows are merged first, so a waiter with tips keeps the kn_id_pk from the tip row
            ' and appears in tip-table order; sales rows then add to the TOTAL of the row matched
            ' by kn_name.
            Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI(inRow)
        Next

        For Each inRow In Me.Promet_PO_KONOBARIMA_RAW_DTable.Rows
            Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI(inRow)
        Next

        '-------------------------------------------------------------------------------------------------------------------------------
        Me.ukupno_PROMET_I_NAPOJNICE = Me.tot_TOTAL + Me.ukupno_NAPOJNICE

        Dim row_currency As DataRow
        Dim d_sum As Double = 0

        d_sum = 0
        ' Only rows whose sypl_name_long, upper-cased, equals "GOTOVINSKO PLAĆANJE" count toward
        ' the till total; the SYS merge has already summed sales and tips under the same name into
        ' one row.
        For Each row_currency In Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows
            s_np_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row_currency("sypl_name_long"))
            d_valueL_out = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row_currency("TOTAL"))

            If s_np_name.ToUpper = "GOTOVINSKO PLAĆANJE" Then
                d_sum = d_sum + d_valueL_out

            End If

        Next

        ' Example: a DnevniPolog of 200 and a matching row whose TOTAL is 1580 (1500 from sales
        ' plus 80 from tips) give 1780.
        Me.ukupno_UkupnoUKasi_PROMET_I_NAPOJNICE = Me.DnevniPolog + d_sum

    End Sub
    ''' <summary>
    ''' Starts from copies of every sales table, so the tip totals added next do not change the
    ''' sales sets shared with the waiter-payments object. Both sets are replaced on each call.
    ''' </summary>
    Public Sub FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet()

        Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet = New DataSet
        Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet = New DataSet

        Dim DTable As DataTable
        Dim inRow As DataRow

        For Each DTable In Me.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables
            Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Add(DTable.Copy)
        Next

        For Each DTable In Me.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables
            Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables.Add(DTable.Copy)
        Next

        '----------------------------------------------------------------------------------------------------------------------------------------------
        For Each DTable In Me.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_OSNOVNO_DSet.Tables
            ' Tip tables are matched to the copied tables by TableName. A tip table whose name has
            ' no copied table adds nothing, so a waiter with tips but no sales table gets no entry
            ' in these sets.
            Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI_PLACANJA_OSNOVNO_DSet(DTable)
        Next

        '-------------------------------------------------------------------------------------------------------------------------------
        For Each DTable In Me.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables
            Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI_PLACANJA_SYS_DSet(DTable)
        Next
        '-------------------------------------------------------------------------------------------------------------------------------


        '----------------------------------------------------------------------------------------------------------------------------------------------
        Dim d_TOTAL As Double
        ' Namespace is used to carry each table's TOTAL sum. Example: rows of 100.5 and 20 give
        ' 120.5, stored as its CStr text. Get_Promet_Napojnice_By_Konobar_ID parses this back into
        ' tot_TOTAL.
        For Each DTable In Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables
            d_TOTAL = 0
            For Each inRow In DTable.Rows
                d_TOTAL = d_TOTAL + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
            Next
            DTable.Namespace = CStr(d_TOTAL)
        Next

        For Each DTable In Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables
            d_TOTAL = 0
            For Each inRow In DTable.Rows
                d_TOTAL = d_TOTAL + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
            Next
            DTable.Namespace = CStr(d_TOTAL)
        Next


    End Sub
    ''' <summary>
    ''' Flattens the combined system set into one table with a row per waiter and system payment. It
    ''' reads np_name from each row, the column the SYS table helper writes the system payment name
    ''' into. It must run after FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet.
    ''' </summary>
    Public Sub FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL()
        'DETAILED SYS
        Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable = New DataTable
        Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("kn_name", Type.GetType("System.String"))
        Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
        Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Dim DTable As DataTable

        For Each DTable In Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables
            For Each inRow As DataRow In DTable.Rows
                ' Each table's TableName is the waiter name, so it fills the kn_name column.
                Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows.Add _
                    (DTable.TableName, inRow("np_name"), inRow("TOTAL"))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Merges one payment-method row into the combined main table by np_id_pk. On a match the two
    ''' TOTALs are summed and rounded to 2 places, for example 10.25 + 4.5 gives 14.75. Otherwise
    ''' the row is appended with its own four values, unrounded.
    ''' </summary>
    Public Sub Sub_Promet_I_Napojnice_AddOrUpdate_NACINI_PLACANJA_OSNOVNO(ByVal in_Row As DataRow)
        Dim i_np_id_pk As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(in_Row("np_id_pk"))
        Dim d_valueL_in As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("TOTAL"))
        Dim d_valueR_out As Double
        Dim bIsFound As Boolean = False
        Dim ii_np_id_pk As Integer


        For Each inRow As DataRow In Me.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows
            ii_np_id_pk = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("np_id_pk"))
            d_valueR_out = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
            If i_np_id_pk = ii_np_id_pk Then
                inRow("TOTAL") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(d_valueL_in + d_valueR_out, 2)
                bIsFound = True
                Exit For
            End If
        Next inRow

        If bIsFound = False Then
            Me.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows.Add _
                           (in_Row("np_id_pk"), in_Row("np_name"), in_Row("np_sort"), in_Row("TOTAL"))
        End If

    End Sub
    ''' <summary>
    ''' Same add-or-update, keyed on sypl_name_long with exact string equality, and the summed TOTAL
    ''' is not rounded. A new name whose TOTAL is 0 is not added. A zero value for an existing name
    ''' leaves that row's total unchanged.
    ''' </summary>
    Public Sub Sub_Promet_I_Napojnice_AddOrUpdate_NACINI_PLACANJA_SYS(ByVal inRow As DataRow)

        Dim i_count As Integer, i_pos As Integer
        Dim sSYS_STR As String
        Dim dSYS_VAL As Double
        Dim sSYSNEW_STR As String
        Dim dSYSNEW_VAL As Double
        Dim bIsFound As Boolean

        i_count = Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows.Count
        bIsFound = False

        sSYSNEW_STR = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("sypl_name_long"))
        dSYSNEW_VAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))



        For i_pos = 0 To i_count - 1
            sSYS_STR = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows(i_pos)("sypl_name_long"))
            dSYS_VAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows(i_pos)("TOTAL"))


            If sSYSNEW_STR = sSYS_STR Then
                Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows(i_pos)("TOTAL") = dSYS_VAL + dSYSNEW_VAL
                bIsFound = True
                Exit For
            End If
        Next
        If bIsFound = False Then
            If Not dSYSNEW_VAL = 0 Then
                Me.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows.Add _
                               (inRow("sypl_name_long"), inRow("TOTAL"))
            End If


        End If
    End Sub


    ''' <summary>
    ''' Merges by kn_name only, so two rows with the same name but different kn_id_pk become one row
    ''' that keeps the first id added.
    ''' </summary>
    Public Sub Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI(ByVal inRow As DataRow)
        Dim s_current As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("kn_name"))
        Dim s As String
        Dim bIsFound As Boolean = False
        For Each konobarRow As DataRow In Me.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows
            s = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(konobarRow("kn_name"))
            If s = s_current Then
                konobarRow("TOTAL") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(konobarRow("TOTAL")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
                bIsFound = True
                Exit For
            End If
        Next
        If bIsFound = False Then
            Me.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows.Add _
                           (inRow("kn_id_pk"), inRow("kn_name"), inRow("TOTAL"))
        End If
    End Sub
    ''' <summary>
    ''' Finds the copied table with in_Table's name and passes each of its rows to the OSNOVNO table
    ''' helper. Exit For stops at the first name match, so only one table receives the rows even if
    ''' names repeat.
    ''' </summary>
    Public Sub Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI_PLACANJA_OSNOVNO_DSet(ByVal in_Table As DataTable)
        Dim iInPos As Integer
        Dim iCount As Integer = Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Count
        Dim sInTableName As String

        For iInPos = 0 To iCount - 1
            sInTableName = Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(iInPos).TableName

            If sInTableName = in_Table.TableName Then
                For Each inRow As DataRow In in_Table.Rows
                    Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI_PLACANJA_OSNOVNO_Table(Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(iInPos), inRow)
                Next
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same name lookup as the OSNOVNO version, but against the combined system set, with rows
    ''' passed to the SYS table helper.
    ''' </summary>
    Public Sub Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI_PLACANJA_SYS_DSet(ByVal in_Table As DataTable)
        Dim iInPos As Integer
        Dim iCount As Integer = Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables.Count
        Dim sInTableName As String

        For iInPos = 0 To iCount - 1
            sInTableName = Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables(iInPos).TableName

            If sInTableName = in_Table.TableName Then
                For Each inRow As DataRow In in_Table.Rows
                    Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI_PLACANJA_SYS_Table(Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables(iInPos), inRow)
                Next
                Exit For
            End If
        Next

    End Sub


    ''' <summary>
    ''' Matches on np_name in both tables. A new row is added by position as the table name, np_name
    ''' and TOTAL, so the target table must have three columns in that order.
    ''' </summary>
    Public Sub Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI_PLACANJA_OSNOVNO_Table(ByRef in_table As DataTable, ByVal inRow As DataRow)
        Dim s_current As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("np_name"))
        Dim s As String
        Dim bIsFound As Boolean = False
        For Each detailsRow As DataRow In in_table.Rows
            s = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(detailsRow("np_name"))
            If s = s_current Then
                detailsRow("TOTAL") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(detailsRow("TOTAL")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
                bIsFound = True
                Exit For
            End If
        Next
        If bIsFound = False Then
            in_table.Rows.Add _
                           (in_table.TableName, inRow("np_name"), inRow("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Looks for the incoming sypl_name_long in the target's np_name column, so system rows merge
    ''' with copied system rows stored under np_name.
    ''' </summary>
    Public Sub Sub_Promet_I_Napojnice_AddOrUpdate_KONOBARI_PLACANJA_SYS_Table(ByRef in_table As DataTable, ByVal inRow As DataRow)
        Dim s_current As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("sypl_name_long"))
        Dim s As String
        Dim bIsFound As Boolean = False
        For Each detailsRow As DataRow In in_table.Rows
            s = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(detailsRow("np_name"))
            If s = s_current Then
                detailsRow("TOTAL") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(detailsRow("TOTAL")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
                bIsFound = True
                Exit For
            End If
        Next
        If bIsFound = False Then
            ' Values are added by column position: the table name (the waiter name), then the system
            ' payment name (in the np_name column) and the total.
            in_table.Rows.Add _
                           (in_table.TableName, inRow("sypl_name_long"), inRow("TOTAL"))
        End If
    End Sub


    ''' <summary>
    ''' Looks up one waiter's payment tables by name; in_konobar_ID is only stored on the result. It
    ''' reads the combined sets (sales and tips) built by
    ''' FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet.
    ''' </summary>
    Public Function Get_Promet_Napojnice_By_Konobar_ID(ByVal in_konobar_ID As Integer, ByVal in_konobar_NAME As String) As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE
        Dim oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE
        oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE = New cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE

        ' The period, chart type, ID and name are set whether or not a matching table is found
        ' below.
        oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.enum_PeriodType = Me.enum_PeriodType
        oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.CurGrafDisplayType = Me.CurGrafTypeShow

        oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.SelectedDay = Me.SelectedDay
        oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.SelectedDay_Start = Me.SelectedDay_Start
        oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.SelectedDay_End = Me.SelectedDay_End

        oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.KONOBAR_ID = in_konobar_ID
        oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.KONOBAR_NAME = in_konobar_NAME

        Dim DTable As DataTable
        ' Matching uses exact equality between TableName and in_konobar_NAME, and the first match
        ' is copied, so edits to the result leave the combined set unchanged. This needs
        ' FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet to have run first.
        For Each DTable In Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables
            If DTable.TableName = in_konobar_NAME Then
                oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable = DTable.Copy
                oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.tot_TOTAL = mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(DTable.Namespace)
                Exit For
            End If
        Next
        ' Only the details table sets tot_TOTAL; the system table is copied without reading its
        ' Namespace.
        For Each sysTable As DataTable In Me.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables
            If sysTable.TableName = in_konobar_NAME Then
                oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable = sysTable.Copy
                Exit For
            End If
        Next


        ' When no table matched, an empty table with np_name and TOTAL columns is supplied instead
        ' of Nothing; tot_TOTAL is then not assigned by this method.
        If oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable Is Nothing Then
            oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable = New DataTable
            oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Columns.Add("np_name", Type.GetType("System.String"))
            oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
        End If

        If oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable Is Nothing Then
            oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable = New DataTable
            oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Columns.Add("np_name", Type.GetType("System.String"))
            oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
        End If

        Return oResult_Fin_KONOBAR_PROMET_I_NAPOJNICE

    End Function

End Class
