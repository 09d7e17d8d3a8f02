' Builds a supplier table from the first table of an imported DataSet, one output row per source
' row in order. Each of the six text cells is converted to application text, trimmed and converted
' back for the database, and SIMU_ID is -1 on every row.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class cls_excel_dobavljaci
    Public DTable_RAW As DataTable
    Public DTable_DOBAVLJACI As DataTable
    Public Sub New(ByVal InDSet As DataSet)
        Me.DTable_RAW = InDSet.Tables(0)
        Me.DTable_DOBAVLJACI = Me.Get_DOBAVLJACI_DataTable
        Dim oDTable As DataTable = InDSet.Tables(0)
        Dim RowCount As Integer = oDTable.Rows.Count
        For i As Integer = 0 To RowCount - 1
            ' Values are positional and follow the column order of Get_DOBAVLJACI_DataTable. All
            ' six named source columns must exist, or the read throws. Unlike the article import,
            ' SIMU_ID here is the fixed -1 rather than the row position.
            Me.DTable_DOBAVLJACI.Rows.Add( _
                                -1, _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(oDTable.Rows(i).Item("NAZIV DOBAVLJACA")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(oDTable.Rows(i).Item("ADRESA DOBAVLJACA")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(oDTable.Rows(i).Item("MJESTO DOBAVLJACA")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(oDTable.Rows(i).Item("OIB")).Trim), _
                                  mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(oDTable.Rows(i).Item("ZIRO RACUN")).Trim), _
                                  mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(oDTable.Rows(i).Item("TEL")).Trim))
        Next
    End Sub


    ''' <summary>
    ''' Returns a fresh, empty seven-column table in which only SIMU_ID is numeric.
    ''' </summary>
    Function Get_DOBAVLJACI_DataTable() As DataTable
        Dim oTable As New DataTable
        oTable.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("do_name", System.Type.GetType("System.String"))
        oTable.Columns.Add("do_adresa", System.Type.GetType("System.String"))
        oTable.Columns.Add("do_mjesto", System.Type.GetType("System.String"))
        oTable.Columns.Add("do_oib", System.Type.GetType("System.String"))
        oTable.Columns.Add("do_ziro_racun", System.Type.GetType("System.String"))
        oTable.Columns.Add("do_tel", System.Type.GetType("System.String"))
        Return oTable
    End Function
End Class
