''' <summary>
''' Turns raw query tables of register turnover, payments and tax into report-ready structures.
''' Callers assign the RAW tables and then call Fill_ALL. Fill_ALL labels unnamed registers, merges
''' payment rows into the SYSTEM table, and splits detail and SYSTEM rows into one DataTable per
''' register inside two DataSets, each table carrying its register's sum in its Namespace. It then
''' derives a tax base column and folds the tax rows into the tot_ fields and the UKUPNO table. The
''' private helpers all search their target tables linearly by name or key.
''' </summary>
Public Class cls_izvj_Fin_KASE_PLACANJA

    Public enum_PeriodType As mod_CONSTANTS.Enum_Period_Type

    Public SelectedDay As Date
    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date

    Public Smjena_Naziv As String
    Public Smjena_DateStart As Date
    Public Smjena_DateEnd As Date

    ''' <summary>
    ''' Tax summary with one row per tax ID, name and rate. The columns are built in New, and rows
    ''' are added or updated only by Priv_AddUpdateItem_RekapitulacijaPoreza_DTable_UKUPNO.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable

    ''' <summary>
    ''' Per-register turnover; Fill_ALL reads ks_name and TOTAL from it. Like the other RAW tables,
    ''' it must be assigned before Fill_ALL runs.
    ''' </summary>
    Public Promet_PO_KASAMA_RAW_DTable As DataTable

    Public Promet_PO_KASAMA_PLACANJIMA_MAIN_RAW_DTable As DataTable
    ''' <summary>
    ''' Payment rows per register; Fill_ALL expects ks_name, np_name, sypl_name_long and TOTAL, and
    ''' adds ks_total itself. The table must not already have a ks_total column, because adding a
    ''' duplicate column name throws.
    ''' </summary>
    Public Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable As DataTable

    Public RekapitulacijaPoreza_RAW_PO_KASAMA_DTable As DataTable
    ''' <summary>
    ''' Tax rows; Fill_ALL reads TOTAL, PDV, PNP and the two id, name and postotak column pairs. It
    ''' adds OSNOVICA itself, so that column must be absent beforehand.
    ''' </summary>
    Public RekapitulacijaPoreza_RAW_DTable As DataTable

    ''' <summary>
    ''' One row per distinct ks_name plus sypl_name_long from the detail rows, with TOTAL summed and
    ''' ks_total filled in later. The column order set in New must match the Rows.Add call in
    ''' Priv_AddUpdateItem_KasaPlacanja_DTable_SYSTEM.
    ''' </summary>
    Public Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable As DataTable
    ''' <summary>
    ''' After Fill_ALL, each DataSet holds one table per register name, whose Namespace holds that
    ''' register's summed TOTAL as text.
    ''' </summary>
    Public Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet As DataSet = New DataSet
    Public Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet As DataSet = New DataSet

    ''' <summary>
    ''' Fill_ALL adds to these from the tax rows and never resets them, so a second call adds onto
    ''' the previous sums.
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

    Public CurGrafTypeShow As mod_CONSTANTS.Enum_ChartType

    Public Sub New()
        RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
        RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))

        Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable = New DataTable
        Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("np_name", Type.GetType("System.String"))
        Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("ks_name", Type.GetType("System.String"))
        Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
        Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Columns.Add("ks_total", Type.GetType("System.Double"))
    End Sub

    ''' <summary>
    ''' The step order matters: names are filled in before grouping, and ks_total exists before
    ''' per-register totals are written into it.
    ''' </summary>
    Public Sub Fill_ALL()
        'Fix None-Defined
        Dim i%, i2%, iCount%, iCount2%
        Dim dtbl_ks As DataTable
        Dim containsItem As Boolean
        Dim strName As String
        Dim DourPDV#, DourPNP#
        Dim tmp_PorezID$, tmp_PorezID_PNP$, tmp_PorezNAME_PDV$, tmp_PorezNAME_PNP$

        Dim tmp_Postotak_PDV#, tmp_Postotak_PNP#, tmp_Osnovica#, tmp_Porez_PDV#, tmp_Porez_PNP#
        Dim kase_total#

        ' Empty register names get a shared label first, so unnamed rows group together and no
        ' per-register table gets an empty name.
        For Each rowItem As DataRow In Promet_PO_KASAMA_RAW_DTable.Rows
            strName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(rowItem("ks_name"))
            If strName = "" Then rowItem("ks_name") = mod_LANGUAGE_NEW.str_NEDEFINIRANO
        Next

        For Each rowItem As DataRow In Promet_PO_KASAMA_PLACANJIMA_MAIN_RAW_DTable.Rows
            strName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(rowItem("ks_name"))
            If strName = "" Then rowItem("ks_name") = mod_LANGUAGE_NEW.str_NEDEFINIRANO
        Next

        For Each rowItem As DataRow In Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows
            strName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(rowItem("ks_name"))
            If strName = "" Then rowItem("ks_name") = mod_LANGUAGE_NEW.str_NEDEFINIRANO
        Next

        For Each rowItem As DataRow In RekapitulacijaPoreza_RAW_PO_KASAMA_DTable.Rows
            strName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(rowItem("ks_name"))
            If strName = "" Then
                ' Unnamed registers in the per-register tax table also get ks_id_pk 1000 and the
                ' same label as their description.
                rowItem("ks_id_pk") = 1000
                rowItem("ks_name") = mod_LANGUAGE_NEW.str_NEDEFINIRANO
                rowItem("ks_description") = mod_LANGUAGE_NEW.str_NEDEFINIRANO
            End If
        Next
        'END Fix None-Defined

        'ADD System_KasePlacanja DataTable
        iCount = Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows.Count
        ' Runs before ks_total exists, so each new SYSTEM row starts with ks_total 0 until the
        ' loop below overwrites it.
        For i = 0 To (iCount - 1)
            Call Priv_AddUpdateItem_KasaPlacanja_DTable_SYSTEM(Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(i))
        Next

        'ADD ks_total column
        Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Columns.Add("ks_total", Type.GetType("System.Double"))

        iCount = Promet_PO_KASAMA_RAW_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            strName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KASAMA_RAW_DTable.Rows(i)("ks_name"))
            kase_total = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_PO_KASAMA_RAW_DTable.Rows(i)("TOTAL"))

            ' Each register's TOTAL is written into every detail and SYSTEM row with that name.
            ' Example: register A with TOTAL 500 and two payment rows gives both rows ks_total
            ' 500.
            Call Priv_ReFill_Promet_KasePlacanja_DTable_RAW_DETAILS_KasaTotal(strName, kase_total)
            Call Priv_ReFill_Promet_KasePlacanja_DTable_RAW_SYSTEM_KasaTotal(strName, kase_total)
        Next

        'DETAILS part :: repopulate kase with all Table LIST
        iCount = Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            'Detect if table NAMED kase item not exists, then create such Table
            strName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(i)("ks_name"))
            containsItem = Priv_Dtable_Exists_In_KasePlacanja_DataSet_DETAILS(strName)
            If Not containsItem Then
                ' The AddItem helper only adds to a table that already exists, so the table is
                ' created first.
                Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables.Add(Priv_Create_Empty_KasePlacanja_DataTable(strName))
            End If
            Call Priv_AddItem_To_KasePlacanja_Dset_DTable_DETAILS(Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(i))
        Next

        'SYSTEM part :: repopulate kase with all Table LIST
        iCount = Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            'Detect if table NAMED kase item not exists, then create such Table
            strName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows(i)("ks_name"))
            containsItem = Priv_Dtable_Exists_In_KasePlacanja_DataSet_SYSTEM(strName)
            If Not containsItem Then
                Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet.Tables.Add(Priv_Create_Empty_KasePlacanja_DataTable(strName))
            End If
            Call Priv_AddItem_To_KasePlacanja_Dset_DTable_SYSTEM(Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows(i))
        Next

        'ADD TOTAL
        iCount = Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables.Count
        ' Sums TOTAL in each register table and assigns the Double to the String Namespace
        ' property. Example: rows of 120.5 and 79.5 give Namespace 200.
        For i = 0 To (iCount - 1)
            dtbl_ks = Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables(i)
            kase_total = 0
            iCount2 = dtbl_ks.Rows.Count
            For i2 = 0 To (iCount2 - 1)
                kase_total = kase_total + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(dtbl_ks.Rows(i2)("TOTAL"))
            Next
            dtbl_ks.Namespace = kase_total
        Next

        'ADD TOTAL
        iCount = Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables.Count
        ' Uses the DETAILS count to index the SYSTEM DataSet. Both DataSets hold one table per
        ' distinct ks_name taken from the same detail rows, so the counts match.
        For i = 0 To (iCount - 1)
            dtbl_ks = Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet.Tables(i)
            kase_total = 0
            iCount2 = dtbl_ks.Rows.Count
            For i2 = 0 To (iCount2 - 1)
                kase_total = kase_total + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(dtbl_ks.Rows(i2)("TOTAL"))
            Next
            dtbl_ks.Namespace = kase_total
        Next

        'ADD OSNOVICA
        RekapitulacijaPoreza_RAW_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

        iCount = RekapitulacijaPoreza_RAW_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            kase_total = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("TOTAL"))
            DourPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("PDV"))
            DourPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("PNP"))
            ' The base is the total minus both taxes. Example: TOTAL 125, PDV 20 and PNP 5 give
            ' OSNOVICA 100.
            RekapitulacijaPoreza_RAW_DTable.Rows(i)("OSNOVICA") = kase_total - DourPDV - DourPNP
        Next

        'Fill TAX Rate TOTAL Fields
        iCount = RekapitulacijaPoreza_RAW_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            tot_OSNOVICA = tot_OSNOVICA + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("OSNOVICA"))
            tot_TOTAL = tot_TOTAL + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("TOTAL"))
            tot_PDV = tot_PDV + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("PDV"))
            tot_PNP = tot_PNP + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("PNP"))
        Next

        iCount = RekapitulacijaPoreza_RAW_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            ' The ids land in String variables; the comparison with -1 and the CInt below convert
            ' them back to numbers. An id of -1 means the row has no such tax, and that entry is
            ' skipped.
            tmp_PorezID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_RAW_DTable.Rows(i)("rs_gpdv_id_fk"))
            tmp_PorezID_PNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_RAW_DTable.Rows(i)("rs_gpnp_id_fk"))

            tmp_PorezNAME_PDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_RAW_DTable.Rows(i)("gpdv_name"))
            tmp_PorezNAME_PNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_RAW_DTable.Rows(i)("gpnp_name"))

            ' Rates, taxes, base and total are rounded to 2 decimals before they go into UKUPNO,
            ' while the tot_ sums above use the unrounded values.
            tmp_Postotak_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("gpdv_postotak")), 2)
            tmp_Postotak_PNP = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("gpnp_postotak")), 2)

            tmp_Porez_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("PDV")), 2)
            tmp_Porez_PNP = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("PNP")), 2)

            tmp_Osnovica = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("OSNOVICA")), 2)
            kase_total = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_RAW_DTable.Rows(i)("TOTAL")), 2)

            ' The same base goes to both the PDV and the PNP entry, so a row carrying both taxes
            ' adds its base to two UKUPNO rows.
            If tmp_PorezID <> -1 Then Call Priv_AddUpdateItem_RekapitulacijaPoreza_DTable_UKUPNO(CInt(tmp_PorezID), tmp_PorezNAME_PDV, tmp_Postotak_PDV, tmp_Osnovica, tmp_Porez_PDV)
            If tmp_PorezID_PNP <> -1 Then Call Priv_AddUpdateItem_RekapitulacijaPoreza_DTable_UKUPNO(CInt(tmp_PorezID_PNP), tmp_PorezNAME_PNP, tmp_Postotak_PNP, tmp_Osnovica, tmp_Porez_PNP)
        Next

    End Sub

    ''' <summary>
    ''' Returns a DataTable named after the register. Its column order (ks_name, np_name, TOTAL)
    ''' matches the Rows.Add calls in both AddItem helpers.
    ''' </summary>
    Private Function Priv_Create_Empty_KasePlacanja_DataTable(ByVal kon_Name As String)
        Dim dtbl As DataTable = New DataTable(kon_Name)
        dtbl.Columns.Add("ks_name", Type.GetType("System.String"))
        dtbl.Columns.Add("np_name", Type.GetType("System.String"))
        dtbl.Columns.Add("TOTAL", Type.GetType("System.Double"))
        Return dtbl
    End Function

    ''' <summary>
    ''' Linear search by TableName; returns False when the DataSet has no tables.
    ''' </summary>
    Private Function Priv_Dtable_Exists_In_KasePlacanja_DataSet_SYSTEM(ByVal kasa_Name As String) As Boolean
        Dim contains_item As Boolean = False
        Dim i%, iCount%
        iCount = Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet.Tables.Count

        For i = 0 To (iCount - 1)
            If Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet.Tables(i).TableName = kasa_Name Then
                contains_item = True
                Exit For
            End If
        Next

        Return contains_item
    End Function

    ''' <summary>
    ''' Same search as the SYSTEM version, over the DETAILS DataSet.
    ''' </summary>
    Private Function Priv_Dtable_Exists_In_KasePlacanja_DataSet_DETAILS(ByVal kasa_Name As String) As Boolean
        Dim contains_item As Boolean = False
        Dim i%, iCount%
        iCount = Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables.Count

        For i = 0 To (iCount - 1)
            If Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables(i).TableName = kasa_Name Then
                contains_item = True
                Exit For
            End If
        Next

        Return contains_item
    End Function

    ''' <summary>
    ''' Overwrites ks_total instead of adding to it, so repeated calls for one name keep the last
    ''' value.
    ''' </summary>
    Private Sub Priv_ReFill_Promet_KasePlacanja_DTable_RAW_DETAILS_KasaTotal(ByVal inKasaName As String, ByVal inTotal As Double)
        Dim i%, iCount%

        iCount = Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(i)("ks_name")) = inKasaName Then
                Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable.Rows(i)("ks_total") = inTotal
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same overwrite as the DETAILS version, applied to the SYSTEM table.
    ''' </summary>
    Private Sub Priv_ReFill_Promet_KasePlacanja_DTable_RAW_SYSTEM_KasaTotal(ByVal inKasaName As String, ByVal inTotal As Double)
        Dim i%, iCount%

        iCount = Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows(i)("ks_name")) = inKasaName Then
                Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows(i)("ks_total") = inTotal
            End If
        Next

    End Sub

    ''' <summary>
    ''' Merges one detail row into the SYSTEM table, keyed by ks_name plus sypl_name_long; the
    ''' latter is stored in the np_name column. On a match it adds TOTAL, rounds to 2 decimals and
    ''' returns; otherwise it appends a new row. Example: (A, cash, 10) then (A, cash, 5) leave one
    ''' row with 15.
    ''' </summary>
    Private Sub Priv_AddUpdateItem_KasaPlacanja_DTable_SYSTEM(ByVal inRow As DataRow)
        Dim i%, iCount%
        Dim ks_name$, sypl_name_long$, total#

        ks_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("ks_name"))
        sypl_name_long = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("sypl_name_long"))
        total = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))

        Dim tmp_ks_name$, tmp_np_name$, tmp_total#

        iCount = Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            tmp_ks_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows(i)("ks_name"))
            tmp_np_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows(i)("np_name"))
            tmp_total = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows(i)("TOTAL"))

            If ks_name = tmp_ks_name And sypl_name_long = tmp_np_name Then
                Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows(i)("TOTAL") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(tmp_total + total, 2)
                Return
            End If
        Next

        Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable.Rows.Add(sypl_name_long, ks_name, total, 0)
    End Sub

    ''' <summary>
    ''' Copies ks_name, np_name and TOTAL as raw values into the table named after ks_name. If no
    ''' table has that name, nothing is added.
    ''' </summary>
    Private Sub Priv_AddItem_To_KasePlacanja_Dset_DTable_DETAILS(ByVal inRow As DataRow)
        Dim i%, iCount%
        Dim dtbl As DataTable = Nothing

        iCount = Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables.Count
        For i = 0 To (iCount - 1)
            If Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables(i).TableName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("ks_name")) Then
                dtbl = Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet.Tables(i)
                Exit For
            End If
        Next

        'ADD
        If dtbl IsNot Nothing Then
            dtbl.Rows.Add(inRow("ks_name"), inRow("np_name"), inRow("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' Same as the DETAILS version, but it is fed SYSTEM rows, so np_name here carries the merged
    ''' sypl_name_long value.
    ''' </summary>
    Private Sub Priv_AddItem_To_KasePlacanja_Dset_DTable_SYSTEM(ByVal inRow As DataRow)
        Dim i%, iCount%
        Dim dtbl As DataTable = Nothing

        iCount = Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet.Tables.Count
        For i = 0 To (iCount - 1)
            If Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet.Tables(i).TableName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("ks_name")) Then
                dtbl = Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet.Tables(i)
                Exit For
            End If
        Next

        'ADD
        If dtbl IsNot Nothing Then
            dtbl.Rows.Add(inRow("ks_name"), inRow("np_name"), inRow("TOTAL"))
        End If
    End Sub

    ''' <summary>
    ''' The key is ID, name and rate together, so the same ID at a different rate becomes its own
    ''' row. Every matching row is updated, not only the first, and with no match a new row is
    ''' appended. Example: (1, PDV, 25, 100, 25) then (1, PDV, 25, 200, 50) leave one row with base
    ''' 300 and tax 75.
    ''' </summary>
    Private Sub Priv_AddUpdateItem_RekapitulacijaPoreza_DTable_UKUPNO(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)
        Dim i%, iCount%
        Dim tmp_id%, tmp_postotak#, tmp_name$, tmp_osnovica#, tmp_porez#
        Dim containsItem As Boolean = False

        iCount = RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
        For i = 0 To (iCount - 1)
            tmp_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("ID"))
            tmp_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("name"))
            tmp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("postotak"))
            tmp_osnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica"))
            tmp_porez = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez"))

            If tmp_id = PorezID And PorezName = tmp_name And Postotak = tmp_postotak Then
                'Update osnovica and porez to our sum
                RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica")) + Osnovica
                RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez")) + Porez
                containsItem = True
            End If
        Next

        'ADD
        If Not containsItem Then
            RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)
        End If
    End Sub

End Class
