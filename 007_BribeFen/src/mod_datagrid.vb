''' <summary>
''' Sets up DataGridView columns for display. Every column is first hidden and made read-only;
''' mod_datagrid_Set_Appereance then shows one named column at a time and sets its caption, width,
''' alignment, position and format. That order matters, because hiding all columns afterwards would
''' undo the per-column setup.
''' </summary>
Module mod_datagrid

    Public Sub mod_datagrid_Set_Columns_UNVISIBLE_READONLY(ByRef in_DataGrid As DataGridView)
        Dim dataColumn As DataGridViewColumn
        For Each dataColumn In in_DataGrid.Columns
            dataColumn.Visible = False
            dataColumn.ReadOnly = True
        Next
    End Sub

    Public Sub mod_datagrid_Set_Appereance(ByRef in_DataGrid As DataGridView, ByVal Column_name As String, ByVal Column_caption As String, ByVal Column_width As Double, ByVal Column_format As String, ByVal In_align As DataGridViewContentAlignment, ByVal In_Display_Index As Integer)
        With in_DataGrid
            .Columns(Column_name).Visible = True
            .Columns(Column_name).HeaderText = Column_caption
            ' CInt rounds half to even, so a width of 80.5 becomes 80.
            .Columns(Column_name).Width = CInt(Column_width)
            .Columns(Column_name).HeaderCell.Style.Alignment = In_align
            .Columns(Column_name).DefaultCellStyle.Alignment = In_align
            .Columns(Column_name).DisplayIndex = In_Display_Index
            ' An empty format string leaves any existing cell format unchanged.
            If Column_format <> "" Then .Columns(Column_name).DefaultCellStyle.Format = Column_format
        End With
    End Sub

End Module
