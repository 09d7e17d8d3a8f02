''' <summary>
''' Builds a waiter payment report from raw DataTables that are assigned to its public fields.
''' Fill_ALL groups payment detail rows by waiter and system payment type, and attaches each
''' waiter's overall turnover to those rows. It then splits the rows into one DataTable per waiter
''' in two DataSets and totals tax bases and amounts per tax. The raw tables must be set before
''' Fill_ALL runs, and Fill_ALL adds columns to two of them, so a second call on the same tables
''' fails when it adds an existing column name. Most helpers read and write the class fields
''' directly rather than returning results, so the step order inside Fill_ALL matters.
''' </summary>
Public Class cls_izvj_Fin_KONOBARI_PLACANJA

    Public enum_PeriodType As Enum_Period_Type
    Public SelectedDay As Date
    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date
    Public Smjena_Naziv As String
    Public Smjena_DateStart As Date
    Public Smjena_DateEnd As Date

    ''' <summary>
    ''' Per-waiter turnover, read by Fill_ALL through its kn_name and TOTAL columns; each TOTAL
    ''' becomes kn_total on the matching detail and grouped rows.
    ''' </summary>
    Public Promet_PO_KONOBARIMA_RAW_DTable As DataTable

    Public Promet_PO_KONOBARIMA_PLACANJIMA_MAIN_RAW_DTable As DataTable
    ''' <summary>
    ''' Payment rows with kn_name, np_name, sypl_name_long and TOTAL; Fill_ALL groups them by
    ''' sypl_name_long, copies them per waiter using np_name, and adds a kn_total column to this
    ''' table.
    ''' </summary>
    Public Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable As DataTable
    ''' <summary>
    ''' One row per tax combination with TOTAL, PDV and PNP amounts, the two tax ids, names and
    ''' percentages; Fill_ALL adds an OSNOVICA column to it.
    ''' </summary>
    Public RekapitulacijaPoreza_RAW_DTable As DataTable

    ''' <summary>
    ''' Rows are keyed by kn_name plus np_name, where np_name holds the detail row's sypl_name_long,
    ''' so several detail rows with the same system payment type collapse into one summed row.
    ''' </summary>
    Public Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable As DataTable

    ''' <summary>
    ''' Gets one DataTable per distinct waiter name, named after the waiter and holding that
    ''' waiter's detail rows; after Fill_ALL each table's Namespace carries its TOTAL sum as text.
    ''' </summary>
    Public Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet As New DataSet
    ''' <summary>
    ''' Same layout as the details set, but filled from the grouped system table instead of the raw
    ''' detail rows.
    ''' </summary>
    Public Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet As New DataSet

    ''' <summary>
    ''' One row per distinct tax id, name and percentage, summing bases and tax amounts from both
    ''' the PDV and PNP sides of each raw tax row.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
    ''' <summary>
    ''' Running sums that Fill_ALL adds to; they start at zero only for a new instance.
    ''' </summary>
    Public tot_TOTAL As Double = 0
    Public tot_OSNOVICA As Double = 0
    Public tot_PDV As Double = 0
    Public tot_PNP As Double = 0

    Public DnevniPolog As Double = 0
    Public UkupnoUKasi As Double = 0
    Public UkupanBrojRacuna As Integer = 0
    Public PocetniRacun As Integer = 0
    Public PocetniRacunFull As String
    Public ZavrsniRacun As Integer = 0
    Public ZavrsniRacunFull As String

    Public PoVrstamaPlacanjaObj As cls_izvj_Fin_VRSTE_PLACANJA

    ''' <summary>
    ''' Column order matters here because rows are added positionally: the system table takes
    ''' np_name, kn_name, TOTAL, kn_total, and the tax summary takes ID, name, postotak, osnovica,
    ''' porez.
    ''' </summary>
    Public Sub New()
        'INIT RekapitulacijaPoreza_UKUPNO_DTable
        RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))
        'INIT Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable
        Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable = New DataTable
        Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("np_name", Type.GetType("System.String"))
        Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("kn_name", Type.GetType("System.String"))
        Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
        Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("kn_total", Type.GetType("System.Double"))

    End Sub

    ''' <summary>
    ''' Grouping runs before kn_total is spread, because the spreading writes into rows of the
    ''' grouped table. Per-waiter tables are built and summed after that, and the tax recap is
    ''' computed last from the raw tax table alone.
    ''' </summary>
    Public Sub Fill_ALL()

        Dim Iter As Integer
        Dim Iter2 As Integer
        Dim tmp_kon_exists As Boolean
        Dim tmp_kon_name As String

        Dim tmp_PorezPostotak As Double
        Dim tmp_PorezPostotak2 As Double
        Dim tmp_Osnovica As Double
        Dim tmp_Porez As Double
        Dim tmp_Porez2 As Double

        Dim tmp_PorezID As String
        Dim tmp_PorezID2 As String
        Dim tmp_PorezName As String
        Dim tmp_PorezName2 As String
        Dim tmp_TOTAL As Double

        Dim tmp_KonobarNP_Total As Double

        Dim tmp_DTbl As DataTable

        'FILL Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Rows.Count - 1
            ' Example: detail rows (Ana, Card, 10.5) and (Ana, Card, 4.25) produce a single
            ' grouped row (Card, Ana, 14.75, 0).
            Priv_AddUpdateItem_KonobariPlacanja_DTable_SYSTEM(Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(Iter))
        Next
        ' The column is added only after grouping, so it is DBNull on every detail row until a
        ' matching waiter row fills it.
        Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Columns.Add("kn_total", Type.GetType("System.Double"))
        ' Each waiter's TOTAL is written to every detail and grouped row with the same name. A
        ' waiter missing here keeps DBNull in the detail table and 0 in the grouped table, and a
        ' name listed twice ends up with the later row's total.
        For Iter = 0 To Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count - 1
            tmp_kon_name = mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KONOBARIMA_RAW_DTable.Rows(Iter).Item("kn_name"))
            tmp_KonobarNP_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_PO_KONOBARIMA_RAW_DTable.Rows(Iter).Item("TOTAL"))
            Priv_ReFill_Promet_KonobariPlacanja_DTable_RAW_DETAILS_KonobarTotal(tmp_kon_name, tmp_KonobarNP_Total)
            Priv_ReFill_Promet_KonobariPlacanja_DTable_RAW_SYSTEM_KonobarTotal(tmp_kon_name, tmp_KonobarNP_Total)
        Next


        ' The existence check runs before each add, so a waiter's first row creates the table and
        ' later rows reuse it; the add helper looks the table up again by name and appends the
        ' row.
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Rows.Count - 1
            'IF DTABLE DOES NOT EXISTS IN DATASET N ADD - OTHERWISE SKIP
            tmp_kon_name = mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(Iter).Item("kn_name"))
            tmp_kon_exists = Priv_Dtable_Exists_In_KonobarPlacanja_DataSet_DETAILS(tmp_kon_name)
            If (Not tmp_kon_exists) Then
                Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Add(Priv_Create_Empty_KonobarPlacanja_DataTable(tmp_kon_name))
            End If
            'ADD KONOBAR - NACIN plačanja in LOOPED DATASET 
            Priv_AddItem_To_KonobariPlacanja_Dset_DTable_DETAILS(Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(Iter))
        Next

        ' Same per-waiter split for the grouped rows, whose np_name already carries the system
        ' payment type name.
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows.Count - 1
            'IF DTABLE DOES NOT EXISTS IN DATASET N ADD - OTHERWISE SKIP
            tmp_kon_name = mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows(Iter).Item("kn_name"))
            tmp_kon_exists = Priv_Dtable_Exists_In_KonobarPlacanja_DataSet_SYSTEM(tmp_kon_name)
            If (Not tmp_kon_exists) Then
                Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables.Add(Priv_Create_Empty_KonobarPlacanja_DataTable(tmp_kon_name))
            End If
            'ADD KONOBAR - NACIN plačanja in LOOPED DATASET 
            Priv_AddItem_To_KonobariPlacanja_Dset_DTable_SYSTEM(Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows(Iter))
        Next

        'SET DTABLE NAMESPACE = KONOBAR-TOTAL IN DATASETS
        'Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Count - 1
            tmp_DTbl = Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Item(Iter)
            tmp_KonobarNP_Total = 0.0
            For Iter2 = 0 To tmp_DTbl.Rows.Count - 1
                tmp_KonobarNP_Total = tmp_KonobarNP_Total + mod_convert_data_DB_To_APP_Get_DOUBLE(tmp_DTbl.Rows(Iter2).Item("TOTAL"))
            Next
            ' Namespace is a string property, so the summed TOTAL is stored as text; for rows
            ' 14.75 and 20 it holds 34.75, and readers must parse it back to a number.
            tmp_DTbl.Namespace = tmp_KonobarNP_Total
        Next
        'Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Count - 1
            tmp_DTbl = Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables.Item(Iter)
            tmp_KonobarNP_Total = 0.0
            For Iter2 = 0 To tmp_DTbl.Rows.Count - 1
                tmp_KonobarNP_Total = tmp_KonobarNP_Total + mod_convert_data_DB_To_APP_Get_DOUBLE(tmp_DTbl.Rows(Iter2).Item("TOTAL"))
            Next
            tmp_DTbl.Namespace = tmp_KonobarNP_Total
        Next

        ' SET NETO =  TOTAL - PDV - PNP
        RekapitulacijaPoreza_RAW_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        ' Example: TOTAL 125, PDV 20, PNP 5 gives OSNOVICA 100, because TOTAL is treated as gross
        ' and both tax amounts are subtracted. Here the Postotak variables hold tax amounts, not
        ' percentages.
        For Iter = 0 To RekapitulacijaPoreza_RAW_DTable.Rows.Count - 1
            tmp_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("TOTAL"))
            tmp_PorezPostotak = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("PDV"))
            tmp_PorezPostotak2 = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("PNP"))
            RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("OSNOVICA") = (tmp_TOTAL - tmp_PorezPostotak - tmp_PorezPostotak2)
        Next
        'SET TOTAL POPRIRJEDNICE OSNOVICA, TOTAL, PDV, PNP
        For Iter = 0 To RekapitulacijaPoreza_RAW_DTable.Rows.Count - 1
            ' These sums use unrounded values, unlike the per-tax recap below, which rounds each
            ' row to 2 decimals first.
            tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("OSNOVICA"))
            tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("TOTAL"))
            tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("PDV"))
            tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("PNP"))
        Next
        For Iter = 0 To RekapitulacijaPoreza_RAW_DTable.Rows.Count - 1
            ' The ids are read as integers but stored in String variables, and are converted back
            ' when passed to the Integer parameter. A row whose id equals -1 contributes nothing
            ' for that tax.
            tmp_PorezID = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("rs_gpdv_id_fk"))
            tmp_PorezID2 = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("rs_gpnp_id_fk"))

            tmp_PorezName = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("gpdv_name"))
            tmp_PorezName2 = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("gpnp_name"))

            ' Each value is rounded to 2 decimals before summing, so the recap totals can differ
            ' by cents from the tot_ fields.
            tmp_PorezPostotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("gpdv_postotak")), 2)
            tmp_PorezPostotak2 = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("gpnp_postotak")), 2)
            tmp_Porez = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("PDV")), 2)
            tmp_Porez2 = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("PNP")), 2)
            tmp_Osnovica = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("OSNOVICA")), 2)
            tmp_TOTAL = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(Iter).Item("TOTAL")), 2)
            If (tmp_PorezID <> -1) Then
                Priv_AddUpdateItem_RekapitulacijaPoreza_DTable_UKUPNO(tmp_PorezID, tmp_PorezName, tmp_PorezPostotak, tmp_Osnovica, tmp_Porez)
            End If
            ' The same base is added under the PDV entry and again under the PNP entry, so a row
            ' with both taxes counts its base once in each recap row.
            If (tmp_PorezID2 <> -1) Then
                Priv_AddUpdateItem_RekapitulacijaPoreza_DTable_UKUPNO(tmp_PorezID2, tmp_PorezName2, tmp_PorezPostotak2, tmp_Osnovica, tmp_Porez2)
            End If
        Next

    End Sub

    ''' <summary>
    ''' With no As clause, this returns Object holding a table named after the waiter. Its column
    ''' order kn_name, np_name, TOTAL matches the positional Rows.Add calls in both add helpers.
    ''' </summary>
    Private Function Priv_Create_Empty_KonobarPlacanja_DataTable(ByVal kon_Name As String)
        Dim tmp_DTable As New DataTable(kon_Name)
        tmp_DTable.Columns.Add("kn_name", Type.GetType("System.String"))
        tmp_DTable.Columns.Add("np_name", Type.GetType("System.String"))
        tmp_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Return tmp_DTable
    End Function

    ''' <summary>
    ''' Linear scan over the set's tables that stops at the first one whose TableName equals the
    ''' given name.
    ''' </summary>
    Private Function Priv_Dtable_Exists_In_KonobarPlacanja_DataSet_SYSTEM(ByVal kon_Name As String) As Boolean
        Dim ReturnValue As Boolean = False
        Dim Iter As Integer
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables.Count - 1
            If (Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables(Iter).TableName = kon_Name) Then
                ReturnValue = True
                Exit For
            End If
        Next
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Same scan as the system version, but over the details set.
    ''' </summary>
    Private Function Priv_Dtable_Exists_In_KonobarPlacanja_DataSet_DETAILS(ByVal kon_Name As String) As Boolean
        Dim ReturnValue As Boolean = False
        Dim Iter As Integer
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Count - 1
            If (Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(Iter).TableName = kon_Name) Then
                ReturnValue = True
                Exit For
            End If
        Next
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Overwrites kn_total on every detail row whose kn_name matches, without stopping at the first
    ''' match.
    ''' </summary>
    Private Sub Priv_ReFill_Promet_KonobariPlacanja_DTable_RAW_DETAILS_KonobarTotal(ByVal inKonobarName As String, ByVal inTotal As Double)
        Dim Iter As Integer
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Rows.Count - 1
            If (mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(Iter).Item("kn_name")) = inKonobarName) Then
                Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(Iter).Item("kn_total") = inTotal
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same overwrite for the grouped table, whose rows start with kn_total 0 from the grouping
    ''' step.
    ''' </summary>
    Private Sub Priv_ReFill_Promet_KonobariPlacanja_DTable_RAW_SYSTEM_KonobarTotal(ByVal inKonobarName As String, ByVal inTotal As Double)
        Dim Iter As Integer
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows.Count - 1
            If (mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows(Iter).Item("kn_name")) = inKonobarName) Then
                Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows(Iter).Item("kn_total") = inTotal
            End If
        Next
    End Sub

    ''' <summary>
    ''' Matches on both waiter name and system payment name. On a hit it adds the amount, rounds the
    ''' sum to 2 decimals and returns at once; otherwise it appends a new row in constructor column
    ''' order with kn_total 0.
    ''' </summary>
    Private Sub Priv_AddUpdateItem_KonobariPlacanja_DTable_SYSTEM(ByVal inRow As DataRow)
        Dim tmp_KonobarName As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("kn_name"))
        Dim tmp_NacinPlacanjaSYSTEM As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("sypl_name_long"))
        Dim tmp_TOTAL As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(inRow.Item("TOTAL"))
        Dim Iter As Integer
        Dim tmp_KonobarName_tbl As String
        Dim tmp_NacinPlacanjaSYSTEM_tbl As String
        Dim tmp_TOTAL_tbl As Double
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows.Count - 1
            tmp_KonobarName_tbl = mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows(Iter).Item("kn_name"))
            tmp_NacinPlacanjaSYSTEM_tbl = mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows(Iter).Item("np_name"))
            tmp_TOTAL_tbl = mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows(Iter).Item("TOTAL"))
            If (tmp_KonobarName = tmp_KonobarName_tbl And tmp_NacinPlacanjaSYSTEM = tmp_NacinPlacanjaSYSTEM_tbl) Then
                Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows(Iter).Item("TOTAL") = mod_public_ROUND_DOUBLE(tmp_TOTAL_tbl + tmp_TOTAL, 2)
                Exit Sub
            End If
        Next
        Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable.Rows.Add(tmp_NacinPlacanjaSYSTEM, tmp_KonobarName, tmp_TOTAL, 0)
    End Sub

    ''' <summary>
    ''' If no table has the waiter's name, the row is silently dropped; Fill_ALL creates the table
    ''' first, so the lookup finds it.
    ''' </summary>
    Private Sub Priv_AddItem_To_KonobariPlacanja_Dset_DTable_DETAILS(ByVal inRow As DataRow)
        Dim Iter As Integer
        Dim tmp_dtable As DataTable = Nothing
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Count - 1
            If (Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(Iter).TableName = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("kn_name"))) Then
                tmp_dtable = Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(Iter)
                Exit For
            End If
        Next
        If (tmp_dtable IsNot Nothing) Then
            tmp_dtable.Rows.Add(inRow.Item("kn_name"), inRow.Item("np_name"), inRow.Item("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Same lookup and append as the details version, but against the system set.
    ''' </summary>
    Private Sub Priv_AddItem_To_KonobariPlacanja_Dset_DTable_SYSTEM(ByVal inRow As DataRow)
        Dim Iter As Integer
        Dim tmp_dtable As DataTable = Nothing
        For Iter = 0 To Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables.Count - 1
            If (Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables(Iter).TableName = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("kn_name"))) Then
                tmp_dtable = Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet.Tables(Iter)
                Exit For
            End If
        Next
        If (tmp_dtable IsNot Nothing) Then
            tmp_dtable.Rows.Add(inRow.Item("kn_name"), inRow.Item("np_name"), inRow.Item("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Rows match only when ID, name and percentage all agree, so the same ID with a different
    ''' percentage opens a separate row. Example: two calls for ID 3, "PDV 25%", 25 with base 80/tax
    ''' 20 and base 40/tax 10 leave one row of 120/30, and the sums are not rounded again.
    ''' </summary>
    Private Sub Priv_AddUpdateItem_RekapitulacijaPoreza_DTable_UKUPNO(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)

        Dim Iter As Integer
        Dim tmp_porezID As Integer
        Dim tmp_osnovica As Double
        Dim tmp_porezName As String
        Dim tmp_porezPostotak As Double
        Dim tmp_porez As Double
        Dim tmp_FoundExisting As Boolean = False


        For Iter = 0 To RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count - 1

            tmp_porezID = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("ID"))
            tmp_porezName = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("name"))
            tmp_porezPostotak = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("postotak"))
            tmp_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("osnovica"))
            tmp_porez = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("porez"))

            If (tmp_porezID = PorezID And PorezName = tmp_porezName And Postotak = tmp_porezPostotak) Then
                RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("osnovica") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("osnovica")) + Osnovica
                RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("porez") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(Iter).Item("porez")) + Porez
                tmp_FoundExisting = True

            End If

        Next
        ' The new row stores ID and name through the APP-to-DB converters, while the match above
        ' reads them back through the DB-to-APP converters.
        If (Not tmp_FoundExisting) Then
            'NEW ALTOGETHER
            RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)

        End If

    End Sub

    'Vrsta dijagrama
    Public CurGrafTypeShow As Enum_ChartType


End Class
