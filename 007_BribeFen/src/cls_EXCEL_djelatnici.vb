' Builds an employee table with a fixed schema from the first table of an imported DataSet, one
' output row per source row in source order. Most cells go through mod_convert_data twice: first
' into application text, then trimmed and converted back into database form. SIFRA and STATUS are
' copied as they stand.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class cls_excel_djelatnici
    ''' <summary>
    ''' The source table as received, the same object as InDSet.Tables(0).
    ''' </summary>
    Public DTable_RAW As DataTable
    Public DTable_DJELATNICI As DataTable

    Public Sub New(ByVal InDSet As DataSet)
        Me.DTable_RAW = InDSet.Tables(0)
        Me.DTable_DJELATNICI = Me.Get_Djelatnici_Empty_DataTable
        Dim oDTable As DataTable = InDSet.Tables(0)
        Dim RowCount As Integer = oDTable.Rows.Count
        For i As Integer = 0 To RowCount - 1
            ' Values are added by position and must follow the 15-column order of
            ' Get_Djelatnici_Empty_DataTable. Every row gets -1 as dj_id_pk, nulls for the work
            ' start, work end and note columns, and 1 for dj_active, which Rows.Add converts for
            ' the Boolean column. Each heading read here must exist in the source, or the read
            ' throws and the import stops at that row.
            Me.DTable_DJELATNICI.Rows.Add( _
                                -1, _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW.Rows(i).Item("IME DJELATNIKA")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW.Rows(i).Item("OZNAKA")).Trim), _
                                 Me.DTable_RAW.Rows(i).Item("SIFRA"), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW.Rows(i).Item("OIB")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW.Rows(i).Item("BARCODE")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW.Rows(i).Item("ADRESA")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW.Rows(i).Item("MJESTO")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW.Rows(i).Item("TEL")).Trim), _
                                 mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW.Rows(i).Item("MOB")).Trim), _
                                 DBNull.Value, _
                                 DBNull.Value, _
                                 1, _
                                 DBNull.Value, _
                                 Me.DTable_RAW.Rows(i).Item("STATUS"))
        Next
    End Sub

    ''' <summary>
    ''' Returns a new empty table on each call. dj_sifra and dj_status are text columns, so a
    ''' numeric SIFRA or STATUS cell is converted to text when the row is added.
    ''' </summary>
    Public Function Get_Djelatnici_Empty_DataTable() As DataTable
        Dim oTable As New DataTable
        oTable.Columns.Add("dj_id_pk", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("dj_name", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_oznaka", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_sifra", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_oib", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_barcode", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_adresa", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_mjesto", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_tel", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_mob", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_work_start", System.Type.GetType("System.DateTime"))
        oTable.Columns.Add("dj_work_end", System.Type.GetType("System.DateTime"))
        oTable.Columns.Add("dj_active", System.Type.GetType("System.Boolean"))
        oTable.Columns.Add("dj_note", System.Type.GetType("System.String"))
        oTable.Columns.Add("dj_status", System.Type.GetType("System.String"))
        Return oTable
    End Function

End Class
