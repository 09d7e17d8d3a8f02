' Turns the first table of an imported DataSet, whose columns carry headings such as SIFRA, NAZIV
' ARTIKLA and PDV (%), into an article table with a fixed schema. The constructor keeps the source
' table and builds the empty schema with Get_Artikli_DataTable. It then sends every source row, in
' order, to Insert_Artikal. Insert_Artikal fills the new row by position and routes almost every
' value through GetGridItemVal, so empty cells and the value -1 end up as database nulls.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class cls_excel_artikli
    Public DTable_RAW As DataTable
    Public DTable_Artikli As DataTable
    Public Sub New(ByVal InDSet As DataSet)
        Me.DTable_RAW = InDSet.Tables(0)
        Me.DTable_Artikli = Me.Get_Artikli_DataTable
        Dim PDV As Double = 0
        Dim oDTable As DataTable = InDSet.Tables(0)
        Dim RowCount As Integer = oDTable.Rows.Count
        Dim cellText As String = ""
        Dim cellTextTSCR As String = ""
        PDV = 0
        ' Rows are taken in source order, so the SIMU_ID set by Insert_Artikal equals the
        ' zero-based row position.
        For i As Integer = 0 To RowCount - 1
            'NADJI PDV
            PDV = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(oDTable.Rows(i).Item("PDV (%)")))
            cellText = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(oDTable.Rows(i).Item("GRUPA ARTIKALA"))
            cellTextTSCR = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(oDTable.Rows(i).Item("TSCR GRUPA"))
            Me.Insert_Artikal(oDTable.Rows(i))
        Next
    End Sub
    ''' <summary>
    ''' Insert_Artikal adds values by position, so any change to these columns needs the same change
    ''' to its Rows.Add call.
    ''' </summary>
    Function Get_Artikli_DataTable() As DataTable
        Dim oTable As New DataTable
        oTable.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("ar_id_pk", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_sifra", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_kpd_sifra", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_barcode", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_naziv", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_jmj", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_description", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_cijena_VPC", System.Type.GetType("System.Double"))
        oTable.Columns.Add("ar_cijena_MPC", System.Type.GetType("System.Double"))
        oTable.Columns.Add("ar_pdv_fk", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("ar_pdv_postotak", System.Type.GetType("System.Double"))
        oTable.Columns.Add("ar_grupa_fk", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("ar_grupa_NAME", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_grupa_ts_fk", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("ar_grupa_ts_NAME", System.Type.GetType("System.String"))
        oTable.Columns.Add("ar_poc_kolicina", System.Type.GetType("System.Double"))
        oTable.Columns.Add("ar_pros_vpc", System.Type.GetType("System.Double"))
        oTable.Columns.Add("ar_kat_id_fk", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("ar_povratna_naknada", System.Type.GetType("System.Double"))
        oTable.Columns.Add("ar_color_index", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("ar_size_index", System.Type.GetType("System.Int32"))
        oTable.Columns.Add("ar_kalo", System.Type.GetType("System.Int32"))
        Return oTable
    End Function
    Public Sub Insert_Artikal(ByVal inRow As DataRow)
        Dim intArtType As Integer = 0
        Dim artTypeText As String = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("KATEGORIJA"))
        ' Only text equal to USLUGA gives 2; anything else, an empty cell included, gives 1.
        If artTypeText = "USLUGA" Then
            intArtType = 2
        Else
            intArtType = 1
        End If
        ' The row count taken before the add gives SIMU_ID 0, 1, 2 and so on, and 0 survives
        ' GetGridItemVal. The literal -1 values become nulls in ar_id_pk, ar_pdv_fk, ar_grupa_fk
        ' and ar_grupa_ts_fk. The 23 values match the 23 columns one for one. A cell that cannot
        ' convert to its column type, such as text in CIJENA_VPC, makes Rows.Add throw.
        Me.DTable_Artikli.Rows.Add( _
            Me.GetGridItemVal(Me.DTable_Artikli.Rows.Count), _
            Me.GetGridItemVal(-1), _
            Me.GetGridItemVal(inRow.Item("SIFRA")), _
            Me.GetGridItemVal(inRow.Item("KPD")), _
            Me.GetGridItemVal(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("BARKOD")).Trim), _
            Me.GetGridItemVal(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("NAZIV ARTIKLA")).Trim), _
            Me.GetGridItemVal(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("JMJ")).Trim), _
            Me.GetGridItemVal(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("OPIS ARTIKLA")).Trim), _
            Me.GetGridItemVal(inRow.Item("CIJENA_VPC")), _
            Me.GetGridItemVal(inRow.Item("CIJENA_MPC")), _
            Me.GetGridItemVal(-1), _
            Me.GetGridItemVal(inRow.Item("PDV (%)")), _
            Me.GetGridItemVal(-1), _
            Me.GetGridItemVal(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("GRUPA ARTIKALA")).Trim), _
            Me.GetGridItemVal(-1), _
            Me.GetGridItemVal(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("TSCR GRUPA")).Trim), _
            Me.GetGridItemVal(inRow.Item("POCETNO STANJE")), _
            Me.GetGridItemVal(inRow.Item("PROS NAB VPC")), _
            intArtType, _
            Me.GetGridItemVal(inRow.Item("POV NAK")), _
            Me.GetGridItemVal(inRow.Item("BOJA 1-24")), _
            Me.GetGridItemVal(inRow.Item("VEL 1-3")), _
            Me.GetGridItemVal(inRow.Item("KALO")))

    End Sub

    ''' <summary>
    ''' DBNull, empty text and text equal to -1 become DBNull; anything else returns unchanged. A
    ''' Nothing argument makes ToString throw, and the catch gives DBNull. The test is on text, so
    ''' the number -1 and a cell reading -1 match alike, while text such as -1.0 or a single space
    ''' passes through.
    ''' </summary>
    Public Function GetGridItemVal(ByVal inVal As Object) As Object
        Try
            If inVal Is DBNull.Value Then
                Return DBNull.Value
            End If
            If inVal.ToString = "" Then
                Return DBNull.Value
            End If
            If inVal.ToString = "-1" Then
                Return DBNull.Value
            End If
            Return (inVal)
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function
End Class
