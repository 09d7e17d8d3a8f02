' Turns the first table of an imported DataSet, whose columns carry spreadsheet-style headers such
' as "NAZIV TVRTKE" and "OIB", into a second table with fixed tv_ column names. The constructor
' does all the work. Get_TVRTKE_DataTable supplies the empty target schema. Each raw row is then
' copied across in order, with every value trimmed and passed through the two conversion helpers.
' Both tables stay public for the caller to read afterwards.
Option Strict Off
Option Explicit On

Public Class cls_excel_tvrtke

    ''' <summary>
    ''' Holds the source table as given; the shown code only reads from it.
    ''' </summary>
    Public DTable_RAW As DataTable
    Public DTable_TVRTKE As DataTable

    Public Sub New(ByVal InDSet As DataSet)
        ' Only Tables(0) is used, so other tables in the DataSet are ignored, and an empty DataSet
        ' throws here.
        DTable_RAW = InDSet.Tables(0)
        DTable_TVRTKE = Get_TVRTKE_DataTable()

        Dim RRow_Count As Integer
        Dim r As Integer
        RRow_Count = DTable_RAW.Rows.Count
        ' Rows are copied one for one, so row r of DTable_TVRTKE matches row r of DTable_RAW; a
        ' raw table with no rows leaves the result empty.
        For r = 0 To RRow_Count - 1
            With DTable_TVRTKE
                ' The array order must match the column order in Get_TVRTKE_DataTable: -1 goes to
                ' SIMU_ID, then name, address, number, postal code, place, OIB, IBAN and phone.
                ' Each header name must exist in the raw table, or the indexer throws
                ' ArgumentException.
                .Rows.Add(New Object() {-1, _
                                        mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(r).Item("NAZIV TVRTKE")).Trim), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(r).Item("ADRESA")).Trim), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(r).Item("ADRESA BROJ")).Trim), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(r).Item("POSTANSKI BROJ")).Trim), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(r).Item("MJESTO")).Trim), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(r).Item("OIB")).Trim), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(r).Item("IBAN")).Trim), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(r).Item("TEL")).Trim)})
            End With
        Next

    End Sub

    ''' <summary>
    ''' Builds a new empty table on every call, so each caller gets its own schema instance; SIMU_ID
    ''' is the only integer column.
    ''' </summary>
    Public Function Get_TVRTKE_DataTable() As DataTable

        Dim locDTable As DataTable

        locDTable = New DataTable
        locDTable.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        locDTable.Columns.Add("tv_ime", Type.GetType("System.String"))
        locDTable.Columns.Add("tv_adresa", Type.GetType("System.String"))
        locDTable.Columns.Add("tv_adresa_broj", Type.GetType("System.String"))
        locDTable.Columns.Add("tv_mjesto_postanski_broj", Type.GetType("System.String"))
        locDTable.Columns.Add("tv_mjesto", Type.GetType("System.String"))
        locDTable.Columns.Add("tv_oib", Type.GetType("System.String"))
        locDTable.Columns.Add("tv_iban", Type.GetType("System.String"))
        locDTable.Columns.Add("tv_tel", Type.GetType("System.String"))

        Return (locDTable)

    End Function


End Class
