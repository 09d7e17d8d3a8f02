' ===== Stand-in for Infragistics (Infragistics.Excel workbook and the grid's Excel exporter): a plain stand-in written from the suite's callers =====
' The workbook writes a real .xlsx through ClosedXML; the exporter writes a grid's visible columns
' (headers, then each row's values in the column's Excel format), raising InitializeColumn,
' HeaderCellExporting and CellExporting, and lays the header / cell appearances set there on the cells.
Imports System.Drawing
Imports ClosedXML.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace Infragistics.Excel

    Public Enum WorkbookFormat
        Excel97To2003 = 0
        Excel2007 = 1
    End Enum

    Public Class WorkbookFont
        Private ReadOnly _style As IXLStyle
        Friend Sub New(style As IXLStyle)
            _style = style
        End Sub
        Public Property Color As Color
            Get
                Return _style.Font.FontColor.Color
            End Get
            Set(value As Color)
                _style.Font.FontColor = XLColor.FromColor(value)
            End Set
        End Property
        ''' <summary>The font height in twentieths of a point.</summary>
        Public Property Height As Integer
            Get
                Return CInt(_style.Font.FontSize * 20)
            End Get
            Set(value As Integer)
                _style.Font.FontSize = value / 20.0
            End Set
        End Property
        Public Property Bold As DefaultableBoolean
            Get
                Return If(_style.Font.Bold, DefaultableBoolean.True, DefaultableBoolean.False)
            End Get
            Set(value As DefaultableBoolean)
                _style.Font.Bold = value = DefaultableBoolean.True
            End Set
        End Property
        Public Property Italic As DefaultableBoolean
            Get
                Return If(_style.Font.Italic, DefaultableBoolean.True, DefaultableBoolean.False)
            End Get
            Set(value As DefaultableBoolean)
                _style.Font.Italic = value = DefaultableBoolean.True
            End Set
        End Property
        Public Property Name As String
            Get
                Return _style.Font.FontName
            End Get
            Set(value As String)
                _style.Font.FontName = value
            End Set
        End Property
    End Class

    Public Class CellFormat
        Private ReadOnly _style As IXLStyle
        Friend Sub New(style As IXLStyle)
            _style = style
        End Sub
        Public ReadOnly Property Font As WorkbookFont
            Get
                Return New WorkbookFont(_style)
            End Get
        End Property
        Public Property FormatString As String
            Get
                Return _style.NumberFormat.Format
            End Get
            Set(value As String)
                _style.NumberFormat.Format = value
            End Set
        End Property
        Public Property FillPatternForegroundColor As Color
            Get
                Return _style.Fill.BackgroundColor.Color
            End Get
            Set(value As Color)
                _style.Fill.BackgroundColor = XLColor.FromColor(value)
            End Set
        End Property
        Public Property WrapText As DefaultableBoolean
            Get
                Return If(_style.Alignment.WrapText, DefaultableBoolean.True, DefaultableBoolean.False)
            End Get
            Set(value As DefaultableBoolean)
                _style.Alignment.WrapText = value = DefaultableBoolean.True
            End Set
        End Property
    End Class

    Public Class WorksheetCell
        Private ReadOnly _cell As IXLCell
        Friend Sub New(cell As IXLCell)
            _cell = cell
        End Sub
        Public Property Value As Object
            Get
                Return _cell.Value
            End Get
            Set(v As Object)
                If v Is Nothing OrElse v Is DBNull.Value Then
                    _cell.Clear(XLClearOptions.Contents)
                ElseIf TypeOf v Is String Then
                    _cell.SetValue(CStr(v))
                Else
                    _cell.Value = v
                End If
            End Set
        End Property
        Public ReadOnly Property CellFormat As CellFormat
            Get
                Return New CellFormat(_cell.Style)
            End Get
        End Property
    End Class

    Public Class WorksheetCellCollection
        Private ReadOnly _sheet As IXLWorksheet
        Private ReadOnly _row As Integer
        Friend Sub New(sheet As IXLWorksheet, row As Integer)
            _sheet = sheet
            _row = row
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As WorksheetCell
            Get
                Return New WorksheetCell(_sheet.Cell(_row + 1, index + 1))
            End Get
        End Property
    End Class

    Public Class WorksheetRow
        Private ReadOnly _sheet As IXLWorksheet
        Private ReadOnly _row As Integer
        Friend Sub New(sheet As IXLWorksheet, row As Integer)
            _sheet = sheet
            _row = row
        End Sub
        Public ReadOnly Property Index As Integer
            Get
                Return _row
            End Get
        End Property
        Public ReadOnly Property Cells As WorksheetCellCollection
            Get
                Return New WorksheetCellCollection(_sheet, _row)
            End Get
        End Property
        Public Property Height As Integer
            Get
                Return CInt(_sheet.Row(_row + 1).Height * 20)
            End Get
            Set(value As Integer)
                _sheet.Row(_row + 1).Height = value / 20.0
            End Set
        End Property
    End Class

    Public Class WorksheetRowCollection
        Private ReadOnly _sheet As IXLWorksheet
        Friend Sub New(sheet As IXLWorksheet)
            _sheet = sheet
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As WorksheetRow
            Get
                Return New WorksheetRow(_sheet, index)
            End Get
        End Property
    End Class

    Public Class WorksheetColumn
        Private ReadOnly _col As IXLColumn
        Friend Sub New(col As IXLColumn)
            _col = col
        End Sub
        ''' <summary>The width in 256ths of a character.</summary>
        Public Property Width As Integer
            Get
                Return CInt(_col.Width * 256)
            End Get
            Set(value As Integer)
                _col.Width = value / 256.0
            End Set
        End Property
    End Class

    Public Class WorksheetColumnCollection
        Private ReadOnly _sheet As IXLWorksheet
        Friend Sub New(sheet As IXLWorksheet)
            _sheet = sheet
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As WorksheetColumn
            Get
                Return New WorksheetColumn(_sheet.Column(index + 1))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Sheet As IXLWorksheet
        Private ReadOnly _book As Workbook
        Friend Sub New(book As Workbook, sheet As IXLWorksheet)
            _book = book
            Me.Sheet = sheet
        End Sub
        Public Property Name As String
            Get
                Return Sheet.Name
            End Get
            Set(value As String)
                Sheet.Name = value
            End Set
        End Property
        Public ReadOnly Property Workbook As Workbook
            Get
                Return _book
            End Get
        End Property
        Public ReadOnly Property Rows As WorksheetRowCollection
            Get
                Return New WorksheetRowCollection(Sheet)
            End Get
        End Property
        Public ReadOnly Property Columns As WorksheetColumnCollection
            Get
                Return New WorksheetColumnCollection(Sheet)
            End Get
        End Property
    End Class

    Public Class WorksheetCollection
        Implements IEnumerable(Of Worksheet)
        Private ReadOnly _book As Workbook
        Private ReadOnly _items As New List(Of Worksheet)
        Friend Sub New(book As Workbook)
            _book = book
        End Sub
        ''' <summary>Adds a sheet; Excel's 31-character limit and forbidden characters are honoured.</summary>
        Public Function Add(name As String) As Worksheet
            Dim clean = If(name, "Sheet")
            For Each ch In {":"c, "\"c, "/"c, "?"c, "*"c, "["c, "]"c}
                clean = clean.Replace(ch, "_"c)
            Next
            If clean.Length > 31 Then clean = clean.Substring(0, 31)
            If clean = "" Then clean = "Sheet" & (_items.Count + 1)
            Dim ws As New Worksheet(_book, _book.Book.Worksheets.Add(clean))
            _items.Add(ws)
            Return ws
        End Function
        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                Return _items(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As Worksheet
            Get
                Return _items.First(Function(w) String.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return _items.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    ''' <summary>An Excel workbook, saved as .xlsx.</summary>
    Public Class Workbook
        Friend ReadOnly Book As New XLWorkbook()
        Private ReadOnly _sheets As WorksheetCollection
        Public Sub New()
            _sheets = New WorksheetCollection(Me)
        End Sub
        ''' <summary>
        ''' The format argument is ignored, so every workbook here is saved as .xlsx content.
        ''' Infragistics writes the older binary .xls layout for Excel97To2003.
        ''' </summary>
        Public Sub New(format As WorkbookFormat)
            Me.New()
        End Sub
        Public ReadOnly Property Worksheets As WorksheetCollection
            Get
                Return _sheets
            End Get
        End Property
        Public Sub Save(fileName As String)
            If _sheets.Count = 0 Then _sheets.Add("Sheet1")
            ' ClosedXML takes only the .xlsx family of names; a workbook saved under another name
            ' (the code's .xls) is the same .xlsx content under that name.
            Using f = IO.File.Create(fileName)
                Book.SaveAs(f)
            End Using
        End Sub
        Public Sub Save(stream As IO.Stream)
            If _sheets.Count = 0 Then _sheets.Add("Sheet1")
            Book.SaveAs(stream)
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class InitializeColumnEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As UltraGridColumn
        Public ReadOnly Property FrameworkFormatStr As String
        Public Property ExcelFormatStr As String
        Public Sub New(column As UltraGridColumn, frameworkFormat As String)
            Me.Column = column
            FrameworkFormatStr = frameworkFormat
            ExcelFormatStr = frameworkFormat
        End Sub
    End Class

    Public Class HeaderCellExportingEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property GridHeader As HeaderBase
        Public ReadOnly Property CurrentWorksheet As Infragistics.Excel.Worksheet
        Public ReadOnly Property CurrentRowIndex As Integer
        Public ReadOnly Property CurrentColumnIndex As Integer
        Public Sub New(header As HeaderBase, sheet As Infragistics.Excel.Worksheet, row As Integer, col As Integer)
            GridHeader = header
            CurrentWorksheet = sheet
            CurrentRowIndex = row
            CurrentColumnIndex = col
        End Sub
    End Class

    Public Class CellExportingEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property GridRow As UltraGridRow
        Public ReadOnly Property GridColumn As UltraGridColumn
        Public Property Value As Object
        Public ReadOnly Property CurrentWorksheet As Infragistics.Excel.Worksheet
        Public ReadOnly Property CurrentRowIndex As Integer
        Public ReadOnly Property CurrentColumnIndex As Integer
        Public Sub New(row As UltraGridRow, column As UltraGridColumn, value As Object, sheet As Infragistics.Excel.Worksheet, r As Integer, c As Integer)
            GridRow = row
            GridColumn = column
            Me.Value = value
            CurrentWorksheet = sheet
            CurrentRowIndex = r
            CurrentColumnIndex = c
        End Sub
    End Class

    Public Delegate Sub InitializeColumnEventHandler(sender As Object, e As InitializeColumnEventArgs)
    Public Delegate Sub HeaderCellExportingEventHandler(sender As Object, e As HeaderCellExportingEventArgs)
    Public Delegate Sub CellExportingEventHandler(sender As Object, e As CellExportingEventArgs)

    ''' <summary>Writes a grid's band 0 (visible columns, in their shown order) into a worksheet.</summary>
    Public Class UltraGridExcelExporter
        Inherits Component

        Public Event InitializeColumn As InitializeColumnEventHandler
        Public Event HeaderCellExporting As HeaderCellExportingEventHandler
        Public Event CellExporting As CellExportingEventHandler
        Public Event ExportEnded As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Function Export(grid As UltraGrid, fileName As String) As Infragistics.Excel.Workbook
            Dim book As New Infragistics.Excel.Workbook()
            Export(grid, book.Worksheets.Add("Sheet1"), 0, 0)
            book.Save(fileName)
            Return book
        End Function

        Public Function Export(grid As UltraGrid, sheet As Infragistics.Excel.Worksheet) As Infragistics.Excel.Worksheet
            Return Export(grid, sheet, 0, 0)
        End Function

        Public Function Export(grid As UltraGrid, sheet As Infragistics.Excel.Worksheet, startRow As Integer, startColumn As Integer) As Infragistics.Excel.Worksheet
            Dim band = grid.DisplayLayout.Bands(0)
            Dim cols = band.Columns.Order.Where(Function(c) Not c.Hidden).ToList()
            Dim formats As New Dictionary(Of UltraGridColumn, String)
            For Each c In cols
                Dim e As New InitializeColumnEventArgs(c, c.Format)
                RaiseEvent InitializeColumn(Me, e)
                formats(c) = e.ExcelFormatStr
            Next
            Dim r = startRow
            For i = 0 To cols.Count - 1
                Dim c = cols(i)
                Dim he As New HeaderCellExportingEventArgs(c.Header, sheet, r, startColumn + i)
                RaiseEvent HeaderCellExporting(Me, he)
                If he.Cancel Then Continue For
                Dim cell = sheet.Rows(r).Cells(startColumn + i)
                cell.Value = If(c.Header.Caption, c.Key)
                ApplyLook(sheet, r, startColumn + i, c.Header.PeekApp("Appearance"))
                If c.Width > 0 Then sheet.Columns(startColumn + i).Width = Math.Max(2048, c.Width * 40)
            Next
            For Each row In grid.Rows
                If row.Hidden Then Continue For
                r += 1
                For i = 0 To cols.Count - 1
                    Dim c = cols(i)
                    Dim v = row.Cells(c).Value
                    Dim ce As New CellExportingEventArgs(row, c, v, sheet, r, startColumn + i)
                    RaiseEvent CellExporting(Me, ce)
                    If ce.Cancel Then Continue For
                    Dim cell = sheet.Rows(r).Cells(startColumn + i)
                    cell.Value = If(TypeOf ce.Value Is Byte(), Nothing, ce.Value)
                    If Not String.IsNullOrEmpty(formats(c)) AndAlso (TypeOf ce.Value Is IFormattable) Then
                        Try
                            cell.CellFormat.FormatString = formats(c)
                        Catch ex As Exception
                        End Try
                    End If
                    Dim cellObj = row.Cells.Peek(c)
                    ApplyLook(sheet, r, startColumn + i, If(cellObj Is Nothing, Nothing, cellObj.PeekApp("Appearance")))
                Next
            Next
            RaiseEvent ExportEnded(Me, EventArgs.Empty)
            Return sheet
        End Function

        Private Shared Sub ApplyLook(sheet As Infragistics.Excel.Worksheet, r As Integer, c As Integer, app As AppearanceBase)
            If app Is Nothing Then Return
            Dim style = sheet.Sheet.Cell(r + 1, c + 1).Style
            If app.HasForeColor Then style.Font.FontColor = XLColor.FromColor(app.ForeColor)
            If app.HasBackColor AndAlso app.BackColor.A = 255 Then style.Fill.BackgroundColor = XLColor.FromColor(app.BackColor)
            If app.FontData.Bold = DefaultableBoolean.True Then style.Font.Bold = True
            If app.FontData.Bold = DefaultableBoolean.False Then style.Font.Bold = False
            If app.FontData.SizeInPoints > 0 Then style.Font.FontSize = app.FontData.SizeInPoints
            If app.HasValue("BorderColor") AndAlso Not app.BorderColor.IsEmpty Then
                style.Border.OutsideBorder = XLBorderStyleValues.Thin
                style.Border.OutsideBorderColor = XLColor.FromColor(app.BorderColor)
            End If
        End Sub
    End Class

End Namespace
