''' <summary>
''' Takes the detailed stock rows of a source warehouse and matches each one against a destination
''' raw-material table by exact name and code. The constructor copies the source view into its own
''' DataTable and adds the destination ID, match-flag and STATE columns. It then classifies every
''' row, tallies the counters and calls Recalculate_TOTALS to set the value totals and the unmatched
''' count. Get_Sirovina_ID_From_NAME_AND_SIFRA does the per-row lookup. Recalculate_TOTALS can run
''' again after edits, since it only reads columns the constructor has already filled.
''' </summary>
Public Class cls_temp_stanje_skladista_to_document


    ' ------------------------------------------------------------------------------
    ' 
    '   FUNCIJA:    Get_Sirovina_ID_From_NAME_AND_SIFRA
    '
    '   OPIS:       Find DEST SIROVINA ID by NAME and SIFRA (-1 if not found)
    '
    ' ------------------------------------------------------------------------------

    Public Function Get_Sirovina_ID_From_NAME_AND_SIFRA(ByVal in_Name As String, ByVal in_sifra As String) As Integer
        '   Detaljna pretraga
        Dim var_SIROVINA_SIFRA_DB As String
        Dim var_SIROVINA_NAZIV_DB As String

        Dim var_SIROVINA_ID_DB As Integer
        ' -1 is the not-found result, returned unchanged when DTable_Sirovine_DEST has no rows or
        ' when no row matches.
        Dim var_SIROVINA_ID_return As Integer = -1

        ' Linear scan that the constructor runs once per source row, so the cost grows with source
        ' rows times destination rows; the first matching row wins, so duplicate name/code pairs
        ' resolve to the earliest one.
        For Each tmp_Row As DataRow In DTable_Sirovine_DEST.Rows
            ' find record, compare NAME and SIFRA
            var_SIROVINA_SIFRA_DB = mod_convert_data_DB_To_APP_Get_TEXT(tmp_Row.Item("si_sifra"))
            var_SIROVINA_NAZIV_DB = mod_convert_data_DB_To_APP_Get_TEXT(tmp_Row.Item("si_ime"))

            var_SIROVINA_ID_DB = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_Row.Item("si_id_pk"))

            ' Both the code and the name must equal the inputs; a row that matches only one of
            ' them is skipped.
            If var_SIROVINA_SIFRA_DB = in_sifra And var_SIROVINA_NAZIV_DB = in_Name Then
                var_SIROVINA_ID_return = var_SIROVINA_ID_DB
                Exit For
            End If
        Next

        Return var_SIROVINA_ID_return

    End Function

    ' ------------------------------------------------------------------------------
    ' 
    '   FUNCIJA:    Re-calculate
    '
    '   OPIS:       Recalculate totals
    '       1. Recalculate SOURCE TOTAL
    '       2. Recalculate DEST TOTAL
    '       3. Count rows without DEST SIROVINA
    '
    ' ------------------------------------------------------------------------------
    Public Sub Recalculate_TOTALS()
        Dim var_stanjeskl_SIROVINA_ID_DEST As Integer
        Dim var_vrijednostzal_DOUBLE As Double
        Dim var_kolicinaNaSkl_DOUBLE As Double

        ' Totals are rebuilt from zero on each call, so repeated calls never accumulate; this also
        ' replaces the Total_SRC the constructor copied from the source object.
        Total_SRC = 0
        Total_DEST = 0
        Errors_Count = 0

        ' Example: a matched row with quantity 5 and value 100, a matched row with 0 and 0, a
        ' matched row with 2 and -10, and an unmatched row with 3 and 50 give Total_SRC 140,
        ' Total_DEST 100 and one error.
        For Each tmp_Row As DataRow In DTable_Stanje_Skladista_SRC.Rows
            var_stanjeskl_SIROVINA_ID_DEST = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_Row.Item("si_id_pk_DEST"))
            var_vrijednostzal_DOUBLE = mod_convert_data_DB_To_APP_Get_DOUBLE(tmp_Row.Item("VrijednostZalihe"))
            var_kolicinaNaSkl_DOUBLE = mod_convert_data_DB_To_APP_Get_DOUBLE(tmp_Row.Item("KolicinaNaSkladistu"))

            ' ++ 1.a - recalculate total SOURCE
            Total_SRC = Total_SRC + var_vrijednostzal_DOUBLE

            ' ++ 1.b - recalculate total DEST
            If var_stanjeskl_SIROVINA_ID_DEST <> -1 Then
                ' Only rows with both quantity and value above zero add to Total_DEST, which are
                ' the same rows the constructor marks OK.
                If var_kolicinaNaSkl_DOUBLE > 0 And var_vrijednostzal_DOUBLE > 0 Then
                    Total_DEST = Total_DEST + var_vrijednostzal_DOUBLE
                End If
            Else
                ' Unmatched rows, stored as DBNull by the constructor, land here only when the
                ' integer converter maps DBNull to -1.
                Errors_Count = Errors_Count + 1
            End If
        Next

    End Sub

    ' ------------------------------------------------------------------------------
    ' 
    '   PARAM VARIJABLE - INIT
    '
    ' ------------------------------------------------------------------------------
    Public DTable_Stanje_Skladista_SRC As DataTable
    Public Total_SRC As Double
    Public Total_DEST As Double
    Public Errors_Count As Double
    '   --------------------------------------------------------------------------
    Public var_Count_Primka As Integer
    Public var_Count_Greske_Kol_Fin As Integer
    Public var_Count_Zero As Integer
    '   --------------------------------------------------------------------------
    Public DTable_Sirovine_DEST As DataTable


    ' ------------------------------------------------------------------------------
    ' 
    '   CONSTRUCTOR
    '
    ' ------------------------------------------------------------------------------
    Public Sub New(ByVal in_Source_StanjeSklad_Obj As cls_sklad_stanje_detaljno, _
                    ByVal in_Destination_Sirovine_DTable As DataTable)
        ' --------------------------------------------------------------------------
        '   1. In SORCE TABLE add column for DEST SIROVINA ID and SRC-DEST MATCH
        '   2. Recalculate SOURCE TOTAL
        '   3. Recalculate DEST TOTAL
        DTable_Stanje_Skladista_SRC = in_Source_StanjeSklad_Obj.ResultListDView_STANJE_SKLADISTA.ToTable
        ' ToTable on the previous line gives this class its own table, so the added columns never
        ' reach the source view; the destination table is kept by reference and must be set before
        ' the lookup loop runs.
        DTable_Sirovine_DEST = in_Destination_Sirovine_DTable

        Total_SRC = in_Source_StanjeSklad_Obj.Total

        '   1.a. In SORCE TABLE add column for DEST SIROVINA ID and SRC-DEST MATCH
        DTable_Stanje_Skladista_SRC.Columns.Add("si_id_pk_DEST", Type.GetType("System.Int32"))

        ' SOURCE_DEST_OK and STATE hold text flags; all three columns must exist before the loop
        ' below writes to them.
        DTable_Stanje_Skladista_SRC.Columns.Add("SOURCE_DEST_OK", Type.GetType("System.String"))

        DTable_Stanje_Skladista_SRC.Columns.Add("STATE", Type.GetType("System.String"))

        '   --------------------------------------------------------------------------
        ' COL Primka - Value OK
        var_Count_Primka = 0

        ' COL Greske - Kolicina / Vrijednost
        var_Count_Greske_Kol_Fin = 0

        ' Counters start at zero here and are only incremented inside the loop, once per
        ' classified row.
        var_Count_Zero = 0

        ' --------------------------------------------------------------------------
        '   1.b. For each SOURCE row find DEST SIROVINA ID and set STATE
        Dim var_stanjeskl_SIROVINA_ID_DEST As Integer
        Dim var_kolicinaNaSkl_DOUBLE As Double
        Dim var_vrijednostzal_DOUBLE As Double

        For Each tmp_Row As DataRow In DTable_Stanje_Skladista_SRC.Rows
            '   --------------------------------------------------------------------------
            Dim tmp_SRC_SirovNAME As String
            Dim tmp_SRC_SirovSifra As String

            '   SOURCE
            tmp_SRC_SirovNAME = mod_convert_data_DB_To_APP_Get_TEXT(tmp_Row.Item("SirName"))
            tmp_SRC_SirovSifra = mod_convert_data_DB_To_APP_Get_TEXT(tmp_Row.Item("SirSifra"))
            var_kolicinaNaSkl_DOUBLE = mod_convert_data_DB_To_APP_Get_DOUBLE(tmp_Row.Item("KolicinaNaSkladistu"))
            var_vrijednostzal_DOUBLE = mod_convert_data_DB_To_APP_Get_DOUBLE(tmp_Row.Item("VrijednostZalihe"))

            ' ---------------- RECALCULATE DEST
            var_stanjeskl_SIROVINA_ID_DEST = Get_Sirovina_ID_From_NAME_AND_SIFRA(tmp_SRC_SirovNAME, tmp_SRC_SirovSifra)

            ' check they are in DEST table   
            If var_stanjeskl_SIROVINA_ID_DEST <> -1 Then
                tmp_Row("si_id_pk_DEST") = var_stanjeskl_SIROVINA_ID_DEST
                tmp_Row("SOURCE_DEST_OK") = str_SIR_OK
            Else
                ' DBNull rather than -1 is stored, so the ID column stays empty for unmatched
                ' rows.
                tmp_Row("si_id_pk_DEST") = DBNull.Value
                tmp_Row("SOURCE_DEST_OK") = str_SIR_ERROR
            End If

            '   ---------------------------- STATE

            If var_stanjeskl_SIROVINA_ID_DEST <> -1 Then
                ' Both quantity and value positive, for example 5 and 100.0, gives OK.
                If var_kolicinaNaSkl_DOUBLE > 0 And var_vrijednostzal_DOUBLE > 0 Then
                    tmp_Row("STATE") = "OK"
                    var_Count_Primka += 1
                ElseIf var_kolicinaNaSkl_DOUBLE = 0 And var_vrijednostzal_DOUBLE = 0 Then
                    tmp_Row("STATE") = "ZERO"
                    var_Count_Zero += 1
                Else
                    ' Any other mix, such as quantity 3 with value 0 or a negative value, counts
                    ' as a quantity/value error.
                    tmp_Row("STATE") = "ERROR"
                    var_Count_Greske_Kol_Fin += 1
                End If
            Else
                ' Unmatched rows get ERR and none of the three counters; they are counted in
                ' Errors_Count by Recalculate_TOTALS instead.
                tmp_Row("STATE") = "ERR"
            End If
        Next

        ' Runs last because it reads the si_id_pk_DEST column that the loop fills.
        Recalculate_TOTALS()

    End Sub
End Class
