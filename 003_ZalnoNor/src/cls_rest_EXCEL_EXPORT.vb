' Exports an UltraGrid to an Excel workbook file, with a colored title in the top-left cell and
' the grid below it. The constructor creates one exporter and attaches three event handlers to it.
' While Export runs, the exporter raises these handlers to translate numeric column formats and to
' set the look of header and data cells. Callers construct the class and then call mod_excel_SAVE,
' which reuses that same exporter for every save.
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Public Class cls_rest_EXCEL_EXPORT

    Public ExcelExporterObj As UltraGridExcelExporter
    Public Sub New()
        Try
            ' If creating the exporter or attaching a handler throws, the error is only logged,
            ' and ExcelExporterObj may be left as Nothing or with only some handlers attached.
            ExcelExporterObj = New UltraGridExcelExporter
            AddHandler ExcelExporterObj.InitializeColumn, AddressOf Me.UltraGridExcelExporter1_InitializeColumn
            AddHandler ExcelExporterObj.HeaderCellExporting, AddressOf Me.UltraGridExcelExporter1_HeaderCellExporting
            AddHandler ExcelExporterObj.CellExporting, AddressOf Me.UltraGridExcelExporter1_CellExporting
        Catch ex As Exception
            mod_log_ErrorFileWrite("45450100" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Sub mod_excel_SAVE(ByVal inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, _
                      ByVal FileName As String, _
                      ByVal WorkSheetName As String, _
                       ByVal StartText As String)

        Dim excelWorkbook As New Infragistics.Excel.Workbook
        Dim excelSheet As Infragistics.Excel.Worksheet = excelWorkbook.Worksheets.Add(WorkSheetName)

        excelSheet.Rows(0).Cells(0).CellFormat.Font.Color = Color.Maroon
        ' The Excel font height is measured in twentieths of a point, so 300 gives a 15-point
        ' title.
        excelSheet.Rows(0).Cells(0).CellFormat.Font.Height = 300
        excelSheet.Rows(0).Cells(0).Value = StartText

        ' Export starts at row 1, column 0, so the grid sits directly under the title cell.
        ' Nothing here catches errors, so export or save failures reach the caller.
        Me.ExcelExporterObj.Export(inGrid, excelSheet, 1, 0)

        excelWorkbook.Save(FileName)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, _
                                                         ByVal e As InitializeColumnEventArgs)
        Try
            ' Maps the .NET N2, N3 and N4 formats to Excel patterns with thousands grouping and
            ' the same number of decimals. For example, N2 applied to 1234.5 shows 1,234.50. Any
            ' other format string is passed through unchanged.
            Select Case e.FrameworkFormatStr
                Case "N2"
                    e.ExcelFormatStr = "####,##0.00"
                Case "N3"
                    e.ExcelFormatStr = "####,##0.000"
                Case "N4"
                    e.ExcelFormatStr = "####,##0.0000"
                Case Else
                    e.ExcelFormatStr = e.FrameworkFormatStr
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("45450103" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGridExcelExporter1_HeaderCellExporting(ByVal sender As Object, _
                                                            ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.HeaderCellExportingEventArgs)
        Try
            ' Each header cell is exported as cyan, bold, 10-point text on black.
            e.GridHeader.Appearance.ForeColor = Color.Cyan
            e.GridHeader.Appearance.BackColor = Color.Black
            e.GridHeader.Appearance.BorderColor = Color.Black
            e.GridHeader.Appearance.FontData.SizeInPoints = 10
            e.GridHeader.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Catch ex As Exception
            mod_log_ErrorFileWrite("45450104" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, _
                                                      ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs)
        Try
            ' Each data cell is exported as plain black 10-point text on white, set on the cell's
            ' appearance just before it is written.
            e.GridRow.Cells(e.GridColumn).Appearance.BackColor = Color.White
            e.GridRow.Cells(e.GridColumn).Appearance.ForeColor = Color.Black
            e.GridRow.Cells(e.GridColumn).Appearance.BorderColor = Color.Black
            e.GridRow.Cells(e.GridColumn).Appearance.FontData.SizeInPoints = 10
            e.GridRow.Cells(e.GridColumn).Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

        Catch ex As Exception
            mod_log_ErrorFileWrite("45450105" & vbCrLf & ex.ToString)
        End Try
    End Sub


End Class
