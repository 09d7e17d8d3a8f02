''' <summary>
''' Compares warehouse stock rows against a second article table and totals their retail stock value
''' by match outcome. The constructor builds the empty stock table. The caller fills the stock rows
''' and Artikli_Destination_DataTable, then calls Refill_Stanje_Skladista_With_Destination_ERRORS,
''' which flags each row. The caller must also assign DView_STANJE_SKLADISTA.
''' Recalculate_TOTAL_ERRORS then reads the added SOURCE_DEST_OK column through that view, so it
''' needs the refill to run first.
''' </summary>
Public Class cls_temp_stanje_skladista_to_document

#Region "definitions"
    Public Artikli_Destination_DataTable As DataTable

    Public DateStart As DateTime
    Public DateEnd As DateTime

    Public DTable_Artikli As DataTable
    Public DTable_STANJE_SKLADISTA As DataTable
    Public DView_STANJE_SKLADISTA As DataView


    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""
    Public Filter_Main_Index As Integer = 0
    Public Filter_Main_Description As String = ""
    Public Filter_Search_Text As String = ""

    Public Total_Kolicina_ULAZ As Double
    Public Total_Kolicina_IZLAZ As Double
    Public Total_Kolicina_STANJE As Double
    Public Total_Stanje_Nabava_VPC As Double
    Public Total_Stanje_VPC As Double
    Public Total_Stanje_MPC As Double
    Public Total_Stanje_POV_NAK As Double
    Public Total_Stanje_MPC_PREBACIVANJE As Double
    Public Total_Stanje_MPC_GRESKA As Double
#End Region

    Public Sub New()
        DTable_STANJE_SKLADISTA = mod_datatables_empty_Get_STANJE_SKLADISTA()
    End Sub

    ''' <summary>
    ''' Splits stanje_MPC over the visible rows: rows flagged OK add to PREBACIVANJE, and every
    ''' other row adds to GRESKA. Both totals are reset first, so the method can be called again.
    ''' </summary>
    Public Sub Recalculate_TOTAL_ERRORS()


        Dim _stanje_mpc As Double

        Dim _count As Integer
        Dim i As Integer

        _count = DView_STANJE_SKLADISTA.Count
        Me.Total_Stanje_MPC_PREBACIVANJE = 0
        Me.Total_Stanje_MPC_GRESKA = 0

        For i = 0 To _count - 1
            _stanje_mpc = mod_convert_data_DB_To_APP_Get_DOUBLE(DView_STANJE_SKLADISTA.Item(i)("stanje_MPC"))
            If mod_convert_data_DB_To_APP_Get_TEXT(DView_STANJE_SKLADISTA.Item(i)("SOURCE_DEST_OK")) = mod_public_variables.str_OK Then
                Me.Total_Stanje_MPC_PREBACIVANJE += _stanje_mpc
            Else
                Me.Total_Stanje_MPC_GRESKA += _stanje_mpc
            End If
        Next

    End Sub

    ''' <summary>
    ''' Adds two columns to the stock table. Calling it a second time fails, because DataTable
    ''' rejects a duplicate column name.
    ''' </summary>
    Public Sub Refill_Stanje_Skladista_With_Destination_ERRORS()

        Me.DTable_STANJE_SKLADISTA.Columns.Add("ar_id_pk_DEST", Type.GetType("System.Int32"))
        Me.DTable_STANJE_SKLADISTA.Columns.Add("SOURCE_DEST_OK", Type.GetType("System.String"))

        Dim _dest_id As Integer
        Dim _dest_naziv As String
        Dim _source_id As Integer
        Dim _source_naziv As String

        Dim _row_SOURCE As DataRow
        Dim _row_DEST As DataRow

        ' Each row starts as an error with no destination ID. Only a later match can change that.
        For Each _row_SOURCE In Me.DTable_STANJE_SKLADISTA.Rows
            _row_SOURCE("ar_id_pk_DEST") = DBNull.Value
            _row_SOURCE("SOURCE_DEST_OK") = mod_public_variables.str_ERROR

            _source_id = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(_row_SOURCE("ar_id_pk")))
            _source_naziv = mod_convert_data_DB_To_APP_Get_TEXT(_row_SOURCE("ar_naziv"))

            For Each _row_DEST In Me.Artikli_Destination_DataTable.Rows
                _dest_id = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(_row_DEST("ar_id_pk")))
                _dest_naziv = mod_convert_data_DB_To_APP_Get_TEXT(_row_DEST("ar_naziv"))

                ' A match needs the same ar_id_pk and the same ar_naziv, ignoring case. There is
                ' no early exit, so every destination row is checked, and the last match wins.
                If _source_id = _dest_id And _source_naziv.ToUpper = _dest_naziv.ToUpper Then
                    _row_SOURCE("ar_id_pk_DEST") = _row_DEST("ar_id_pk")
                    _row_SOURCE("SOURCE_DEST_OK") = mod_public_variables.str_OK

                End If

            Next

        Next

    End Sub

End Class
