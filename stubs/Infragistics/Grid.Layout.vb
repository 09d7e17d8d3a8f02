' ===== Stand-in for Infragistics (UltraGrid layout: DisplayLayout, Override, Bands, Columns): a plain stand-in written from the suite's callers =====
' The layout keeps every setting as set. The grid shows the plain ones: which columns, their captions,
' widths, order and format, header/row-selector visibility, fit style, and the row and cell colours.
Imports System.Drawing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinScrollBar

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>An object of the grid's layout that holds appearances and tells the grid when its look changes.</summary>
    Public MustInherit Class GridLayoutItem
        Private ReadOnly _slots As New Dictionary(Of String, AppearanceSlot)

        Friend MustOverride ReadOnly Property OwnerGrid As UltraGrid

        Friend Overridable Sub Notify()
            Dim g = OwnerGrid
            If g IsNot Nothing Then g.LayoutChanged()
        End Sub

        Protected Function GetApp(name As String) As AppearanceBase
            Return Slot(name).Value
        End Function

        Protected Sub SetApp(name As String, value As AppearanceBase)
            Slot(name).Value = value
        End Sub

        Friend Function PeekApp(name As String) As AppearanceBase
            Dim s As AppearanceSlot = Nothing
            If _slots.TryGetValue(name, s) Then Return s.Peek
            Return Nothing
        End Function

        Private Function Slot(name As String) As AppearanceSlot
            Dim s As AppearanceSlot = Nothing
            If Not _slots.TryGetValue(name, s) Then
                s = New AppearanceSlot(AddressOf Notify)
                _slots(name) = s
            End If
            Return s
        End Function
    End Class

    ' =====================================================================================
    Public Class UltraGridOverride
        Inherits GridLayoutItem

        Friend Layout As UltraGridLayout
        Friend Band As UltraGridBand

        Friend Overrides ReadOnly Property OwnerGrid As UltraGrid
            Get
                If Band IsNot Nothing Then Return Band.OwnerGrid
                If Layout IsNot Nothing Then Return Layout.Grid
                Return Nothing
            End Get
        End Property

        Public Property ActiveAppearancesEnabled As DefaultableBoolean
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowColSwapping As AllowColSwapping
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowGroupBy As DefaultableBoolean
        ''' <summary>
        ''' This and the other Integer-typed settings here (multi-cell operations, row summaries,
        ''' row selector header style, fixed header indicator, tip styles) are enums in
        ''' Infragistics; here they hold a bare number that nothing reads back.
        ''' </summary>
        Public Property AllowMultiCellOperations As Integer
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowRowLayoutCellSizing As Integer
        Public Property AllowRowLayoutLabelSizing As Integer
        Public Property AllowRowSummaries As Integer
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleHeader As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property BorderStyleRowSelector As UIElementBorderStyle
        Public Property BorderStyleSummaryFooter As UIElementBorderStyle
        Public Property BorderStyleTemplateAddRow As UIElementBorderStyle
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellMultiLine As DefaultableBoolean
        Public Property CellPadding As Integer
        Public Property CellSpacing As Integer
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property DefaultColWidth As Integer
        Public Property DefaultRowHeight As Integer
        Public Property ExpansionIndicator As ShowExpansionIndicator
        Public Property FilterUIType As FilterUIType
        Public Property FixedHeaderIndicator As Integer
        Public Property GroupByColumnsHidden As DefaultableBoolean
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderPlacement As HeaderPlacement
        Public Property HeaderStyle As HeaderStyle
        Public Property MaxSelectedCells As Integer
        Public Property MaxSelectedRows As Integer
        Public Property MinRowHeight As Integer
        Public Property RowSelectorHeaderStyle As Integer
        Public Property RowSelectorNumberStyle As RowSelectorNumberStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSelectorStyle As HeaderStyle
        Public Property RowSelectorWidth As Integer
        Public Property RowSizing As RowSizing
        Public Property RowSizingArea As RowSizingArea
        Public Property RowSizingAutoMaxLines As Integer
        Public Property RowSpacingAfter As Integer
        Public Property RowSpacingBefore As Integer
        Public Property SelectedAppearancesEnabled As DefaultableBoolean
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeGroupByRow As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property SummaryFooterCaptionVisible As DefaultableBoolean
        Public Property TemplateAddRowPrompt As String
        Public Property TemplateAddRowSpacingAfter As Integer
        Public Property TemplateAddRowSpacingBefore As Integer
        Public Property TipStyleCell As Integer
        Public Property TipStyleHeader As Integer
        Public Property TipStyleRowConnector As Integer
        Public Property TipStyleScroll As Integer
        Public Property WrapHeaderText As DefaultableBoolean

        Public Property ActiveCellAppearance As AppearanceBase
            Get
                Return GetApp("ActiveCellAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("ActiveCellAppearance", value)
            End Set
        End Property
        Public Property ActiveRowAppearance As AppearanceBase
            Get
                Return GetApp("ActiveRowAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("ActiveRowAppearance", value)
            End Set
        End Property
        Public Property AddRowAppearance As AppearanceBase
            Get
                Return GetApp("AddRowAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("AddRowAppearance", value)
            End Set
        End Property
        Public Property CardAreaAppearance As AppearanceBase
            Get
                Return GetApp("CardAreaAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("CardAreaAppearance", value)
            End Set
        End Property
        Public Property CellAppearance As AppearanceBase
            Get
                Return GetApp("CellAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("CellAppearance", value)
            End Set
        End Property
        Public Property CellButtonAppearance As AppearanceBase
            Get
                Return GetApp("CellButtonAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("CellButtonAppearance", value)
            End Set
        End Property
        Public Property FixedHeaderAppearance As AppearanceBase
            Get
                Return GetApp("FixedHeaderAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("FixedHeaderAppearance", value)
            End Set
        End Property
        Public Property GroupByRowAppearance As AppearanceBase
            Get
                Return GetApp("GroupByRowAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("GroupByRowAppearance", value)
            End Set
        End Property
        Public Property HeaderAppearance As AppearanceBase
            Get
                Return GetApp("HeaderAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("HeaderAppearance", value)
            End Set
        End Property
        Public Property HotTrackRowAppearance As AppearanceBase
            Get
                Return GetApp("HotTrackRowAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("HotTrackRowAppearance", value)
            End Set
        End Property
        Public Property RowAlternateAppearance As AppearanceBase
            Get
                Return GetApp("RowAlternateAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("RowAlternateAppearance", value)
            End Set
        End Property
        Public Property RowAppearance As AppearanceBase
            Get
                Return GetApp("RowAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("RowAppearance", value)
            End Set
        End Property
        Public Property RowSelectorAppearance As AppearanceBase
            Get
                Return GetApp("RowSelectorAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("RowSelectorAppearance", value)
            End Set
        End Property
        Public Property SelectedCellAppearance As AppearanceBase
            Get
                Return GetApp("SelectedCellAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("SelectedCellAppearance", value)
            End Set
        End Property
        Public Property SelectedRowAppearance As AppearanceBase
            Get
                Return GetApp("SelectedRowAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("SelectedRowAppearance", value)
            End Set
        End Property
        Public Property SummaryFooterAppearance As AppearanceBase
            Get
                Return GetApp("SummaryFooterAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("SummaryFooterAppearance", value)
            End Set
        End Property
        Public Property SummaryValueAppearance As AppearanceBase
            Get
                Return GetApp("SummaryValueAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("SummaryValueAppearance", value)
            End Set
        End Property
        Public Property TemplateAddRowAppearance As AppearanceBase
            Get
                Return GetApp("TemplateAddRowAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("TemplateAddRowAppearance", value)
            End Set
        End Property
        Public Property FilterRowAppearance As AppearanceBase
            Get
                Return GetApp("FilterRowAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("FilterRowAppearance", value)
            End Set
        End Property
    End Class

    ' =====================================================================================
    Public Class RowScrollRegion
        Private ReadOnly _layout As UltraGridLayout
        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub
        Public Sub ScrollRowIntoView(row As UltraGridRow)
            If _layout.Grid IsNot Nothing Then _layout.Grid.ScrollRowIntoView(row)
        End Sub
        Public Sub ScrollCellIntoView(cell As UltraGridCell)
            If cell IsNot Nothing Then ScrollRowIntoView(cell.Row)
        End Sub
        ''' <summary>
        ''' Setting FirstRow here only asks the grid to scroll that row into view, unlike
        ''' Infragistics, where the row becomes the top row of the region.
        ''' </summary>
        Public Property FirstRow As UltraGridRow
            Get
                If _layout.Grid Is Nothing Then Return Nothing
                Return _layout.Grid.FirstDisplayedRow
            End Get
            Set(value As UltraGridRow)
                ScrollRowIntoView(value)
            End Set
        End Property
        ''' <summary>
        ''' This stub ignores the action and does nothing, unlike Infragistics, which scrolls the
        ''' region by the given line or page action.
        ''' </summary>
        Public Sub Scroll(action As Integer)
        End Sub
        Public ReadOnly Property VisibleRows As VisibleRowsCollection
            Get
                Dim rows = If(_layout.Grid Is Nothing, New List(Of UltraGridRow)(), _layout.Grid.DisplayedRows())
                Return New VisibleRowsCollection(rows.Select(Function(r) New VisibleRow(r)).ToList())
            End Get
        End Property
    End Class

    Public Class VisibleRow
        Public ReadOnly Property Row As UltraGridRow
        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class VisibleRowsCollection
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of VisibleRow)
        Friend Sub New(rows As IList(Of VisibleRow))
            MyBase.New(rows)
        End Sub
    End Class

    ''' <summary>
    ''' This stub always holds just the one region built with the layout, and MaxRowScrollRegions is
    ''' only stored, unlike Infragistics, where the row area can be split into several regions.
    ''' </summary>
    Public Class RowScrollRegionsCollection
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of RowScrollRegion)
        Friend Sub New(region As RowScrollRegion)
            MyBase.New(New List(Of RowScrollRegion) From {region})
        End Sub
    End Class

    Public Class ColScrollRegion
        ''' <summary>
        ''' Position is only stored in this stub, unlike Infragistics, where setting it scrolls the
        ''' column region sideways.
        ''' </summary>
        Public Property Position As Integer
        ''' <summary>
        ''' This stub ignores both arguments and does nothing, unlike Infragistics, which scrolls
        ''' the region until the column shows.
        ''' </summary>
        Public Sub ScrollColIntoView(column As UltraGridColumn, Optional leftAlign As Boolean = False)
        End Sub
    End Class

    Public Class GroupByBox
        Public Property Hidden As Boolean
        Public Property Prompt As String
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property BandLabelAppearance As AppearanceBase = New Appearance()
        Public Property PromptAppearance As AppearanceBase = New Appearance()
    End Class

    Public Class EmptyRowSettings
        Public Property ShowEmptyRows As Boolean
        Public Property Style As EmptyRowStyle
    End Class

    ' =====================================================================================
    Public Class UltraGridLayout
        Inherits GridLayoutItem

        Friend Grid As UltraGrid
        Private ReadOnly _override As New UltraGridOverride()
        Private ReadOnly _bands As BandsCollection
        Private ReadOnly _serializer As BandsSerializer
        Private ReadOnly _rowRegions As RowScrollRegionsCollection
        Private _autoFit As AutoFitStyle
        Private _scrollBarLook As New ScrollBarLook()

        Public Sub New()
            _override.Layout = Me
            _bands = New BandsCollection(Me)
            _serializer = New BandsSerializer(Me)
            _rowRegions = New RowScrollRegionsCollection(New RowScrollRegion(Me))
        End Sub

        Friend Overrides ReadOnly Property OwnerGrid As UltraGrid
            Get
                Return Grid
            End Get
        End Property

        Public ReadOnly Property Override As UltraGridOverride
            Get
                Return _override
            End Get
        End Property
        Public ReadOnly Property Bands As BandsCollection
            Get
                Return _bands
            End Get
        End Property
        ''' <summary>The designers add their bands here; the grid matches them with the data by key.</summary>
        Public ReadOnly Property BandsSerializer As BandsSerializer
            Get
                Return _serializer
            End Get
        End Property
        Public ReadOnly Property RowScrollRegions As RowScrollRegionsCollection
            Get
                Return _rowRegions
            End Get
        End Property
        Public ReadOnly Property ColScrollRegions As New List(Of ColScrollRegion) From {New ColScrollRegion()}
        Public ReadOnly Property GroupByBox As New GroupByBox()
        Public ReadOnly Property EmptyRowSettings As New EmptyRowSettings()
        Public ReadOnly Property Appearances As New AppearancesCollection()
        Public ReadOnly Property ValueLists As New ValueListsCollection()

        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return _autoFit
            End Get
            Set(value As AutoFitStyle)
                _autoFit = value : Notify()
            End Set
        End Property
        Public Property AutoFitColumns As Boolean
            Get
                Return _autoFit = AutoFitStyle.ResizeAllColumns
            End Get
            Set(value As Boolean)
                AutoFitStyle = If(value, AutoFitStyle.ResizeAllColumns, AutoFitStyle.None)
            End Set
        End Property

        Public Property ScrollBarLook As ScrollBarLook
            Get
                Return _scrollBarLook
            End Get
            Set(value As ScrollBarLook)
                _scrollBarLook = value
            End Set
        End Property

        Public Property Appearance As AppearanceBase
            Get
                Return GetApp("Appearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("Appearance", value)
            End Set
        End Property
        Public Property CaptionAppearance As AppearanceBase
            Get
                Return GetApp("CaptionAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("CaptionAppearance", value)
            End Set
        End Property
        Public Property SplitterBarHorizontalAppearance As AppearanceBase
            Get
                Return GetApp("SplitterBarHorizontalAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("SplitterBarHorizontalAppearance", value)
            End Set
        End Property

        Private _captionVisible As DefaultableBoolean
        Public Property CaptionVisible As DefaultableBoolean
            Get
                Return _captionVisible
            End Get
            Set(value As DefaultableBoolean)
                _captionVisible = value : Notify()
            End Set
        End Property
        Public Property BorderStyle As UIElementBorderStyle
        Public Property BorderStyleCaption As UIElementBorderStyle
        Public Property InterBandSpacing As Integer
        Public Property LoadStyle As LoadStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property RowConnectorColor As Color
        Public Property RowConnectorStyle As RowConnectorStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property Scrollbars As Scrollbars
        Public Property ScrollStyle As ScrollStyle
        Public Property TabNavigation As TabNavigation
        Public Property UseFixedHeaders As Boolean
        Public Property ViewStyle As ViewStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public Property DefaultSelectedBackColor As Color
        Public Property DefaultSelectedForeColor As Color
        Public Property Key As String

        ''' <summary>The grid's own element, from which the element under a point is found.</summary>
        Public ReadOnly Property UIElement As UIElement
            Get
                Return New GridUIElement(Grid)
            End Get
        End Property

        ''' <summary>
        ''' Both arguments are ignored in this stub; the call goes to the grid's AutoResizeColumns
        ''' without them, so hidden columns and the size type make no difference here.
        ''' </summary>
        Public Sub PerformAutoResizeColumns(sizeHiddenColumns As Boolean, autoSizeType As Object)
            If Grid IsNot Nothing Then Grid.AutoResizeColumns()
        End Sub

        ''' <summary>
        ''' This stub does nothing, unlike Infragistics, which applies the current column filters to
        ''' the rows again.
        ''' </summary>
        Public Sub RefreshFilters()
        End Sub
    End Class

    ' =====================================================================================
    Public Class BandsCollection
        Implements IEnumerable(Of UltraGridBand), IEnumerable

        Private ReadOnly _layout As UltraGridLayout
        Private ReadOnly _items As New List(Of UltraGridBand)

        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                Return _items(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridBand
            Get
                For Each b In _items
                    If String.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase) Then Return b
                Next
                Throw New ArgumentException("Key not found: " & key)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return _items.Any(Function(b) String.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Function IndexOf(band As UltraGridBand) As Integer
            Return _items.IndexOf(band)
        End Function

        Friend Sub AddBand(band As UltraGridBand)
            band.Layout = _layout
            band.OverrideObject.Band = band
            _items.Add(band)
        End Sub
        Friend Sub SetRoot(band As UltraGridBand)
            band.Layout = _layout
            band.OverrideObject.Band = band
            _items(0) = band
        End Sub
        Friend Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub
        Friend Sub Clear()
            _items.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraGridBand) Implements IEnumerable(Of UltraGridBand).GetEnumerator
            Return _items.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class BandsSerializer
        Private ReadOnly _layout As UltraGridLayout
        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub
        Public Sub Add(band As UltraGridBand)
            If band.ParentIndex < 0 AndAlso _layout.Bands.Count > 0 Then
                _layout.Bands.SetRoot(band)
            Else
                _layout.Bands.AddBand(band)
            End If
        End Sub
    End Class

    ' =====================================================================================
    Public Class BandHeader
        Inherits GridLayoutItem
        Friend Band As UltraGridBand
        Friend Overrides ReadOnly Property OwnerGrid As UltraGrid
            Get
                Return If(Band Is Nothing, Nothing, Band.OwnerGrid)
            End Get
        End Property
        Public Property Caption As String
        Public Property Enabled As Boolean = True
        Public Property Appearance As AppearanceBase
            Get
                Return GetApp("Appearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("Appearance", value)
            End Set
        End Property
    End Class

    Public Class SortedColumnsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridColumn)
        Friend Band As UltraGridBand
        ''' <summary>
        ''' The groupBy argument is ignored in this stub, so a column is only sorted and never
        ''' grouped, unlike Infragistics, where passing True groups the band's rows by that column.
        ''' </summary>
        Public Overloads Function Add(column As UltraGridColumn, descending As Boolean, Optional groupBy As Boolean = False) As Integer
            If column Is Nothing Then Return -1
            If Contains(column) Then Remove(column)
            column.SortIndicator = If(descending, SortIndicator.Descending, SortIndicator.Ascending)
            MyBase.Add(column)
            If Band IsNot Nothing AndAlso Band.OwnerGrid IsNot Nothing Then Band.OwnerGrid.SortRows(Band)
            Return Count - 1
        End Function
        Public Overloads Function Add(key As String, descending As Boolean, Optional groupBy As Boolean = False) As Integer
            Return Add(Band.Columns(key), descending, groupBy)
        End Function
        Public Overloads Sub Clear()
            For Each c In Me
                c.SortIndicator = SortIndicator.None
            Next
            MyBase.ClearItems()
        End Sub
        ''' <summary>
        ''' regroup is ignored in this stub; the call only re-sorts the band's rows through the
        ''' grid.
        ''' </summary>
        Public Sub RefreshSort(regroup As Boolean)
            If Band IsNot Nothing AndAlso Band.OwnerGrid IsNot Nothing Then Band.OwnerGrid.SortRows(Band)
        End Sub
    End Class

    Public Class UltraGridBand
        Inherits GridLayoutItem

        Friend Layout As UltraGridLayout
        Friend OverrideObject As New UltraGridOverride()
        Private ReadOnly _columns As ColumnsCollection
        Private ReadOnly _header As New BandHeader()
        Private ReadOnly _sorted As New SortedColumnsCollection()
        Private _parentIndex As Integer = -1
        Private _colHeadersVisible As Boolean = True
        Private _hidden As Boolean
        ''' <summary>The property of the parent band's items that gives this band's rows (Nothing for the root band).</summary>
        Friend ChildProperty As PropertyDescriptor
        Friend ItemProperties As PropertyDescriptorCollection

        Public Sub New()
            Me.New("", -1)
        End Sub
        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
            _parentIndex = parentIndex
            _columns = New ColumnsCollection(Me)
            _header.Band = Me
            _header.Caption = key
            _sorted.Band = Me
            OverrideObject.Band = Me
        End Sub

        Friend Overrides ReadOnly Property OwnerGrid As UltraGrid
            Get
                Return If(Layout Is Nothing, Nothing, Layout.Grid)
            End Get
        End Property

        Public Property Key As String
        Public Property Tag As Object
        Public ReadOnly Property Columns As ColumnsCollection
            Get
                Return _columns
            End Get
        End Property
        Public ReadOnly Property Override As UltraGridOverride
            Get
                Return OverrideObject
            End Get
        End Property
        Public ReadOnly Property Header As BandHeader
            Get
                Return _header
            End Get
        End Property
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
            Get
                Return _sorted
            End Get
        End Property
        Public ReadOnly Property Summaries As New SummarySettingsCollection()
        Public ReadOnly Property Index As Integer
            Get
                If Layout Is Nothing Then Return 0
                Return Layout.Bands.IndexOf(Me)
            End Get
        End Property
        Public ReadOnly Property ParentBand As UltraGridBand
            Get
                If Layout Is Nothing OrElse _parentIndex < 0 OrElse _parentIndex >= Layout.Bands.Count Then Return Nothing
                Return Layout.Bands(_parentIndex)
            End Get
        End Property
        Friend Property ParentIndex As Integer
            Get
                Return _parentIndex
            End Get
            Set(value As Integer)
                _parentIndex = value
            End Set
        End Property
        Public ReadOnly Property ParentColumn As UltraGridColumn
            Get
                Dim p = ParentBand
                If p Is Nothing OrElse Not p.Columns.Exists(Key) Then Return Nothing
                Return p.Columns(Key)
            End Get
        End Property

        Public Property ColHeadersVisible As Boolean
            Get
                Return _colHeadersVisible
            End Get
            Set(value As Boolean)
                _colHeadersVisible = value : Notify()
            End Set
        End Property
        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value : Notify()
            End Set
        End Property
        Public Property HeaderVisible As Boolean
        Public Property ColHeaderLines As Integer = 1
        Public Property GroupHeaderLines As Integer = 1
        Public Property GroupHeadersVisible As Boolean = True
        Public Property Indentation As Integer
        Public Property RowLayoutStyle As RowLayoutStyle
        Public Property UseRowLayout As Boolean
        Public Property CardView As Boolean
        Public Property AutoPreviewEnabled As Boolean
        Public Property AutoPreviewField As String
        Public Property AutoPreviewMaxLines As Integer
        Public Property ScrollTipField As String
        Public Property AddButtonCaption As String
        Public Property AddButtonToolTipText As String
        Public Property CardSettings As New Object()

        ''' <summary>Adds a new row to the band's list (the root band's list for band 0).</summary>
        Public Function AddNew() As UltraGridRow
            Dim g = OwnerGrid
            If g Is Nothing Then Return Nothing
            Return g.AddNewRow(Me)
        End Function

        ''' <summary>
        ''' This stub ignores rowTypes and both band limits: it returns a list of only this band's
        ''' rows from the grid, unlike Infragistics, which walks the rows of the given range of
        ''' bands filtered by row type.
        ''' </summary>
        Public Function GetRowEnumerator(rowTypes As GridRowType, Optional lowestLevelBand As UltraGridBand = Nothing, Optional highestLevelBand As UltraGridBand = Nothing) As IEnumerable
            Dim g = OwnerGrid
            If g Is Nothing Then Return New List(Of UltraGridRow)()
            Return g.AllRows().Where(Function(r) r.Band Is Me).ToList()
        End Function

        ''' <summary>
        ''' This stub ignores both arguments and calls the grid-wide AutoResizeColumns without
        ''' naming this band, unlike Infragistics, which resizes only this band's columns.
        ''' </summary>
        Public Sub PerformAutoResizeColumns(sizeHiddenColumns As Boolean, Optional autoSizeType As Object = Nothing)
            Dim g = OwnerGrid
            If g IsNot Nothing Then g.AutoResizeColumns()
        End Sub

        ''' <summary>
        ''' This stub does nothing, unlike Infragistics, which removes the band's group-by columns
        ''' and ungroups its rows.
        ''' </summary>
        Public Sub ClearGroupByColumns()
        End Sub
    End Class

    Public Class SummarySettings
        Public Property Key As String
        Public Property SummaryType As SummaryType
        Public Property SourceColumn As UltraGridColumn
        Public Property DisplayFormat As String
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property Hidden As Boolean
    End Class

    Public Class SummarySettingsCollection
        Inherits System.Collections.ObjectModel.Collection(Of SummarySettings)
        ''' <summary>
        ''' The position argument is ignored in this stub; the new summary is only added to the list
        ''' with its key, type and source column.
        ''' </summary>
        Public Overloads Function Add(key As String, summaryType As SummaryType, sourceColumn As UltraGridColumn, Optional position As Object = Nothing) As SummarySettings
            Dim s As New SummarySettings() With {.Key = key, .SummaryType = summaryType, .SourceColumn = sourceColumn}
            MyBase.Add(s)
            Return s
        End Function
        Public Overloads Function Add(summaryType As SummaryType, sourceColumn As UltraGridColumn, Optional position As Object = Nothing) As SummarySettings
            Return Add(Nothing, summaryType, sourceColumn, position)
        End Function
    End Class

    ' =====================================================================================
    Public Class ColumnsCollection
        Implements IEnumerable(Of UltraGridColumn), IEnumerable

        Private ReadOnly _band As UltraGridBand
        Private ReadOnly _items As New List(Of UltraGridColumn)
        ''' <summary>The columns in the order they are shown (VisiblePosition).</summary>
        Friend ReadOnly Order As New List(Of UltraGridColumn)

        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub

        Public ReadOnly Property Band As UltraGridBand
            Get
                Return _band
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return _items(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key & Environment.NewLine & "Parameter name: key")
                Return c
            End Get
        End Property
        Default Public ReadOnly Property Item(column As UltraGridColumn) As UltraGridColumn
            Get
                Return column
            End Get
        End Property

        Friend Function Find(key As String) As UltraGridColumn
            For Each c In _items
                If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        Public Function IndexOf(key As String) As Integer
            Return _items.IndexOf(Find(key))
        End Function
        Public Function IndexOf(column As UltraGridColumn) As Integer
            Return _items.IndexOf(column)
        End Function
        Public Function Contains(column As UltraGridColumn) As Boolean
            Return _items.Contains(column)
        End Function

        ''' <summary>Adds an unbound column (its values are kept per row).</summary>
        Public Function Add(key As String) As UltraGridColumn
            Return Add(key, key)
        End Function
        Public Function Add(key As String, caption As String) As UltraGridColumn
            ' A key that already exists returns that column here, unlike Infragistics, which
            ' refuses a duplicate key with an exception.
            Dim c = Find(key)
            If c IsNot Nothing Then Return c
            c = New UltraGridColumn(key)
            c.Header.Caption = caption
            AddColumn(c)
            _band.Notify()
            Dim g = _band.OwnerGrid
            If g IsNot Nothing Then g.ColumnsChanged()
            Return c
        End Function
        Public Function Add() As UltraGridColumn
            Return Add("Column" & (_items.Count + 1).ToString())
        End Function

        Public Sub AddRange(columns As Object())
            For Each o In columns
                Dim c = TryCast(o, UltraGridColumn)
                If c IsNot Nothing AndAlso Not _items.Contains(c) Then AddColumn(c)
            Next
        End Sub

        Public Sub Remove(key As String)
            Remove(Find(key))
        End Sub
        Public Sub Remove(column As UltraGridColumn)
            If column Is Nothing Then Return
            _items.Remove(column)
            Order.Remove(column)
            Dim g = _band.OwnerGrid
            If g IsNot Nothing Then g.ColumnsChanged()
        End Sub
        Public Sub ClearUnbound()
            For Each c In _items.Where(Function(x) Not x.IsBound).ToList()
                Remove(c)
            Next
        End Sub

        Friend Sub AddColumn(c As UltraGridColumn)
            c.BandObject = _band
            _items.Add(c)
            Dim pos = c.PendingVisiblePosition
            If pos >= 0 AndAlso pos < Order.Count Then Order.Insert(pos, c) Else Order.Add(c)
            c.PendingVisiblePosition = -1
        End Sub

        Friend Sub ClearAll()
            _items.Clear()
            Order.Clear()
        End Sub

        Friend Sub MoveTo(c As UltraGridColumn, position As Integer)
            Order.Remove(c)
            position = Math.Max(0, Math.Min(position, Order.Count))
            Order.Insert(position, c)
        End Sub

        Public Function All() As Object()
            Return _items.Cast(Of Object)().ToArray()
        End Function

        Public Function GetEnumerator() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return _items.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ' =====================================================================================
    Public Class HeaderBase
        Inherits GridLayoutItem
        Friend ColumnObject As UltraGridColumn
        Private _caption As String

        Friend Overrides ReadOnly Property OwnerGrid As UltraGrid
            Get
                Return If(ColumnObject Is Nothing, Nothing, ColumnObject.OwnerGrid)
            End Get
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Notify()
            End Set
        End Property
        Public Property Appearance As AppearanceBase
            Get
                Return GetApp("Appearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("Appearance", value)
            End Set
        End Property
        Public Property Enabled As Boolean = True
        Public Property Fixed As Boolean
        Public Property FixedHeaderIndicator As Integer
        Public Property ToolTipText As String
        Public Property TextOrientation As Object
        Public Property Tag As Object
        Public Property Selected As Boolean

        Public Property VisiblePosition As Integer
            Get
                If ColumnObject Is Nothing Then Return 0
                If ColumnObject.BandObject Is Nothing Then Return Math.Max(0, ColumnObject.PendingVisiblePosition)
                Return ColumnObject.BandObject.Columns.Order.IndexOf(ColumnObject)
            End Get
            Set(value As Integer)
                If ColumnObject Is Nothing Then Return
                If ColumnObject.BandObject Is Nothing Then
                    ColumnObject.PendingVisiblePosition = value
                Else
                    ColumnObject.BandObject.Columns.MoveTo(ColumnObject, value)
                    Notify()
                End If
            End Set
        End Property

        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return ColumnObject
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return If(ColumnObject Is Nothing, Nothing, ColumnObject.BandObject)
            End Get
        End Property
    End Class

    Public Class ColumnHeader
        Inherits HeaderBase
    End Class

    Public Class RowLayoutColumnInfo
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property SpanX As Integer = 2
        Public Property SpanY As Integer = 2
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
        Public Property MinimumCellSize As Size
        Public Property MinimumLabelSize As Size
        Public Property LabelPosition As LabelPosition
        Public Property LabelSpan As Integer
        Public Property AllowCellSizing As Integer
        Public Property AllowLabelSizing As Integer
        Public Property WeightX As Single
        Public Property WeightY As Single
        Public Property ParentGroup As Object
    End Class

    ' =====================================================================================
    Public Class UltraGridColumn
        Inherits GridLayoutItem

        Friend BandObject As UltraGridBand
        Friend PendingVisiblePosition As Integer = -1
        ''' <summary>The data property this column shows; Nothing for an unbound column.</summary>
        Friend Prop As PropertyDescriptor
        Private ReadOnly _header As New ColumnHeader()
        Private _hidden As Boolean
        Private _width As Integer = 100
        Private _format As String
        Private _activation As Activation
        Private _style As ColumnStyle
        Private _multiLine As DefaultableBoolean
        Private _dataType As Type

        Public Sub New(key As String)
            Me.New(key, -1, Nothing, 0, SortIndicator.None, False)
        End Sub
        Public Sub New(key As String, bandIndex As Integer)
            Me.New(key, bandIndex, Nothing, 0, SortIndicator.None, False)
        End Sub
        Public Sub New(key As String, bandIndex As Integer, valueList As Object, sortIndex As Integer, sortIndicator As SortIndicator, hidden As Boolean)
            Me.Key = key
            _header.ColumnObject = Me
            _header.Caption = key
            Me.ValueList = valueList
            Me.SortIndicator = sortIndicator
            _hidden = hidden
        End Sub

        Friend Overrides ReadOnly Property OwnerGrid As UltraGrid
            Get
                Return If(BandObject Is Nothing, Nothing, BandObject.OwnerGrid)
            End Get
        End Property

        Public Property Key As String
        Public Property Tag As Object
        Public ReadOnly Property Header As ColumnHeader
            Get
                Return _header
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return BandObject
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                If BandObject Is Nothing Then Return -1
                Return BandObject.Columns.IndexOf(Me)
            End Get
        End Property
        Public ReadOnly Property IsBound As Boolean
            Get
                Return Prop IsNot Nothing
            End Get
        End Property
        Public ReadOnly Property PropertyDescriptor As PropertyDescriptor
            Get
                Return Prop
            End Get
        End Property
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo()

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value : Notify()
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Notify()
            End Set
        End Property
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value : Notify()
            End Set
        End Property
        Public Property FormatInfo As IFormatProvider
        Public Property CellActivation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value : Notify()
            End Set
        End Property
        Public Property Style As ColumnStyle
            Get
                Return _style
            End Get
            Set(value As ColumnStyle)
                _style = value
                Dim g = OwnerGrid
                If g IsNot Nothing Then g.ColumnsChanged()
            End Set
        End Property
        Public Property CellMultiLine As DefaultableBoolean
            Get
                Return _multiLine
            End Get
            Set(value As DefaultableBoolean)
                _multiLine = value : Notify()
            End Set
        End Property
        Public Property DataType As Type
            Get
                If _dataType IsNot Nothing Then Return _dataType
                If Prop IsNot Nothing Then Return Prop.PropertyType
                Return GetType(Object)
            End Get
            Set(value As Type)
                _dataType = value
            End Set
        End Property

        Public Property ButtonDisplayStyle As ButtonDisplayStyle
        Public Property CellClickAction As CellClickAction
        Public Property AllowGroupBy As DefaultableBoolean
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowRowSummaries As Integer
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property CellDisplayStyle As CellDisplayStyle
        Public Property DefaultCellValue As Object
        Public Property Editor As Object
        Public Property EditorComponent As Object
        Public Property EditorControl As Object
        Public Property ExcludeFromColumnChooser As Integer
        Public Property FilterOperatorDefaultValue As Integer
        Public Property InvalidValueBehavior As Integer
        Public Property LockedWidth As Boolean
        Public Property MaskInput As String
        Public Property MaskDisplayMode As Integer
        Public Property MaxLength As Integer
        Public Property MaxValue As Object
        Public Property MinValue As Object
        Public Property MaxWidth As Integer
        Public Property MinWidth As Integer
        Public Property NullText As String
        Public Property PromptChar As Char = "_"c
        Public Property SortIndicator As SortIndicator
        Public Property TabStop As Boolean = True
        Public Property ValueList As Object
        Public Property VertScrollBar As Boolean
        Public Property [Case] As Integer
        Public Property CellDisplayStyleResolved As CellDisplayStyle

        Public Property CellAppearance As AppearanceBase
            Get
                Return GetApp("CellAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("CellAppearance", value)
            End Set
        End Property
        Public Property CellButtonAppearance As AppearanceBase
            Get
                Return GetApp("CellButtonAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("CellButtonAppearance", value)
            End Set
        End Property

        ''' <summary>
        ''' This stub ignores autoSizeType and hands the column to the grid's AutoResizeColumn as it
        ''' is.
        ''' </summary>
        Public Sub PerformAutoResize(Optional autoSizeType As Object = Nothing)
            Dim g = OwnerGrid
            If g IsNot Nothing Then g.AutoResizeColumn(Me)
        End Sub

        Public Overrides Function ToString() As String
            Return Key
        End Function
    End Class

End Namespace
