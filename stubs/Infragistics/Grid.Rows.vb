' ===== Stand-in for Infragistics (UltraGrid rows and cells): a plain stand-in written from the suite's callers =====
' A row stands for one item of the grid's list (a DataRowView, an object of a list); its cells read and
' write that item's properties, so the grid's values are always the data's values.
Imports System.Drawing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGridCell
        Inherits GridLayoutItem

        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _column As UltraGridColumn
        Private _activation As Activation
        Private _activationSet As Boolean

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            _row = row
            _column = column
        End Sub

        Friend Overrides ReadOnly Property OwnerGrid As UltraGrid
            Get
                Return _row.Grid
            End Get
        End Property

        Public ReadOnly Property Row As UltraGridRow
            Get
                Return _row
            End Get
        End Property
        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return _column
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return _row.Band
            End Get
        End Property

        ''' <summary>The value of the row's item under this column (DBNull for a null database value).</summary>
        Public Property Value As Object
            Get
                Return _row.GetCellValue(_column)
            End Get
            Set(v As Object)
                _row.SetCellValue(_column, v, True)
            End Set
        End Property

        ''' <summary>
        ''' OriginalValue gives the cell's current value in this stub. In Infragistics, it gives the
        ''' value the cell had before the pending edit began.
        ''' </summary>
        Public ReadOnly Property OriginalValue As Object
            Get
                Return _row.GetCellValue(_column)
            End Get
        End Property

        ''' <summary>The value as shown: formatted with the column's Format.</summary>
        Public Property Text As String
            Get
                Return UltraGrid.FormatValue(Value, _column)
            End Get
            Set(v As String)
                Value = v
            End Set
        End Property

        ''' <summary>
        ''' The maskMode argument is ignored in this stub, which always returns the formatted Text.
        ''' In Infragistics, the mask mode decides whether literals and prompt characters are
        ''' included in the text.
        ''' </summary>
        Public Function GetText(Optional maskMode As Object = Nothing) As String
            Return Text
        End Function

        ''' <summary>
        ''' The storeInUndoStatck argument is ignored in this stub. In Infragistics, passing True
        ''' puts the change on the grid's undo stack.
        ''' </summary>
        Public Sub SetValue(v As Object, storeInUndoStatck As Boolean)
            Value = v
        End Sub

        Public Property Activation As Activation
            Get
                If _activationSet Then Return _activation
                Return _column.CellActivation
            End Get
            Set(v As Activation)
                _activation = v : _activationSet = True : Notify()
                Dim g = OwnerGrid
                If g IsNot Nothing Then g.CellActivationChanged(Me)
            End Set
        End Property

        Public Property Appearance As AppearanceBase
            Get
                Return GetApp("Appearance")
            End Get
            Set(v As AppearanceBase)
                SetApp("Appearance", v)
            End Set
        End Property
        Public Property ButtonAppearance As AppearanceBase
            Get
                Return GetApp("ButtonAppearance")
            End Get
            Set(v As AppearanceBase)
                SetApp("ButtonAppearance", v)
            End Set
        End Property
        Public Property SelectedAppearance As AppearanceBase
            Get
                Return GetApp("SelectedAppearance")
            End Get
            Set(v As AppearanceBase)
                SetApp("SelectedAppearance", v)
            End Set
        End Property
        Public Property ActiveAppearance As AppearanceBase
            Get
                Return GetApp("ActiveAppearance")
            End Get
            Set(v As AppearanceBase)
                SetApp("ActiveAppearance", v)
            End Set
        End Property

        Public Property Tag As Object
        Public Property Hidden As Boolean
        Public Property ValueList As Object
        Public Property Style As ColumnStyle
        Public Property ToolTipText As String
        Public Property EditorComponent As Object

        ''' <summary>
        ''' DataChanged is always False in this stub. In Infragistics, it is True while the cell
        ''' holds a change that has not yet been committed to the data source.
        ''' </summary>
        Public ReadOnly Property DataChanged As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Dim g = OwnerGrid
                Return g IsNot Nothing AndAlso g.IsCellInEditMode(Me)
            End Get
        End Property

        Public ReadOnly Property IsActiveCell As Boolean
            Get
                Dim g = OwnerGrid
                Return g IsNot Nothing AndAlso g.ActiveCell Is Me
            End Get
        End Property

        Public Property Activated As Boolean
            Get
                Return IsActiveCell
            End Get
            Set(v As Boolean)
                Dim g = OwnerGrid
                If g IsNot Nothing AndAlso v Then g.ActiveCell = Me
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Dim g = OwnerGrid
                Return g IsNot Nothing AndAlso g.Selected.Cells.Contains(Me)
            End Get
            Set(v As Boolean)
                Dim g = OwnerGrid
                If g Is Nothing Then Return
                If v AndAlso Not g.Selected.Cells.Contains(Me) Then g.Selected.Cells.Add(Me)
                If Not v Then g.Selected.Cells.Remove(Me)
            End Set
        End Property

        ''' <summary>The cell's editor: the edit text box while the cell is edited, else the cell's value.</summary>
        Public ReadOnly Property EditorResolved As EmbeddableEditorBase
            Get
                Dim g = OwnerGrid
                Dim getBox As Func(Of TextBoxBase) = Function() If(g Is Nothing, Nothing, g.EditingBox(Me))
                If Not String.IsNullOrEmpty(_column.MaskInput) Then Return New EditorWithMask(getBox, Function() Value, Sub(v) Value = v)
                Return New EditorWithText(getBox, Function() Value, Sub(v) Value = v)
            End Get
        End Property
        Public ReadOnly Property Editor As EmbeddableEditorBase
            Get
                Return EditorResolved
            End Get
        End Property

        ''' <summary>True when the cell may be edited (its activation, the band's AllowUpdate, the click action).</summary>
        Public ReadOnly Property CanEnterEditMode As Boolean
            Get
                Dim g = OwnerGrid
                Return Activation = Activation.AllowEdit AndAlso (g Is Nothing OrElse g.ColumnEditable(_column))
            End Get
        End Property

        Public Sub Activate()
            Dim g = OwnerGrid
            If g IsNot Nothing Then g.ActiveCell = Me
        End Sub

        ''' <summary>
        ''' This has an empty body in this stub. In Infragistics, CancelUpdate restores the value
        ''' the cell had before the edit.
        ''' </summary>
        Public Sub CancelUpdate()
        End Sub

        Public Sub Refresh()
            Notify()
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ' =====================================================================================
    Public Class CellsCollection
        Implements IEnumerable(Of UltraGridCell), IEnumerable

        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _cells As New Dictionary(Of UltraGridColumn, UltraGridCell)

        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return Item(_row.Band.Columns(key))
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Item(_row.Band.Columns(index))
            End Get
        End Property
        Default Public ReadOnly Property Item(column As UltraGridColumn) As UltraGridCell
            Get
                Dim c As UltraGridCell = Nothing
                If Not _cells.TryGetValue(column, c) Then
                    c = New UltraGridCell(_row, column)
                    _cells(column) = c
                End If
                Return c
            End Get
        End Property

        Friend Function Peek(column As UltraGridColumn) As UltraGridCell
            Dim c As UltraGridCell = Nothing
            _cells.TryGetValue(column, c)
            Return c
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _row.Band.Columns.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return _row.Band.Columns.Exists(key)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of UltraGridCell) Implements IEnumerable(Of UltraGridCell).GetEnumerator
            Return _row.Band.Columns.Select(Function(c) Item(c)).ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ' =====================================================================================
    Public Class UltraGridRow
        Inherits GridLayoutItem

        Friend Grid As UltraGrid
        Private ReadOnly _band As UltraGridBand
        Private ReadOnly _parent As UltraGridRow
        Private ReadOnly _cells As CellsCollection
        Private ReadOnly _unbound As New Dictionary(Of UltraGridColumn, Object)
        Private _childBands As ChildBandsCollection
        Private _hidden As Boolean
        Private _expanded As Boolean
        Friend ListObject_ As Object
        Friend ParentCollection_ As RowsCollection
        Friend IsAddRow_ As Boolean
        Friend IsTemplate_ As Boolean
        Friend Deleted As Boolean

        Friend Sub New(grid As UltraGrid, band As UltraGridBand, parent As UltraGridRow, listObject As Object)
            Me.Grid = grid
            _band = band
            _parent = parent
            ListObject_ = listObject
            _cells = New CellsCollection(Me)
        End Sub

        Friend Overrides ReadOnly Property OwnerGrid As UltraGrid
            Get
                Return Grid
            End Get
        End Property

        Public ReadOnly Property Band As UltraGridBand
            Get
                Return _band
            End Get
        End Property
        Public ReadOnly Property Cells As CellsCollection
            Get
                Return _cells
            End Get
        End Property
        Public ReadOnly Property ListObject As Object
            Get
                Return ListObject_
            End Get
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return _parent
            End Get
        End Property
        Public ReadOnly Property ParentCollection As RowsCollection
            Get
                Return ParentCollection_
            End Get
        End Property
        ''' <summary>The place of the row among its siblings, as shown.</summary>
        Public ReadOnly Property Index As Integer
            Get
                If ParentCollection_ Is Nothing Then Return -1
                Return ParentCollection_.IndexOf(Me)
            End Get
        End Property
        ''' <summary>The place of the row's item in its list.</summary>
        Public ReadOnly Property ListIndex As Integer
            Get
                Dim list = If(ParentCollection_ Is Nothing, Nothing, ParentCollection_.List)
                If list Is Nothing OrElse ListObject_ Is Nothing Then Return -1
                Return list.IndexOf(ListObject_)
            End Get
        End Property
        Public ReadOnly Property VisibleIndex As Integer
            Get
                If ParentCollection_ Is Nothing Then Return -1
                Return ParentCollection_.Where(Function(r) Not r.Hidden).ToList().IndexOf(Me)
            End Get
        End Property

        ''' <summary>
        ''' IsDataRow is always True, because this stub never makes group-by rows. In Infragistics,
        ''' it is False for a group-by row.
        ''' </summary>
        Public ReadOnly Property IsDataRow As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' IsGroupByRow is always False, because no row of this stub is a group-by row. In
        ''' Infragistics, it is True for the group-by rows that grouping creates.
        ''' </summary>
        Public ReadOnly Property IsGroupByRow As Boolean
            Get
                Return False
            End Get
        End Property
        Public ReadOnly Property IsAddRow As Boolean
            Get
                Return IsAddRow_
            End Get
        End Property
        Public ReadOnly Property IsTemplateAddRow As Boolean
            Get
                Return IsTemplate_
            End Get
        End Property
        ''' <summary>
        ''' IsFilteredOut is always False in this stub, because rows are never filtered. In
        ''' Infragistics, it is True for a row that the band's column filters exclude.
        ''' </summary>
        Public ReadOnly Property IsFilteredOut As Boolean
            Get
                Return False
            End Get
        End Property
        Public ReadOnly Property IsActiveRow As Boolean
            Get
                Return Grid IsNot Nothing AndAlso Grid.ActiveRow Is Me
            End Get
        End Property
        ''' <summary>
        ''' DataChanged is always False in this stub. In Infragistics, it tells whether the row has
        ''' changes that have not yet been committed.
        ''' </summary>
        Public ReadOnly Property DataChanged As Boolean
            Get
                Return False
            End Get
        End Property

        Public Property Tag As Object
        Public Property Description As String
        Public Property Height As Integer
        Public Property ToolTipText As String

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value
                If Grid IsNot Nothing Then Grid.RowHiddenChanged(Me)
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Grid IsNot Nothing AndAlso Grid.Selected.Rows.Contains(Me)
            End Get
            Set(value As Boolean)
                If Grid Is Nothing Then Return
                If value Then
                    If Not Grid.Selected.Rows.Contains(Me) Then Grid.Selected.Rows.Add(Me)
                Else
                    Grid.Selected.Rows.Remove(Me)
                End If
            End Set
        End Property

        Public Property Activated As Boolean
            Get
                Return IsActiveRow
            End Get
            Set(value As Boolean)
                If Grid IsNot Nothing AndAlso value Then Grid.ActiveRow = Me
            End Set
        End Property

        Public Function Activate() As Boolean
            If Grid Is Nothing Then Return False
            Grid.ActiveRow = Me
            Return Grid.ActiveRow Is Me
        End Function

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
            End Set
        End Property
        Public ReadOnly Property IsExpanded As Boolean
            Get
                Return _expanded
            End Get
        End Property
        ''' <summary>
        ''' In this stub, ExpandAll and CollapseAll set only this row's own flag. In Infragistics,
        ''' they also expand or collapse every descendant row.
        ''' </summary>
        Public Sub ExpandAll()
            _expanded = True
        End Sub
        Public Sub CollapseAll()
            _expanded = False
        End Sub

        Public Property Appearance As AppearanceBase
            Get
                Return GetApp("Appearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("Appearance", value)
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
        Public Property RowSelectorAppearance As AppearanceBase
            Get
                Return GetApp("RowSelectorAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("RowSelectorAppearance", value)
            End Set
        End Property
        Public Property PreviewAppearance As AppearanceBase
            Get
                Return GetApp("PreviewAppearance")
            End Get
            Set(value As AppearanceBase)
                SetApp("PreviewAppearance", value)
            End Set
        End Property

        ' ----- children -----
        Public ReadOnly Property ChildBands As ChildBandsCollection
            Get
                If _childBands Is Nothing Then _childBands = New ChildBandsCollection(Me)
                Return _childBands
            End Get
        End Property

        Public Function HasChild(Optional band As UltraGridBand = Nothing) As Boolean
            For Each cb In ChildBands
                If band IsNot Nothing AndAlso cb.Band IsNot band Then Continue For
                If cb.Rows.Count > 0 Then Return True
            Next
            Return False
        End Function
        ''' <summary>
        ''' The includeHidden argument is ignored in this stub, so hidden child rows are always
        ''' counted.
        ''' </summary>
        Public Function HasChild(includeHidden As Boolean) As Boolean
            Return HasChild(CType(Nothing, UltraGridBand))
        End Function

        Public Function GetChild(child As ChildRow, Optional band As UltraGridBand = Nothing) As UltraGridRow
            For Each cb In ChildBands
                If band IsNot Nothing AndAlso cb.Band IsNot band Then Continue For
                If cb.Rows.Count > 0 Then Return If(child = ChildRow.First, cb.Rows(0), cb.Rows(cb.Rows.Count - 1))
            Next
            Return Nothing
        End Function

        Public Function HasParent(Optional band As UltraGridBand = Nothing) As Boolean
            If _parent Is Nothing Then Return False
            If band Is Nothing Then Return True
            Dim p = _parent
            While p IsNot Nothing
                If p.Band Is band Then Return True
                p = p.ParentRow
            End While
            Return False
        End Function

        ' ----- siblings -----
        Public Function HasNextSibling(Optional spanBands As Boolean = False, Optional includeHidden As Boolean = False) As Boolean
            Return GetSibling(SiblingRow.Next, spanBands, includeHidden) IsNot Nothing
        End Function
        Public Function HasPrevSibling(Optional spanBands As Boolean = False, Optional includeHidden As Boolean = False) As Boolean
            Return GetSibling(SiblingRow.Previous, spanBands, includeHidden) IsNot Nothing
        End Function
        ''' <summary>
        ''' The spanBands argument is ignored in this stub, which looks only within the row's own
        ''' ParentCollection. In Infragistics, it lets the search reach rows of other bands.
        ''' </summary>
        Public Function GetSibling(which As SiblingRow, Optional spanBands As Boolean = False, Optional includeHidden As Boolean = False) As UltraGridRow
            If ParentCollection_ Is Nothing Then Return Nothing
            Dim rows = ParentCollection_.Where(Function(r) includeHidden OrElse Not r.Hidden OrElse r Is Me).ToList()
            Dim i = rows.IndexOf(Me)
            Select Case which
                Case SiblingRow.First : Return If(rows.Count > 0 AndAlso rows(0) IsNot Me, rows(0), Nothing)
                Case SiblingRow.Last : Return If(rows.Count > 0 AndAlso rows(rows.Count - 1) IsNot Me, rows(rows.Count - 1), Nothing)
                Case SiblingRow.Next : Return If(i >= 0 AndAlso i + 1 < rows.Count, rows(i + 1), Nothing)
                Case SiblingRow.Previous : Return If(i > 0, rows(i - 1), Nothing)
            End Select
            Return Nothing
        End Function

        ' ----- data -----
        Friend Function GetCellValue(column As UltraGridColumn) As Object
            If column.Prop IsNot Nothing AndAlso ListObject_ IsNot Nothing Then
                Try
                    Dim v = column.Prop.GetValue(ListObject_)
                    Return If(v Is Nothing AndAlso TypeOf ListObject_ Is DataRowView, DBNull.Value, v)
                Catch ex As Exception When TypeOf ex Is DeletedRowInaccessibleException OrElse TypeOf ex Is RowNotInTableException
                    Return DBNull.Value
                End Try
            End If
            Dim o As Object = Nothing
            If _unbound.TryGetValue(column, o) Then Return o
            ' The template add-row's bound cells are empty (DBNull) until typed into.
            If IsTemplate_ AndAlso column.Prop IsNot Nothing AndAlso column.DefaultCellValue Is Nothing Then Return DBNull.Value
            Return column.DefaultCellValue
        End Function

        ''' <summary>The template add-row's typed values, handed to the real row it becomes; the template is empty again.</summary>
        Friend Function TakeUnbound() As List(Of KeyValuePair(Of UltraGridColumn, Object))
            Dim l = _unbound.ToList()
            _unbound.Clear()
            Return l
        End Function

        Friend Sub SetCellValue(column As UltraGridColumn, value As Object, raiseEvents As Boolean)
            If Grid IsNot Nothing AndAlso raiseEvents AndAlso Not Grid.OnBeforeCellUpdate(_cells(column), value) Then Return
            If column.Prop IsNot Nothing AndAlso ListObject_ IsNot Nothing Then
                Dim v = ConvertForColumn(column, value)
                column.Prop.SetValue(ListObject_, v)
                Dim eo = TryCast(ListObject_, IEditableObject)
                If eo IsNot Nothing Then eo.EndEdit()
            Else
                _unbound(column) = value
            End If
            If Grid IsNot Nothing Then Grid.CellValueSet(_cells(column), raiseEvents)
        End Sub

        Private Function ConvertForColumn(column As UltraGridColumn, value As Object) As Object
            Dim isData = TypeOf ListObject_ Is DataRowView
            Dim t = column.Prop.PropertyType
            Dim u = If(System.Nullable.GetUnderlyingType(t), t)
            If value Is Nothing OrElse value Is DBNull.Value OrElse
               (TypeOf value Is String AndAlso CStr(value) = "" AndAlso u IsNot GetType(String) AndAlso u IsNot GetType(Object)) Then
                If isData Then Return DBNull.Value
                Return If(t.IsValueType AndAlso System.Nullable.GetUnderlyingType(t) Is Nothing, Activator.CreateInstance(t), Nothing)
            End If
            If u Is GetType(Object) OrElse u.IsInstanceOfType(value) Then Return value
            Try
                Return System.Convert.ChangeType(value, u, System.Globalization.CultureInfo.CurrentCulture)
            Catch
                Return value
            End Try
        End Function

        ''' <summary>Removes the row's item from its list (after the grid's BeforeRowsDeleted).</summary>
        Public Function Delete(Optional displayPrompt As Boolean = True) As Boolean
            If Grid Is Nothing Then Return False
            Return Grid.DeleteRows(New UltraGridRow() {Me}, displayPrompt)
        End Function

        ''' <summary>
        ''' In this stub, Update only calls EndEdit on the item and always returns True. In
        ''' Infragistics, it commits the row to its data source and returns False when that fails.
        ''' </summary>
        Public Function Update() As Boolean
            Dim eo = TryCast(ListObject_, IEditableObject)
            If eo IsNot Nothing Then eo.EndEdit()
            Return True
        End Function

        Public Sub CancelUpdate()
            Dim eo = TryCast(ListObject_, IEditableObject)
            If eo IsNot Nothing Then eo.CancelEdit()
        End Sub

        ''' <summary>
        ''' The refreshChildren argument is ignored in this stub, so child rows are never refreshed
        ''' along with this row.
        ''' </summary>
        Public Sub Refresh(Optional action As RefreshRow = RefreshRow.RefreshDisplay, Optional refreshChildren As Boolean = False)
            If Grid Is Nothing Then Return
            If action = RefreshRow.FireInitializeRow OrElse action = RefreshRow.ReloadData Then Grid.FireInitializeRow(Me, True)
            Grid.RefreshRowView(Me)
        End Sub

        Public Sub PerformAutoSize()
            If Grid IsNot Nothing Then Grid.AutoSizeRow(Me)
        End Sub

        Public Sub Fixed()
        End Sub
    End Class

    ' =====================================================================================
    Public Class UltraGridChildBand
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _band As UltraGridBand
        Private _rows As RowsCollection
        Friend Sub New(row As UltraGridRow, band As UltraGridBand)
            _row = row
            _band = band
        End Sub
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return _band
            End Get
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return _row
            End Get
        End Property
        Public ReadOnly Property Key As String
            Get
                Return _band.Key
            End Get
        End Property
        Public ReadOnly Property Rows As RowsCollection
            Get
                If _rows Is Nothing Then
                    Dim list As IList = Nothing
                    If _band.ChildProperty IsNot Nothing AndAlso _row.ListObject IsNot Nothing Then
                        list = TryCast(_band.ChildProperty.GetValue(_row.ListObject), IList)
                    End If
                    _rows = New RowsCollection(_row.Grid, _band, _row, list)
                End If
                Return _rows
            End Get
        End Property
    End Class

    Public Class ChildBandsCollection
        Implements IEnumerable(Of UltraGridChildBand), IEnumerable
        Private ReadOnly _items As New List(Of UltraGridChildBand)
        Friend Sub New(row As UltraGridRow)
            If row.Grid Is Nothing Then Return
            For Each b In row.Grid.DisplayLayout.Bands
                If b.ParentBand Is row.Band Then _items.Add(New UltraGridChildBand(row, b))
            Next
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridChildBand
            Get
                Return _items(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridChildBand
            Get
                Return _items.First(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Default Public ReadOnly Property Item(band As UltraGridBand) As UltraGridChildBand
            Get
                Return _items.First(Function(c) c.Band Is band)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of UltraGridChildBand) Implements IEnumerable(Of UltraGridChildBand).GetEnumerator
            Return _items.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    ' =====================================================================================
    Public Class RowEnumerator
        Implements IEnumerator(Of UltraGridRow), IEnumerator
        Private ReadOnly _rows As List(Of UltraGridRow)
        Private _i As Integer = -1
        Friend Sub New(rows As IEnumerable(Of UltraGridRow))
            _rows = rows.ToList()
        End Sub
        Public ReadOnly Property Current As UltraGridRow Implements IEnumerator(Of UltraGridRow).Current
            Get
                Return _rows(_i)
            End Get
        End Property
        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return _rows(_i)
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _i += 1
            Return _i < _rows.Count
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            _i = -1
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow), IEnumerable

        Private ReadOnly _grid As UltraGrid
        Private ReadOnly _band As UltraGridBand
        Private ReadOnly _parent As UltraGridRow
        Private ReadOnly _items As New List(Of UltraGridRow)
        Friend List As IList

        Friend Sub New(grid As UltraGrid, band As UltraGridBand, parent As UltraGridRow, list As IList)
            _grid = grid
            _band = band
            _parent = parent
            Me.List = list
            Reload()
        End Sub

        ''' <summary>Makes the rows again from the list, keeping the row objects of items still there.</summary>
        Friend Function Reload() As List(Of UltraGridRow)
            Dim old = _items.ToDictionary(Function(r) r.ListObject_, Function(r) r, New RefEq())
            _items.Clear()
            Dim created As New List(Of UltraGridRow)
            If List IsNot Nothing AndAlso _band IsNot Nothing Then
                For i = 0 To List.Count - 1
                    Dim item = List(i)
                    Dim r As UltraGridRow = Nothing
                    If item Is Nothing OrElse Not old.TryGetValue(item, r) Then
                        r = New UltraGridRow(_grid, _band, _parent, item)
                        created.Add(r)
                    Else
                        old.Remove(item)
                    End If
                    r.ParentCollection_ = Me
                    _items.Add(r)
                Next
            End If
            For Each r In old.Values
                r.Deleted = True
            Next
            If _band IsNot Nothing AndAlso _band.SortedColumns.Count > 0 Then Sort()
            Return created
        End Function

        Friend Sub Sort()
            Dim cols = _band.SortedColumns.ToList()
            Dim sorted = _items.ToList()
            sorted.Sort(Function(a, b)
                            For Each c In cols
                                Dim r = CompareValues(a.GetCellValue(c), b.GetCellValue(c))
                                If c.SortIndicator = SortIndicator.Descending Then r = -r
                                If r <> 0 Then Return r
                            Next
                            Return _items.IndexOf(a).CompareTo(_items.IndexOf(b))
                        End Function)
            _items.Clear()
            _items.AddRange(sorted)
        End Sub

        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim an = a Is Nothing OrElse a Is DBNull.Value, bn = b Is Nothing OrElse b Is DBNull.Value
            If an AndAlso bn Then Return 0
            If an Then Return -1
            If bn Then Return 1
            If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
        End Function

        Private Class RefEq
            Implements IEqualityComparer(Of Object)
            Public Overloads Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
                Return x Is y
            End Function
            Public Overloads Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
                Return System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj)
            End Function
        End Class

        Friend ReadOnly Property Items As List(Of UltraGridRow)
            Get
                Return _items
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return _items(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return _band
            End Get
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return _parent
            End Get
        End Property
        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return _items.Where(Function(r) Not r.Hidden).Count()
            End Get
        End Property
        ''' <summary>
        ''' No row is ever filtered out in this stub. The filtered-in counts and arrays therefore
        ''' cover every row, and the filtered-out array is always empty. In Infragistics, these
        ''' follow the band's column filters.
        ''' </summary>
        Public ReadOnly Property FilteredInRowCount As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public ReadOnly Property FilteredInNonGroupByRowCount As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public ReadOnly Property IsGroupByRows As Boolean
            Get
                Return False
            End Get
        End Property
        Private _templateAddRow As UltraGridRow
        ''' <summary>The empty new-item row of the band (AllowAddNew): it holds typed values until an edit of it is
        ''' committed, when the grid adds a real row to the data source in its place (UltraGrid.EndAddRowEdit).</summary>
        Public ReadOnly Property TemplateAddRow As UltraGridRow
            Get
                If _templateAddRow Is Nothing Then _templateAddRow = New UltraGridRow(_grid, _band, _parent, Nothing) With {.IsAddRow_ = True, .IsTemplate_ = True}
                Return _templateAddRow
            End Get
        End Property
        ''' <summary>Marks the add-row as changed by the user, so UpdateData commits it.</summary>
        Public Property AddRowModifiedByUser As Boolean

        Public Function IndexOf(row As UltraGridRow) As Integer
            Return _items.IndexOf(row)
        End Function
        Public Function Contains(row As UltraGridRow) As Boolean
            Return _items.Contains(row)
        End Function
        Public Function GetRowWithListIndex(listIndex As Integer) As UltraGridRow
            If List Is Nothing OrElse listIndex < 0 OrElse listIndex >= List.Count Then Return Nothing
            Dim item = List(listIndex)
            Return _items.FirstOrDefault(Function(r) r.ListObject_ Is item)
        End Function
        Public Function GetRowAtVisibleIndex(visibleIndex As Integer) As UltraGridRow
            Dim vis = _items.Where(Function(r) Not r.Hidden).ToList()
            Return If(visibleIndex >= 0 AndAlso visibleIndex < vis.Count, vis(visibleIndex), Nothing)
        End Function
        Public Function GetAllNonGroupByRows() As UltraGridRow()
            Return _items.ToArray()
        End Function
        Public Function GetFilteredInNonGroupByRows() As UltraGridRow()
            Return _items.ToArray()
        End Function
        Public Function GetFilteredOutNonGroupByRows() As UltraGridRow()
            Return New UltraGridRow() {}
        End Function
        Public Function All() As Object()
            Return _items.Cast(Of Object)().ToArray()
        End Function

        ''' <summary>
        ''' In this stub, GetRowEnumerator ignores rowTypes and both band limits, and gives only
        ''' this collection's own rows. In Infragistics, it walks the rows of the chosen types
        ''' across descendant bands as well.
        ''' </summary>
        Public Function GetRowEnumerator(rowTypes As GridRowType, Optional lowestLevelBand As UltraGridBand = Nothing, Optional highestLevelBand As UltraGridBand = Nothing) As IEnumerable
            Return _items.ToList()
        End Function

        ''' <summary>
        ''' The recursive argument is ignored in this stub. ExpandAll and CollapseAll here set only
        ''' the flags of this collection's own rows, never those of their child rows.
        ''' </summary>
        Public Sub ExpandAll(Optional recursive As Boolean = True)
            For Each r In _items
                r.Expanded = True
            Next
        End Sub
        Public Sub CollapseAll(Optional recursive As Boolean = True)
            For Each r In _items
                r.Expanded = False
            Next
        End Sub

        Public Sub Refresh(action As RefreshRow, Optional refreshChildren As Boolean = False)
            If _grid Is Nothing Then Return
            If action = RefreshRow.ReloadData Then
                _grid.DataRefresh()
                Return
            End If
            For Each r In _items.ToList()
                r.Refresh(action)
            Next
        End Sub

        Public Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(_items)
        End Function
        Private Function GetEnumerator1() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return New RowEnumerator(_items)
        End Function
        Private Function GetEnumerator2() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New RowEnumerator(_items)
        End Function
    End Class

    ' =====================================================================================
    Public Class SelectedRowsCollection
        Implements IEnumerable(Of UltraGridRow), IEnumerable
        Private ReadOnly _grid As UltraGrid
        Private ReadOnly _items As New List(Of UltraGridRow)
        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return _items(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public Function Contains(row As UltraGridRow) As Boolean
            Return _items.Contains(row)
        End Function
        Public Function IndexOf(row As UltraGridRow) As Integer
            Return _items.IndexOf(row)
        End Function
        Public Sub Add(row As UltraGridRow)
            If row Is Nothing OrElse _items.Contains(row) Then Return
            If _grid IsNot Nothing AndAlso _grid.RowSelectType() <> SelectType.Extended AndAlso _grid.RowSelectType() <> SelectType.ExtendedAutoDrag Then _items.Clear()
            _items.Add(row)
            If _grid IsNot Nothing Then _grid.SelectionChangedByCode()
        End Sub
        Public Sub AddRange(rows As UltraGridRow())
            For Each r In rows
                If Not _items.Contains(r) Then _items.Add(r)
            Next
            If _grid IsNot Nothing Then _grid.SelectionChangedByCode()
        End Sub
        Public Sub Remove(row As UltraGridRow)
            If _items.Remove(row) AndAlso _grid IsNot Nothing Then _grid.SelectionChangedByCode()
        End Sub
        Public Sub Clear()
            If _items.Count = 0 Then Return
            _items.Clear()
            If _grid IsNot Nothing Then _grid.SelectionChangedByCode()
        End Sub
        Friend Sub SetFromView(rows As IEnumerable(Of UltraGridRow))
            _items.Clear()
            _items.AddRange(rows)
        End Sub
        Friend Sub Prune()
            _items.RemoveAll(Function(r) r.Deleted)
        End Sub
        Public Function All() As Object()
            Return _items.Cast(Of Object)().ToArray()
        End Function
        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return _items.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class SelectedCellsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridCell)
    End Class

    Public Class SelectedColsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ColumnHeader)
    End Class

    Public Class Selected
        Public ReadOnly Property Rows As SelectedRowsCollection
        Public ReadOnly Property Cells As New SelectedCellsCollection()
        Public ReadOnly Property Columns As New SelectedColsCollection()
        Friend Sub New(grid As UltraGrid)
            Rows = New SelectedRowsCollection(grid)
        End Sub
    End Class

End Namespace
