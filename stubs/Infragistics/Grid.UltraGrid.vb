' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinGrid.UltraGrid): a plain stand-in written from the suite's callers =====
' The grid binds to its DataSource (DataTable, DataView, DataSet and member, any list), makes its bands,
' columns and rows from that data, raises InitializeLayout / InitializeRow / row activation, selection,
' cell and click events at their moment, and shows band 0 in a WinForms DataGridView it holds.
' The template add-row (Rows.TemplateAddRow) is edited in a text box above the view; a committed edit of it
' adds a real row to the data source (the add-row), committed in turn by UpdateData or leaving the row.
Imports System.Drawing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGrid
        Inherits Control
        Implements ISupportInitialize

        ' ----- events the code handles -----
        Public Event InitializeLayout As InitializeLayoutEventHandler
        Public Event InitializeRow As InitializeRowEventHandler
        Public Event BeforeRowActivate As RowEventHandler
        Public Event AfterRowActivate As EventHandler
        Public Event BeforeRowDeactivate As CancelEventHandler
        Public Event BeforeCellActivate As EventHandler(Of CancelableCellEventArgs)
        Public Event AfterCellActivate As EventHandler
        Public Event BeforeCellDeactivate As CancelEventHandler
        ''' <summary>
        ''' This stub never raises BeforeSelectChange, so a selection change cannot be cancelled as
        ''' it can in the real grid.
        ''' </summary>
        Public Event BeforeSelectChange As EventHandler(Of BeforeSelectChangeEventArgs)
        Public Event AfterSelectChange As EventHandler(Of AfterSelectChangeEventArgs)
        Public Event ClickCell As ClickCellEventHandler
        Public Event ClickCellButton As CellEventHandler
        Public Event DoubleClickCell As EventHandler(Of DoubleClickCellEventArgs)
        Public Event DoubleClickRow As EventHandler(Of DoubleClickRowEventArgs)
        Public Event DoubleClickHeader As EventHandler(Of DoubleClickHeaderEventArgs)
        Public Event BeforeCellUpdate As EventHandler(Of BeforeCellUpdateEventArgs)
        Public Event AfterCellUpdate As CellEventHandler
        Public Event CellChange As CellEventHandler
        Public Event AfterCellCancelUpdate As CellEventHandler
        Public Event CellDataError As EventHandler(Of CellDataErrorEventArgs)
        ''' <summary>
        ''' This stub never raises BeforeRowUpdate, so a handler cannot cancel a row commit as it
        ''' can with the real grid.
        ''' </summary>
        Public Event BeforeRowUpdate As EventHandler(Of CancelableRowEventArgs)
        Public Event AfterRowUpdate As RowEventHandler
        Public Event AfterRowInsert As RowEventHandler
        Public Event BeforeRowInsert As EventHandler
        Public Event BeforeRowsDeleted As EventHandler(Of BeforeRowsDeletedEventArgs)
        Public Event AfterRowsDeleted As EventHandler
        Public Event BeforeEnterEditMode As CancelEventHandler
        Public Event AfterEnterEditMode As EventHandler
        Public Event BeforeExitEditMode As EventHandler(Of BeforeExitEditModeEventArgs)
        Public Event AfterExitEditMode As EventHandler
        Public Event AfterRowExpanded As RowEventHandler
        Public Event AfterRowCollapsed As RowEventHandler
        ''' <summary>
        ''' This stub never raises BeforeSortChange or AfterSortChange, because no header click or
        ''' code path here changes a sort; the real grid raises both around a sort change.
        ''' </summary>
        Public Event BeforeSortChange As EventHandler(Of BeforeSortChangeEventArgs)
        Public Event AfterSortChange As EventHandler(Of BandEventArgs)
        Public Event [Error] As EventHandler(Of ErrorEventArgs)

        ' ----- state -----
        Private ReadOnly _layout As New UltraGridLayout()
        Private ReadOnly _selected As Selected
        Private ReadOnly _view As GridView
        Private ReadOnly _caption As New Label() With {.Dock = DockStyle.Top, .Visible = False, .AutoSize = False, .Height = 20, .TextAlign = ContentAlignment.MiddleCenter}
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _list As IList
        Private _bindingList As IBindingList
        Private _rows As RowsCollection
        Private _activeRow As UltraGridRow
        Private _activeCell As UltraGridCell
        Private _initializing As Boolean
        Private _updating As Integer
        Private _syncing As Boolean
        Private _binding As Boolean
        Private _viewDirty As Boolean
        Private _lookPending As Boolean
        Private _rowHeight As Integer
        Private ReadOnly _addBox As New TextBox() With {.Dock = DockStyle.Top, .Visible = False}
        Private _addEditCell As UltraGridCell
        Private _addCommitting As Boolean
        Private _pendingAddRow As UltraGridRow
        Private _viewCommitting As Boolean

        Public Sub New()
            _layout.Grid = Me
            _selected = New Selected(Me)
            _view = New GridView() With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .AllowUserToResizeRows = False, .RowHeadersVisible = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                .MultiSelect = False, .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2, .BorderStyle = BorderStyle.None,
                .EnableHeadersVisualStyles = False}
            Controls.Add(_view)
            Controls.Add(_caption)
            Controls.Add(_addBox)
            AddHandler _addBox.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _addBox.KeyPress, Sub(s, e) OnKeyPress(e)
            _layout.Bands.AddBand(New UltraGridBand("Band 0", -1))
            _rows = New RowsCollection(Me, _layout.Bands(0), Nothing, Nothing)
            AddHandler _view.CurrentCellChanged, AddressOf View_CurrentCellChanged
            AddHandler _view.SelectionChanged, AddressOf View_SelectionChanged
            AddHandler _view.CellClick, AddressOf View_CellClick
            AddHandler _view.CellContentClick, AddressOf View_CellContentClick
            AddHandler _view.CellDoubleClick, AddressOf View_CellDoubleClick
            AddHandler _view.ColumnHeaderMouseDoubleClick, AddressOf View_HeaderDoubleClick
            AddHandler _view.CellValueChanged, AddressOf View_CellValueChanged
            AddHandler _view.CurrentCellDirtyStateChanged, AddressOf View_DirtyStateChanged
            AddHandler _view.CellFormatting, AddressOf View_CellFormatting
            AddHandler _view.CellPainting, AddressOf View_CellPainting
            AddHandler _view.CellBeginEdit, AddressOf View_CellBeginEdit
            AddHandler _view.CellEndEdit, AddressOf View_CellEndEdit
            AddHandler _view.EditingControlShowing, AddressOf View_EditingControlShowing
            AddHandler _view.DataError, AddressOf View_DataError
            AddHandler _view.ColumnWidthChanged, AddressOf View_ColumnWidthChanged
            AddHandler _view.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _view.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler _view.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler _view.PreviewKeyDown, Sub(s, e) OnPreviewKeyDown(e)
            AddHandler _view.MouseDown, Sub(s, e) OnMouseDown(Translate(e))
            AddHandler _view.MouseUp, Sub(s, e) OnMouseUp(Translate(e))
            AddHandler _view.MouseMove, Sub(s, e) OnMouseMove(Translate(e))
            AddHandler _view.MouseClick, Sub(s, e) OnMouseClick(Translate(e))
            AddHandler _view.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(Translate(e))
            AddHandler _view.Click, Sub(s, e) OnClick(e)
            AddHandler _view.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler _view.MouseEnter, Sub(s, e) OnMouseEnter(e)
            AddHandler _view.MouseLeave, Sub(s, e) OnMouseLeave(e)
        End Sub

        Private Function Translate(e As MouseEventArgs) As MouseEventArgs
            Dim p = PointToClient(_view.PointToScreen(e.Location))
            Return New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
        End Function

        ''' <summary>The DataGridView that shows band 0.</summary>
        Friend Class GridView
            Inherits DataGridView
            Public Sub New()
                DoubleBuffered = True
            End Sub
        End Class

        ' =============================================================== public surface
        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _layout
            End Get
        End Property
        Public ReadOnly Property Selected As Selected
            Get
                Return _selected
            End Get
        End Property
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return _rows
            End Get
        End Property

        ''' <summary>
        ''' These settings, down to ExitEditModeOnLeave, are only stored: nothing in this class
        ''' reads them. Unlike the real grid, theming, app styling, flat mode, the update mode, the
        ''' image list, currency-manager syncing and leaving edit mode on focus loss have no effect
        ''' here.
        ''' </summary>
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property UseFlatMode As DefaultableBoolean
        Public Property SupportThemes As Boolean
        Public Property SyncWithCurrencyManager As Boolean = True
        Public Property UpdateMode As UpdateMode
        Public Property StyleLibraryName As String
        Public Property StyleSetName As String
        Public Property ImageList As ImageList
        Public Property Tag2 As Object
        Public Property ExitEditModeOnLeave As Boolean = True

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If Not _initializing Then Bind()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                If Not _initializing AndAlso _dataSource IsNot Nothing Then Bind()
            End Set
        End Property

        ''' <summary>
        ''' hideNewColumns and hideNewBands are ignored, so every column and band of the source is
        ''' shown. The real grid hides columns and bands that are not already in the layout when
        ''' these are True.
        ''' </summary>
        Public Sub SetDataBinding(dataSource As Object, dataMember As String, Optional hideNewColumns As Boolean = False, Optional hideNewBands As Boolean = False)
            _dataSource = dataSource
            _dataMember = If(dataMember, "")
            Bind()
        End Sub

        Public Sub DataBind()
            Bind()
        End Sub

        ''' <summary>The data source is read again: rows follow the list.</summary>
        Friend Sub DataRefresh()
            ReloadRows()
        End Sub

        Public Property ActiveRow As UltraGridRow
            Get
                If _activeRow IsNot Nothing AndAlso _activeRow.Deleted Then _activeRow = Nothing
                Return _activeRow
            End Get
            Set(value As UltraGridRow)
                SetActiveRow(value, True)
            End Set
        End Property

        Public Property ActiveCell As UltraGridCell
            Get
                If _activeCell IsNot Nothing AndAlso _activeCell.Row.Deleted Then _activeCell = Nothing
                Return _activeCell
            End Get
            Set(value As UltraGridCell)
                If value Is _activeCell Then Return
                If _addEditCell IsNot Nothing AndAlso Not _addCommitting Then EndAddRowEdit(True)
                If _activeCell IsNot Nothing Then
                    Dim ce As New CancelEventArgs()
                    RaiseEvent BeforeCellDeactivate(Me, ce)
                    If ce.Cancel Then Return
                End If
                If value IsNot Nothing Then
                    Dim be As New CancelableCellEventArgs(value)
                    RaiseEvent BeforeCellActivate(Me, be)
                    If be.Cancel Then Return
                    If value.Row IsNot _activeRow AndAlso Not SetActiveRow(value.Row, False) Then Return
                End If
                _activeCell = value
                SyncViewCurrent()
                RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return _view.IsCurrentCellInEditMode OrElse _addEditCell IsNot Nothing
            End Get
        End Property

        Public Function GetRow(which As ChildRow) As UltraGridRow
            If _rows.Count = 0 Then Return Nothing
            Return If(which = ChildRow.First, _rows(0), _rows(_rows.Count - 1))
        End Function

        ''' <summary>Writes pending edits of the current cell to the data.</summary>
        Public Sub UpdateData()
            If _addEditCell IsNot Nothing AndAlso Not _addCommitting Then EndAddRowEdit(True)
            If _view.IsCurrentCellInEditMode AndAlso Not _viewCommitting Then _view.EndEdit()
            If _list IsNot Nothing Then
                For Each r In _rows.Items
                    Dim eo = TryCast(r.ListObject_, IEditableObject)
                    If eo IsNot Nothing Then eo.EndEdit()
                Next
            End If
            CommitAddRow()
        End Sub

        ''' <summary>The add-row's edit is over: it becomes an ordinary row (AfterRowUpdate).</summary>
        Private Sub CommitAddRow()
            Dim r = _pendingAddRow
            _pendingAddRow = Nothing
            If r Is Nothing OrElse r.Deleted Then Return
            r.IsAddRow_ = False
            RaiseEvent AfterRowUpdate(Me, New RowEventArgs(r))
        End Sub

        ''' <summary>Edit mode on a cell of the template add-row: its text box shows the cell's value.</summary>
        Private Function BeginAddRowEdit(cell As UltraGridCell) As Boolean
            If cell.Activation <> Activation.AllowEdit Then Return False
            Dim ce As New CancelEventArgs()
            RaiseEvent BeforeEnterEditMode(Me, ce)
            If ce.Cancel Then Return False
            _addEditCell = cell
            Dim v = cell.Value
            _addBox.Text = If(v Is Nothing OrElse v Is DBNull.Value, "", v.ToString())
            _addBox.Visible = True
            If _addBox.CanFocus Then _addBox.Focus()
            RaiseEvent AfterEnterEditMode(Me, EventArgs.Empty)
            Return True
        End Function

        ''' <summary>
        ''' Ends the template add-row's edit. Committed with a changed text, the template becomes a real row of
        ''' the data source (the add-row, with the values typed so far), the text goes into its cell and
        ''' AfterCellUpdate is raised while the cell still counts as in edit mode.
        ''' </summary>
        Private Sub EndAddRowEdit(commit As Boolean)
            Dim cell = _addEditCell
            If cell Is Nothing Then Return
            Dim text = _addBox.Text
            _addBox.Visible = False
            Dim old = cell.Value
            If Not commit OrElse text = If(old Is Nothing OrElse old Is DBNull.Value, "", old.ToString()) Then
                _addEditCell = Nothing
                If Not commit Then RaiseEvent AfterCellCancelUpdate(Me, New CellEventArgs(cell))
                Return
            End If
            If Not OnBeforeCellUpdate(cell, text) Then
                _addEditCell = Nothing
                Return
            End If
            _addCommitting = True
            Try
                If cell.Row.IsTemplate_ Then
                    Dim added = AddNewRow(cell.Row.Band)
                    If added Is Nothing Then Return
                    For Each kv In cell.Row.TakeUnbound()
                        added.SetCellValue(kv.Key, kv.Value, False)
                    Next
                    cell = added.Cells(cell.Column)
                    _addEditCell = cell
                    _activeCell = cell
                End If
                RaiseEvent CellChange(Me, New CellEventArgs(cell))
                Try
                    cell.Row.SetCellValue(cell.Column, text, False)
                Catch ex As Exception
                    RaiseEvent CellDataError(Me, New CellDataErrorEventArgs(False))
                    RaiseEvent AfterCellCancelUpdate(Me, New CellEventArgs(cell))
                    Return
                End Try
                RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
            Finally
                _addCommitting = False
                _addEditCell = Nothing
            End Try
        End Sub

        Public Sub BeginUpdate()
            _updating += 1
        End Sub
        ''' <summary>
        ''' The invalidate argument is ignored: the view is flushed whenever the count reaches zero.
        ''' The real grid skips the repaint when it is False.
        ''' </summary>
        Public Sub EndUpdate(Optional invalidate As Boolean = True)
            _updating = Math.Max(0, _updating - 1)
            If _updating = 0 Then FlushView()
        End Sub
        ''' <summary>
        ''' Empty in this stub: the layout keeps its bands, columns and overrides. The real grid
        ''' resets the display layout to its defaults.
        ''' </summary>
        Public Sub ResetDisplayLayout()
        End Sub

        Public Overrides Sub Refresh()
            FlushView()
            MyBase.Refresh()
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                ApplyCaption()
            End Set
        End Property

        ' =============================================================== binding
        Private Function ResolveList() As IList
            If _dataSource Is Nothing Then Return Nothing
            Dim ds = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing AndAlso String.IsNullOrEmpty(_dataMember) Then
                Return If(ds.Tables.Count > 0, ds.Tables(0).DefaultView, Nothing)
            End If
            ' A DataViewManager shows its DataSet's first table as that manager's view settings (sort, filter) give it.
            Dim dvm = TryCast(_dataSource, DataViewManager)
            If dvm IsNot Nothing AndAlso String.IsNullOrEmpty(_dataMember) AndAlso dvm.DataSet IsNot Nothing Then
                Return If(dvm.DataSet.Tables.Count > 0, dvm.CreateDataView(dvm.DataSet.Tables(0)), Nothing)
            End If
            Dim l = ListBindingHelper.GetList(_dataSource, _dataMember)
            If TypeOf l Is IList Then Return CType(l, IList)
            If TypeOf l Is IEnumerable AndAlso Not TypeOf l Is String Then
                Dim a As New ArrayList()
                For Each o In CType(l, IEnumerable)
                    a.Add(o)
                Next
                Return a
            End If
            Return Nothing
        End Function

        Private Shared Function IsChildList(pd As PropertyDescriptor) As Boolean
            Dim t = pd.PropertyType
            If t Is GetType(Byte()) OrElse t Is GetType(String) Then Return False
            Return GetType(IList).IsAssignableFrom(t) OrElse GetType(IListSource).IsAssignableFrom(t)
        End Function

        Private Sub Bind()
            If _bindingList IsNot Nothing Then RemoveHandler _bindingList.ListChanged, AddressOf OnListChanged
            _bindingList = Nothing
            _binding = True
            Try
                _list = ResolveList()
                Dim root = _layout.Bands(0)
                ' bands beyond the designer's that an earlier source made go
                For i = _layout.Bands.Count - 1 To 1 Step -1
                    If _layout.Bands(i).ChildProperty IsNot Nothing Then _layout.Bands.RemoveAt(i)
                Next
                If _list IsNot Nothing Then
                    Dim props = ListBindingHelper.GetListItemProperties(_list)
                    root.ItemProperties = props
                    If String.IsNullOrEmpty(root.Key) OrElse root.Key = "Band 0" Then root.Key = ListBindingHelper.GetListName(_list, Nothing)
                    SetupBand(root, props, New PropertyDescriptor() {})
                End If
                If _list IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(_layout))
                _selected.Rows.SetFromView(New UltraGridRow() {})
                _activeRow = Nothing
                _activeCell = Nothing
                _addEditCell = Nothing
                _addBox.Visible = False
                _pendingAddRow = Nothing
                _rows = New RowsCollection(Me, root, Nothing, _list)
                For Each r In _rows.Items.ToList()
                    FireInitializeRow(r, False)
                Next
                _bindingList = TryCast(_list, IBindingList)
                If _bindingList IsNot Nothing Then AddHandler _bindingList.ListChanged, AddressOf OnListChanged
            Finally
                _binding = False
            End Try
            RebuildView()
            If _rows.Count > 0 Then SetActiveRow(_rows(0), True)
        End Sub

        Private Sub SetupBand(band As UltraGridBand, props As PropertyDescriptorCollection, accessors As PropertyDescriptor())
            Dim seen As New HashSet(Of UltraGridColumn)
            For Each pd As PropertyDescriptor In props
                If IsChildList(pd) Then
                    If accessors.Length > 3 Then Continue For
                    Dim child As UltraGridBand = Nothing
                    For Each b In _layout.Bands
                        If b IsNot band AndAlso b.ParentBand Is band AndAlso String.Equals(b.Key, pd.Name, StringComparison.OrdinalIgnoreCase) Then child = b
                    Next
                    If child Is Nothing Then
                        For Each b In _layout.Bands
                            If b IsNot band AndAlso b.ParentIndex = band.Index AndAlso b.ChildProperty Is Nothing AndAlso child Is Nothing Then child = b
                        Next
                    End If
                    If child Is Nothing Then
                        child = New UltraGridBand(pd.Name, band.Index)
                        _layout.Bands.AddBand(child)
                    End If
                    child.ChildProperty = pd
                    Dim acc = accessors.Concat({pd}).ToArray()
                    Dim childProps = ListBindingHelper.GetListItemProperties(_list, acc)
                    child.ItemProperties = childProps
                    SetupBand(child, childProps, acc)
                Else
                    Dim col = band.Columns.Find(pd.Name)
                    If col Is Nothing Then
                        col = New UltraGridColumn(pd.Name)
                        If Not String.IsNullOrEmpty(pd.DisplayName) Then col.Header.Caption = pd.DisplayName
                        band.Columns.AddColumn(col)
                    End If
                    col.Prop = pd
                    seen.Add(col)
                End If
            Next
            For Each c In band.Columns.ToList()
                If c.Prop IsNot Nothing AndAlso Not seen.Contains(c) Then band.Columns.Remove(c)
            Next
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If _binding Then Return
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    Dim r = _rows.GetRowWithListIndex(e.NewIndex)
                    If r IsNot Nothing Then
                        FireInitializeRow(r, True)
                        RefreshRowView(r)
                    End If
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                    Bind()
                Case Else
                    ReloadRows()
            End Select
        End Sub

        Private Sub ReloadRows()
            Dim oldActive = _activeRow
            Dim oldIndex = If(oldActive Is Nothing, -1, oldActive.Index)
            Dim created = _rows.Reload()
            For Each r In created
                FireInitializeRow(r, False)
            Next
            _selected.Rows.Prune()
            RebuildViewRows()
            If oldActive IsNot Nothing AndAlso oldActive.Deleted Then
                _activeRow = Nothing
                _activeCell = Nothing
                If _rows.Count > 0 Then SetActiveRow(_rows(Math.Max(0, Math.Min(oldIndex, _rows.Count - 1))), True)
            ElseIf oldActive Is Nothing AndAlso _rows.Count > 0 Then
                SetActiveRow(_rows(0), True)
            Else
                SyncViewCurrent()
            End If
        End Sub

        Friend Sub FireInitializeRow(row As UltraGridRow, reInitialize As Boolean)
            RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(row, reInitialize))
        End Sub

        ''' <summary>Every row of every band (child rows made on demand).</summary>
        Friend Function AllRows() As List(Of UltraGridRow)
            Dim result As New List(Of UltraGridRow)
            Dim walk As Action(Of RowsCollection) = Nothing
            walk = Sub(rc)
                       For Each r In rc.Items
                           result.Add(r)
                           For Each cb In r.ChildBands
                               walk(cb.Rows)
                           Next
                       Next
                   End Sub
            walk(_rows)
            Return result
        End Function

        ''' <summary>
        ''' Sorting a band other than band 0 does nothing here, because only band 0 is shown.
        ''' </summary>
        Friend Sub SortRows(band As UltraGridBand)
            If band.Index = 0 Then
                _rows.Sort()
                RebuildViewRows()
                SyncViewCurrent()
            End If
        End Sub

        ' =============================================================== activation and selection
        Friend Function SetActiveRow(row As UltraGridRow, syncView As Boolean) As Boolean
            If row IsNot Nothing AndAlso row.Deleted Then row = Nothing
            If row Is _activeRow Then
                If syncView Then SyncViewCurrent()
                Return True
            End If
            If _activeRow IsNot Nothing AndAlso Not _activeRow.Deleted Then
                Dim ce As New CancelEventArgs()
                RaiseEvent BeforeRowDeactivate(Me, ce)
                If ce.Cancel Then
                    SyncViewCurrent()
                    Return False
                End If
            End If
            If row IsNot Nothing Then RaiseEvent BeforeRowActivate(Me, New RowEventArgs(row))
            If _pendingAddRow IsNot Nothing AndAlso _pendingAddRow Is _activeRow Then CommitAddRow()
            _activeRow = row
            If _activeCell IsNot Nothing AndAlso _activeCell.Row IsNot row Then _activeCell = Nothing
            If syncView Then SyncViewCurrent()
            RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            Return True
        End Function

        Friend Function RowSelectType() As SelectType
            Dim t = _layout.Bands(0).Override.SelectTypeRow
            If t = SelectType.Default Then t = _layout.Override.SelectTypeRow
            Return t
        End Function

        Friend Sub SelectionChangedByCode()
            SyncViewSelection()
        End Sub

        Private Function ViewRowOf(row As UltraGridRow) As Integer
            If row Is Nothing OrElse row.ParentCollection_ IsNot _rows Then Return -1
            Dim i = _rows.IndexOf(row)
            If i < 0 OrElse i >= _view.Rows.Count Then Return -1
            Return i
        End Function

        Private Function RowOfView(index As Integer) As UltraGridRow
            If index < 0 OrElse index >= _rows.Count Then Return Nothing
            Return _rows(index)
        End Function

        Private Sub SyncViewCurrent()
            If _syncing OrElse _viewDirty Then Return
            _syncing = True
            Try
                Dim i = ViewRowOf(_activeRow)
                If i < 0 Then
                    If _view.CurrentCell IsNot Nothing Then _view.CurrentCell = Nothing
                Else
                    Dim colIndex = -1
                    If _activeCell IsNot Nothing AndAlso _view.Columns.Contains(_activeCell.Column.Key) Then colIndex = _view.Columns(_activeCell.Column.Key).Index
                    If colIndex < 0 OrElse Not _view.Columns(colIndex).Visible Then
                        Dim first = _view.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
                        colIndex = If(first Is Nothing, -1, first.Index)
                    End If
                    If colIndex >= 0 AndAlso _view.Rows(i).Visible Then _view.CurrentCell = _view.Rows(i).Cells(colIndex)
                End If
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
            SyncViewSelection()
        End Sub

        Private Sub SyncViewSelection()
            If _syncing OrElse _viewDirty Then Return
            _syncing = True
            Try
                _view.ClearSelection()
                For Each r In _selected.Rows
                    Dim i = ViewRowOf(r)
                    If i >= 0 Then _view.Rows(i).Selected = True
                Next
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub View_CurrentCellChanged(sender As Object, e As EventArgs)
            If _syncing OrElse _view.CurrentCell Is Nothing Then Return
            ' Only the user moves the active row, with the view focused (a click selects it first). Mono's
            ' DataGridView puts its current cell on the first row itself when its handle is made or its binding
            ' context changes: the view is put back on the active row and selection once it is done.
            If Not _view.ContainsFocus Then
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf SyncViewCurrent))
                Return
            End If
            Dim row = RowOfView(_view.CurrentCell.RowIndex)
            If row Is Nothing Then Return
            SetActiveRow(row, False)
            Dim col = TryCast(_view.Columns(_view.CurrentCell.ColumnIndex).Tag, UltraGridColumn)
            If col IsNot Nothing AndAlso _activeRow Is row Then
                _activeCell = row.Cells(col)
                RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
            End If
        End Sub

        Private Sub View_SelectionChanged(sender As Object, e As EventArgs)
            If _syncing OrElse Not _view.ContainsFocus Then Return
            Dim rows As New List(Of UltraGridRow)
            If _view.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
                For Each vr As DataGridViewRow In _view.SelectedRows
                    Dim r = RowOfView(vr.Index)
                    If r IsNot Nothing Then rows.Add(r)
                Next
            End If
            rows.Sort(Function(a, b) a.Index.CompareTo(b.Index))
            If RowSelectType() = SelectType.None Then rows.Clear()
            Dim same = rows.Count = _selected.Rows.Count AndAlso rows.All(Function(r) _selected.Rows.Contains(r))
            If same Then Return
            _selected.Rows.SetFromView(rows)
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs(GetType(UltraGridRow)))
        End Sub

        ' =============================================================== cell values
        Friend Function OnBeforeCellUpdate(cell As UltraGridCell, newValue As Object) As Boolean
            Dim e As New BeforeCellUpdateEventArgs(cell, newValue)
            RaiseEvent BeforeCellUpdate(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub CellValueSet(cell As UltraGridCell, raiseEvents As Boolean)
            RefreshCellView(cell)
            ' The add-row cell whose edit is being committed raises its AfterCellUpdate once.
            If _addCommitting AndAlso cell Is _addEditCell Then Return
            If raiseEvents Then RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
        End Sub

        Friend Function IsCellInEditMode(cell As UltraGridCell) As Boolean
            If _addEditCell IsNot Nothing Then Return cell Is _addEditCell
            If Not _view.IsCurrentCellInEditMode OrElse _view.CurrentCell Is Nothing Then Return False
            Return RowOfView(_view.CurrentCell.RowIndex) Is cell.Row AndAlso _view.Columns(_view.CurrentCell.ColumnIndex).Tag Is cell.Column
        End Function

        Friend Function EditingBox(cell As UltraGridCell) As TextBoxBase
            If _addEditCell IsNot Nothing AndAlso cell Is _addEditCell Then Return _addBox
            If Not IsCellInEditMode(cell) Then Return Nothing
            Return TryCast(_view.EditingControl, TextBoxBase)
        End Function

        Friend Function ColumnEditable(c As UltraGridColumn) As Boolean
            Dim allowUpdate = Ov(Function(o) o.AllowUpdate, Function(v) v <> DefaultableBoolean.Default) <> DefaultableBoolean.False
            Dim click = Ov(Function(o) o.CellClickAction, Function(v) v <> CellClickAction.Default)
            If c.CellClickAction <> CellClickAction.Default Then click = c.CellClickAction
            Return allowUpdate AndAlso click <> CellClickAction.RowSelect
        End Function

        ''' <summary>A cell's own Activation changed: the editor of that cell in edit mode follows it.</summary>
        Friend Sub CellActivationChanged(cell As UltraGridCell)
            Dim box = EditingBox(cell)
            If box IsNot Nothing Then box.ReadOnly = cell.Activation <> Activation.AllowEdit
        End Sub

        Friend Function DeleteRows(rows As UltraGridRow(), displayPrompt As Boolean) As Boolean
            Dim e As New BeforeRowsDeletedEventArgs(rows, displayPrompt)
            RaiseEvent BeforeRowsDeleted(Me, e)
            If e.Cancel Then Return False
            If e.DisplayPromptMsg AndAlso MessageBox.Show("Delete " & rows.Length & " row(s)?", "Delete", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return False
            For Each r In rows
                If r.ListObject_ Is Nothing Then Continue For
                Dim list = If(r.ParentCollection_ Is Nothing, Nothing, r.ParentCollection_.List)
                If TypeOf r.ListObject_ Is DataRowView Then
                    CType(r.ListObject_, DataRowView).Delete()
                ElseIf list IsNot Nothing AndAlso Not list.IsFixedSize AndAlso Not list.IsReadOnly Then
                    list.Remove(r.ListObject_)
                End If
                If r.ParentCollection_ IsNot Nothing AndAlso r.ParentCollection_ IsNot _rows Then r.ParentCollection_.Reload()
            Next
            If _bindingList Is Nothing Then ReloadRows()
            RaiseEvent AfterRowsDeleted(Me, EventArgs.Empty)
            Return True
        End Function

        Friend Function AddNewRow(band As UltraGridBand) As UltraGridRow
            If band.Index <> 0 Then
                Dim parent = If(_activeRow IsNot Nothing AndAlso _activeRow.Band Is band.ParentBand, _activeRow, Nothing)
                If parent Is Nothing Then Return Nothing
                Dim cb = parent.ChildBands(band)
                Dim bl = TryCast(cb.Rows.List, IBindingList)
                If bl Is Nothing Then Return Nothing
                Dim o = bl.AddNew()
                Dim eo = TryCast(o, IEditableObject)
                If eo IsNot Nothing Then eo.EndEdit()
                cb.Rows.Reload()
                Return cb.Rows.Items.FirstOrDefault(Function(r) r.ListObject_ Is o)
            End If
            Dim b = TryCast(_list, IBindingList)
            If b Is Nothing OrElse Not b.AllowNew Then Return Nothing
            RaiseEvent BeforeRowInsert(Me, EventArgs.Empty)
            Dim item = b.AddNew()
            Dim ed = TryCast(item, IEditableObject)
            If ed IsNot Nothing Then ed.EndEdit()
            ReloadRows()
            Dim row = _rows.Items.FirstOrDefault(Function(r) r.ListObject_ Is item)
            If row IsNot Nothing Then
                row.IsAddRow_ = True
                _pendingAddRow = row
                RaiseEvent AfterRowInsert(Me, New RowEventArgs(row))
                SetActiveRow(row, True)
            End If
            Return row
        End Function

        ' =============================================================== actions
        Public Function PerformAction(action As UltraGridAction) As Boolean
            Return PerformAction(action, False, False)
        End Function
        Public Function PerformAction(action As UltraGridAction, shift As Boolean, ctrl As Boolean) As Boolean
            Dim visible = _rows.Items.Where(Function(r) Not r.Hidden).ToList()
            Dim cur = If(_activeRow Is Nothing, -1, visible.IndexOf(_activeRow))
            Dim page = Math.Max(1, If(_view.DisplayedRowCount(False) > 0, _view.DisplayedRowCount(False), 10))
            Dim target As Integer = -2
            Select Case action
                Case UltraGridAction.BelowCell, UltraGridAction.BelowRow, UltraGridAction.NextRow, UltraGridAction.NextRowByTab
                    target = If(cur < 0, 0, cur + 1)
                Case UltraGridAction.AboveCell, UltraGridAction.AboveRow, UltraGridAction.PrevRow, UltraGridAction.PrevRowByTab
                    target = If(cur < 0, 0, cur - 1)
                Case UltraGridAction.PageDownCell, UltraGridAction.PageDownRow, UltraGridAction.NextPage
                    target = Math.Min(visible.Count - 1, If(cur < 0, 0, cur + page))
                Case UltraGridAction.PageUpCell, UltraGridAction.PageUpRow, UltraGridAction.PrevPage
                    target = Math.Max(0, cur - page)
                Case UltraGridAction.FirstRowInBand, UltraGridAction.FirstRowInGrid, UltraGridAction.FirstRowInRootBand,
                     UltraGridAction.FirstCellInBand, UltraGridAction.FirstCellInGrid
                    target = 0
                Case UltraGridAction.LastRowInBand, UltraGridAction.LastRowInGrid, UltraGridAction.LastRowInRootBand,
                     UltraGridAction.LastCellInBand, UltraGridAction.LastCellInGrid
                    target = visible.Count - 1
                Case UltraGridAction.FirstRowInPage
                    Dim first = FirstDisplayedRow
                    target = If(first Is Nothing, 0, Math.Max(0, visible.IndexOf(first)))
                Case UltraGridAction.LastRowInPage
                    Dim first = FirstDisplayedRow
                    target = Math.Min(visible.Count - 1, If(first Is Nothing, 0, Math.Max(0, visible.IndexOf(first))) + page - 1)
                Case UltraGridAction.ExitEditMode
                    If _addEditCell IsNot Nothing Then
                        Dim be As New BeforeExitEditModeEventArgs(False, False)
                        RaiseEvent BeforeExitEditMode(Me, be)
                        If be.Cancel Then Return False
                        EndAddRowEdit(True)
                        RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
                    ElseIf _view.IsCurrentCellInEditMode Then
                        Dim be As New BeforeExitEditModeEventArgs(False, False)
                        RaiseEvent BeforeExitEditMode(Me, be)
                        If be.Cancel Then Return False
                        _view.EndEdit()
                        RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
                    End If
                    Return True
                Case UltraGridAction.EnterEditMode, UltraGridAction.EnterEditModeAndDropdown, UltraGridAction.ToggleEditMode
                    If _addEditCell IsNot Nothing Then Return True
                    If _activeCell IsNot Nothing AndAlso _activeCell.Row.IsTemplate_ Then Return BeginAddRowEdit(_activeCell)
                    If _view.CurrentCell Is Nothing Then Return False
                    Return _view.BeginEdit(True)
                Case UltraGridAction.CommitRow
                    UpdateData()
                    Return True
                Case UltraGridAction.UndoCell, UltraGridAction.UndoRow, UltraGridAction.Undo
                    If _addEditCell IsNot Nothing Then EndAddRowEdit(False)
                    If _view.IsCurrentCellInEditMode Then _view.CancelEdit()
                    Return True
                Case UltraGridAction.ToggleRowSel
                    If _activeRow IsNot Nothing Then _activeRow.Selected = Not _activeRow.Selected
                    Return True
                Case UltraGridAction.ExpandRow
                    If _activeRow IsNot Nothing Then _activeRow.Expanded = True : RaiseEvent AfterRowExpanded(Me, New RowEventArgs(_activeRow))
                    Return True
                Case UltraGridAction.CollapseRow
                    If _activeRow IsNot Nothing Then _activeRow.Expanded = False : RaiseEvent AfterRowCollapsed(Me, New RowEventArgs(_activeRow))
                    Return True
                Case UltraGridAction.DeleteRows
                    If _selected.Rows.Count > 0 Then Return DeleteRows(_selected.Rows.ToArray(), True)
                    Return False
                ' Actions that are not listed, such as moving between cells, do nothing here but
                ' still return True. The real grid performs them and reports whether it did.
                Case Else
                    Return True
            End Select
            If visible.Count = 0 OrElse target < 0 OrElse target >= visible.Count Then Return False
            Dim row = visible(target)
            If Not SetActiveRow(row, True) Then Return False
            If RowSelectType() <> SelectType.None Then
                _selected.Rows.SetFromView(New UltraGridRow() {row})
                SyncViewSelection()
            End If
            ScrollRowIntoView(row)
            Return True
        End Function

        ' =============================================================== the view
        Friend Sub LayoutChanged()
            If _binding OrElse _initializing OrElse _updating > 0 Then
                _viewDirty = _viewDirty OrElse _view.Columns.Count = 0
                _lookPending = True
                Return
            End If
            If Not IsHandleCreated Then
                _lookPending = True
                Return
            End If
            If _lookPending Then Return
            _lookPending = True
            BeginInvoke(New MethodInvoker(AddressOf FlushView))
        End Sub

        Friend Sub ColumnsChanged()
            If _binding OrElse _initializing Then Return
            _viewDirty = True
            LayoutChanged()
        End Sub

        Private Sub FlushView()
            If _initializing OrElse _updating > 0 Then Return
            If _viewDirty Then
                RebuildView()
            ElseIf _lookPending Then
                _lookPending = False
                ApplyLook()
                _view.Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            FlushView()
        End Sub

        Private Sub RebuildView()
            If _initializing OrElse _updating > 0 Then
                _viewDirty = True
                Return
            End If
            _syncing = True
            Try
                _view.SuspendLayout()
                If _view.IsCurrentCellInEditMode Then _view.CancelEdit()
                _view.CurrentCell = Nothing
                _view.Rows.Clear()
                _view.Columns.Clear()
                ' Only band 0 gets view columns. Child bands, which the real grid shows nested
                ' under their expanded parent rows, have rows here (see AllRows) but never appear
                ' on screen.
                Dim band = _layout.Bands(0)
                For Each c In band.Columns.Order
                    Dim dc As DataGridViewColumn
                    Dim t = c.DataType
                    If c.Style = ColumnStyle.Button OrElse c.Style = ColumnStyle.EditButton Then
                        dc = New DataGridViewButtonColumn() With {.FlatStyle = FlatStyle.Flat}
                    ElseIf c.Style = ColumnStyle.CheckBox OrElse t Is GetType(Boolean) OrElse t Is GetType(Boolean?) Then
                        dc = New DataGridViewCheckBoxColumn()
                    Else
                        dc = New DataGridViewTextBoxColumn()
                    End If
                    dc.Name = c.Key
                    dc.Tag = c
                    ' Header clicks never sort in this stub. The real grid can sort on a header
                    ' click, depending on its header click settings.
                    dc.SortMode = DataGridViewColumnSortMode.NotSortable
                    _view.Columns.Add(dc)
                Next
                _viewDirty = False
            Finally
                _syncing = False
                _view.ResumeLayout()
            End Try
            _lookPending = False
            ApplyLook()
            RebuildViewRows()
            SyncViewCurrent()
        End Sub

        Private Sub RebuildViewRows()
            If _viewDirty OrElse _initializing OrElse _updating > 0 Then
                _viewDirty = True
                Return
            End If
            _syncing = True
            Try
                If _view.IsCurrentCellInEditMode Then _view.CancelEdit()
                _view.CurrentCell = Nothing
                _view.Rows.Clear()
                If _view.Columns.Count = 0 Then Return
                Dim cols = _view.Columns.Cast(Of DataGridViewColumn)().Select(Function(dc) CType(dc.Tag, UltraGridColumn)).ToList()
                Dim viewRows As New List(Of DataGridViewRow)
                For Each r In _rows.Items
                    Dim vr As New DataGridViewRow()
                    vr.CreateCells(_view)
                    If _rowHeight > 0 Then vr.Height = _rowHeight
                    For i = 0 To cols.Count - 1
                        vr.Cells(i).Value = ViewValue(r.GetCellValue(cols(i)))
                    Next
                    viewRows.Add(vr)
                Next
                _view.Rows.AddRange(viewRows.ToArray())
                For i = 0 To _rows.Count - 1
                    If _rows(i).Hidden Then _view.Rows(i).Visible = False
                Next
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
        End Sub

        Private Shared Function ViewValue(v As Object) As Object
            If TypeOf v Is Byte() Then Return Nothing
            Return v
        End Function

        Friend Sub RefreshRowView(row As UltraGridRow)
            Dim i = ViewRowOf(row)
            If i < 0 OrElse _viewDirty Then Return
            _syncing = True
            Try
                Dim vr = _view.Rows(i)
                For Each dc As DataGridViewColumn In _view.Columns
                    vr.Cells(dc.Index).Value = ViewValue(row.GetCellValue(CType(dc.Tag, UltraGridColumn)))
                Next
                _view.InvalidateRow(i)
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub RefreshCellView(cell As UltraGridCell)
            Dim i = ViewRowOf(cell.Row)
            If i < 0 OrElse _viewDirty OrElse Not _view.Columns.Contains(cell.Column.Key) Then Return
            _syncing = True
            Try
                _view.Rows(i).Cells(cell.Column.Key).Value = ViewValue(cell.Row.GetCellValue(cell.Column))
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
        End Sub

        Friend Sub RowHiddenChanged(row As UltraGridRow)
            Dim i = ViewRowOf(row)
            If i < 0 OrElse _viewDirty Then Return
            _syncing = True
            Try
                If row.Hidden AndAlso _view.CurrentCell IsNot Nothing AndAlso _view.CurrentCell.RowIndex = i Then _view.CurrentCell = Nothing
                _view.Rows(i).Visible = Not row.Hidden
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
        End Sub

        Friend Sub ScrollRowIntoView(row As UltraGridRow)
            Dim i = ViewRowOf(row)
            If i < 0 OrElse _viewDirty Then Return
            Try
                If Not _view.Rows(i).Displayed Then _view.FirstDisplayedScrollingRowIndex = i
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>The rows shown now (all visible rows while the grid has no window).</summary>
        Friend Function DisplayedRows() As List(Of UltraGridRow)
            Dim result As New List(Of UltraGridRow)
            If IsHandleCreated AndAlso Not _viewDirty AndAlso _view.Rows.Count = _rows.Count Then
                For i = 0 To _rows.Count - 1
                    If _view.Rows(i).Displayed Then result.Add(_rows(i))
                Next
                If result.Count > 0 Then Return result
            End If
            Return _rows.Items.Where(Function(r) Not r.Hidden).ToList()
        End Function

        Public ReadOnly Property ActiveRowScrollRegion As RowScrollRegion
            Get
                ' This is always the first scroll region. The real grid returns whichever region
                ' is active when the layout has several.
                Return _layout.RowScrollRegions(0)
            End Get
        End Property
        Public ReadOnly Property ActiveColScrollRegion As ColScrollRegion
            Get
                Return _layout.ColScrollRegions(0)
            End Get
        End Property

        Friend ReadOnly Property FirstDisplayedRow As UltraGridRow
            Get
                Return RowOfView(_view.FirstDisplayedScrollingRowIndex)
            End Get
        End Property

        Friend Sub AutoResizeColumns()
            Try
                _view.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Catch ex As Exception
            End Try
        End Sub
        Friend Sub AutoResizeColumn(col As UltraGridColumn)
            Try
                If _view.Columns.Contains(col.Key) Then _view.AutoResizeColumn(_view.Columns(col.Key).Index)
            Catch ex As Exception
            End Try
        End Sub
        Friend Sub AutoSizeRow(row As UltraGridRow)
            Dim i = ViewRowOf(row)
            If i >= 0 Then
                Try
                    _view.AutoResizeRow(i)
                Catch ex As Exception
                End Try
            End If
        End Sub

        Friend Function ElementAt(gridElement As UIElement, pt As Point) As UIElement
            Dim vp = _view.PointToClient(PointToScreen(pt))
            Dim hit = _view.HitTest(vp.X, vp.Y)
            If hit.Type = DataGridViewHitTestType.Cell OrElse hit.Type = DataGridViewHitTestType.RowHeader Then
                Dim row = RowOfView(hit.RowIndex)
                If row Is Nothing Then Return gridElement
                Dim rowRect = _view.GetRowDisplayRectangle(hit.RowIndex, False)
                Dim re As New RowUIElement(gridElement, rowRect, row)
                If hit.Type = DataGridViewHitTestType.RowHeader Then Return New RowSelectorUIElement(re, rowRect)
                Dim area As New RowCellAreaUIElement(re, rowRect)
                Dim col = CType(_view.Columns(hit.ColumnIndex).Tag, UltraGridColumn)
                Return New CellUIElement(area, _view.GetCellDisplayRectangle(hit.ColumnIndex, hit.RowIndex, False), row.Cells(col))
            End If
            If hit.Type = DataGridViewHitTestType.ColumnHeader Then
                Dim col = CType(_view.Columns(hit.ColumnIndex).Tag, UltraGridColumn)
                Return New HeaderUIElement(gridElement, _view.GetColumnDisplayRectangle(hit.ColumnIndex, False), col.Header)
            End If
            Return gridElement
        End Function

        ' ----- look -----
        Private Function Ov(Of T)(pick As Func(Of UltraGridOverride, T), isSet As Func(Of T, Boolean)) As T
            Dim b = pick(_layout.Bands(0).Override)
            If isSet(b) Then Return b
            Return pick(_layout.Override)
        End Function

        Private Function OvApp(name As String) As AppearanceBase
            Dim a = _layout.Bands(0).Override.PeekApp(name)
            If a IsNot Nothing Then Return a
            Return _layout.Override.PeekApp(name)
        End Function

        Private Shared Function Align(h As HAlign, fallback As DataGridViewContentAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HAlign.Left : Return DataGridViewContentAlignment.MiddleLeft
                Case HAlign.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case HAlign.Right : Return DataGridViewContentAlignment.MiddleRight
            End Select
            Return fallback
        End Function

        ''' <summary>A see-through colour shows what lies behind the grid: the first solid back colour of its parents.</summary>
        Private Function Solid(c As Color) As Color
            If c.A = 255 Then Return c
            Dim p = Parent
            While p IsNot Nothing AndAlso p.BackColor.A <> 255
                p = p.Parent
            End While
            Return If(p Is Nothing, SystemColors.Window, p.BackColor)
        End Function

        Protected Overrides Sub OnParentBackColorChanged(e As EventArgs)
            MyBase.OnParentBackColorChanged(e)
            LayoutChanged()
        End Sub

        Private Sub ApplyStyle(style As DataGridViewCellStyle, app As AppearanceBase, baseFont As Font)
            If app Is Nothing Then Return
            If app.HasBackColor Then style.BackColor = Solid(app.BackColor)
            If app.HasForeColor Then style.ForeColor = app.ForeColor
            Dim f = app.FontData.CreateFont(If(style.Font, baseFont))
            If f IsNot Nothing Then style.Font = f
            If app.TextHAlign <> HAlign.Default Then style.Alignment = Align(app.TextHAlign, style.Alignment)
        End Sub

        Private Sub ApplyLook()
            If _viewDirty Then Return
            _syncing = True
            Try
                Dim band = _layout.Bands(0)
                Dim baseApp = _layout.PeekApp("Appearance")
                If baseApp IsNot Nothing Then
                    If baseApp.HasBackColor Then _view.BackgroundColor = Solid(baseApp.BackColor) : _view.DefaultCellStyle.BackColor = Solid(baseApp.BackColor)
                    If baseApp.HasForeColor Then _view.DefaultCellStyle.ForeColor = baseApp.ForeColor
                    Dim f = baseApp.FontData.CreateFont(Font)
                    If f IsNot Nothing Then _view.Font = f
                End If
                ApplyStyle(_view.DefaultCellStyle, OvApp("RowAppearance"), _view.Font)
                ApplyStyle(_view.DefaultCellStyle, OvApp("CellAppearance"), _view.Font)
                ApplyStyle(_view.ColumnHeadersDefaultCellStyle, OvApp("HeaderAppearance"), _view.Font)
                ApplyStyle(_view.RowHeadersDefaultCellStyle, OvApp("RowSelectorAppearance"), _view.Font)
                Dim sel = OvApp("SelectedRowAppearance")
                If sel IsNot Nothing Then
                    If sel.HasBackColor Then _view.DefaultCellStyle.SelectionBackColor = sel.BackColor
                    If sel.HasForeColor Then _view.DefaultCellStyle.SelectionForeColor = sel.ForeColor
                End If
                _view.ColumnHeadersVisible = band.ColHeadersVisible
                _view.RowHeadersVisible = Ov(Function(o) o.RowSelectors, Function(v) v <> DefaultableBoolean.Default) <> DefaultableBoolean.False
                Dim click = Ov(Function(o) o.CellClickAction, Function(v) v <> CellClickAction.Default)
                _view.SelectionMode = If(click = CellClickAction.CellSelect OrElse click = CellClickAction.Edit OrElse click = CellClickAction.EditAndSelectText,
                                         DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                Dim st = RowSelectType()
                _view.MultiSelect = st = SelectType.Extended OrElse st = SelectType.ExtendedAutoDrag
                Dim allowUpdate = Ov(Function(o) o.AllowUpdate, Function(v) v <> DefaultableBoolean.Default) <> DefaultableBoolean.False
                Dim rowHeight = Ov(Function(o) o.DefaultRowHeight, Function(v) v > 0)
                Dim spacing = Ov(Function(o) o.RowSpacingBefore, Function(v) v > 0) + Ov(Function(o) o.RowSpacingAfter, Function(v) v > 0)
                Dim sizing = Ov(Function(o) o.RowSizing, Function(v) v <> RowSizing.Default)
                Dim multi = Ov(Function(o) o.CellMultiLine, Function(v) v <> DefaultableBoolean.Default)
                Dim wrapHeaders = Ov(Function(o) o.WrapHeaderText, Function(v) v <> DefaultableBoolean.Default)
                _view.ColumnHeadersDefaultCellStyle.WrapMode = If(wrapHeaders = DefaultableBoolean.True, DataGridViewTriState.True, DataGridViewTriState.False)
                Dim anyMulti = multi = DefaultableBoolean.True
                Dim fit = _layout.AutoFitStyle
                Dim lastVisible As DataGridViewColumn = Nothing
                For Each dc As DataGridViewColumn In _view.Columns
                    Dim c = CType(dc.Tag, UltraGridColumn)
                    dc.HeaderText = c.Header.Caption
                    dc.Visible = Not c.Hidden
                    dc.DisplayIndex = Math.Min(band.Columns.Order.IndexOf(c), _view.Columns.Count - 1)
                    dc.ReadOnly = Not ColumnEditable(c)
                    dc.DefaultCellStyle = New DataGridViewCellStyle()
                    If Not String.IsNullOrEmpty(c.Format) Then dc.DefaultCellStyle.Format = c.Format
                    ApplyStyle(dc.DefaultCellStyle, c.PeekApp("CellAppearance"), _view.Font)
                    If c.CellMultiLine = DefaultableBoolean.True OrElse (c.CellMultiLine = DefaultableBoolean.Default AndAlso multi = DefaultableBoolean.True) Then
                        dc.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        anyMulti = True
                    End If
                    dc.HeaderCell.Style = New DataGridViewCellStyle()
                    ApplyStyle(dc.HeaderCell.Style, c.Header.PeekApp("Appearance"), _view.Font)
                    If fit = AutoFitStyle.ResizeAllColumns Then
                        dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                        dc.FillWeight = Math.Max(1, c.Width)
                    Else
                        dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
                        dc.Width = Math.Max(5, c.Width)
                    End If
                    If dc.Visible AndAlso (lastVisible Is Nothing OrElse dc.DisplayIndex > lastVisible.DisplayIndex) Then lastVisible = dc
                Next
                If fit = AutoFitStyle.ExtendLastColumn AndAlso lastVisible IsNot Nothing Then lastVisible.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                ' headers as high as their font (the view's own header sizing leaves them at its default height)
                Dim headerHeight = If(_view.ColumnHeadersDefaultCellStyle.Font, _view.Font).Height
                For Each dc As DataGridViewColumn In _view.Columns
                    If dc.Visible AndAlso dc.HeaderCell.Style.Font IsNot Nothing Then headerHeight = Math.Max(headerHeight, dc.HeaderCell.Style.Font.Height)
                Next
                _view.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                _view.ColumnHeadersHeight = headerHeight + 8
                ' rows as high as the layout asks, and never lower than their largest font
                Dim fontHeight = If(_view.DefaultCellStyle.Font, _view.Font).Height
                For Each dc As DataGridViewColumn In _view.Columns
                    If dc.Visible AndAlso dc.DefaultCellStyle.Font IsNot Nothing Then fontHeight = Math.Max(fontHeight, dc.DefaultCellStyle.Font.Height)
                Next
                _rowHeight = Math.Max(rowHeight, fontHeight + 6) + spacing
                _view.RowTemplate.Height = _rowHeight
                For Each vr As DataGridViewRow In _view.Rows
                    If vr.Height < _rowHeight Then vr.Height = _rowHeight
                Next
                _view.AutoSizeRowsMode = If(anyMulti AndAlso (sizing = RowSizing.AutoFree OrElse sizing = RowSizing.AutoFixed OrElse sizing = RowSizing.Default),
                                            DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
            ApplyCaption()
        End Sub

        Private Sub ApplyCaption()
            If _caption Is Nothing Then Return
            Dim show = Not String.IsNullOrEmpty(Text) AndAlso _layout.CaptionVisible <> DefaultableBoolean.False
            _caption.Text = Text
            _caption.Visible = show
            Dim app = _layout.PeekApp("CaptionAppearance")
            If app IsNot Nothing Then
                If app.HasBackColor AndAlso app.BackColor.A = 255 Then _caption.BackColor = app.BackColor
                If app.HasForeColor Then _caption.ForeColor = app.ForeColor
                Dim f = app.FontData.CreateFont(Font)
                If f IsNot Nothing Then _caption.Font = f
            End If
        End Sub

        Friend Shared Function FormatValue(v As Object, column As UltraGridColumn) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return If(column.NullText, "")
            If Not String.IsNullOrEmpty(column.Format) AndAlso TypeOf v Is IFormattable Then
                Return CType(v, IFormattable).ToString(column.Format, If(column.FormatInfo, System.Globalization.CultureInfo.CurrentCulture))
            End If
            Return v.ToString()
        End Function

        Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim row = RowOfView(e.RowIndex)
            Dim col = TryCast(_view.Columns(e.ColumnIndex).Tag, UltraGridColumn)
            If row Is Nothing OrElse col Is Nothing Then Return
            Dim cell = row.Cells.Peek(col)
            For Each app In {If(cell Is Nothing, Nothing, cell.PeekApp("Appearance")), row.PeekApp("CellAppearance"), row.PeekApp("Appearance")}
                If app Is Nothing Then Continue For
                If app.HasBackColor AndAlso app.BackColor.A = 255 Then e.CellStyle.BackColor = app.BackColor
                If app.HasForeColor Then e.CellStyle.ForeColor = app.ForeColor
                Dim f = app.FontData.CreateFont(e.CellStyle.Font)
                If f IsNot Nothing Then e.CellStyle.Font = f
                ' Only the first appearance found among the cell's, the row's cell appearance and
                ' the row's own is applied, and a see-through back colour is dropped. The real
                ' grid resolves each property separately, so a row's back colour still shows under
                ' a cell appearance that sets only a fore colour.
                Exit For
            Next
            If cell IsNot Nothing Then
                Dim ba = cell.PeekApp("ButtonAppearance")
                If ba IsNot Nothing AndAlso ba.HasBackColor Then e.CellStyle.BackColor = ba.BackColor
                If ba IsNot Nothing AndAlso ba.HasForeColor Then e.CellStyle.ForeColor = ba.ForeColor
            End If
            If e.Value IsNot Nothing AndAlso Not TypeOf e.Value Is Boolean AndAlso Not TypeOf _view.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                e.Value = FormatValue(e.Value, col)
                e.FormattingApplied = True
            End If
        End Sub

        ''' <summary>Button cells with a ButtonAppearance colour are painted here (the view's own button ignores it).</summary>
        Private Sub View_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not TypeOf _view.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then Return
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            Dim ba = If(cell Is Nothing, Nothing, cell.PeekApp("ButtonAppearance"))
            If ba Is Nothing OrElse Not ba.HasBackColor Then Return
            e.PaintBackground(e.ClipBounds, False)
            Dim r = e.CellBounds
            r.Inflate(-2, -2)
            Using b As New SolidBrush(ba.BackColor)
                e.Graphics.FillRectangle(b, r)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
            Dim text = If(e.FormattedValue Is Nothing, "", e.FormattedValue.ToString())
            TextRenderer.DrawText(e.Graphics, text, If(e.CellStyle.Font, _view.Font), r, If(ba.HasForeColor, ba.ForeColor, e.CellStyle.ForeColor),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            e.Handled = True
        End Sub

        ' ----- user actions in the view -----
        Private Function CellAt(rowIndex As Integer, colIndex As Integer) As UltraGridCell
            If rowIndex < 0 OrElse colIndex < 0 Then Return Nothing
            Dim row = RowOfView(rowIndex)
            Dim col = TryCast(_view.Columns(colIndex).Tag, UltraGridColumn)
            If row Is Nothing OrElse col Is Nothing Then Return Nothing
            Return row.Cells(col)
        End Function

        Private Sub View_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            If cell IsNot Nothing Then RaiseEvent ClickCell(Me, New ClickCellEventArgs(cell))
        End Sub

        Private Sub View_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.ColumnIndex < 0 OrElse Not TypeOf _view.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then Return
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            If cell IsNot Nothing Then RaiseEvent ClickCellButton(Me, New CellEventArgs(cell))
        End Sub

        Private Sub View_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim row = RowOfView(e.RowIndex)
            If row Is Nothing Then Return
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            If cell IsNot Nothing Then RaiseEvent DoubleClickCell(Me, New DoubleClickCellEventArgs(cell))
            RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(row, If(e.ColumnIndex < 0, RowArea.RowSelectorArea, RowArea.Cells)))
        End Sub

        Private Sub View_HeaderDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim col = TryCast(_view.Columns(e.ColumnIndex).Tag, UltraGridColumn)
            If col IsNot Nothing Then RaiseEvent DoubleClickHeader(Me, New DoubleClickHeaderEventArgs(col.Header))
        End Sub

        ''' <summary>
        ''' Edit mode follows the cell's own Activation: AllowEdit edits, NoEdit enters edit mode with a read-only
        ''' text, ActivateOnly and Disabled (and NoEdit outside a text cell) don't enter it.
        ''' </summary>
        Private Sub View_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            If cell IsNot Nothing AndAlso cell.Activation <> Activation.AllowEdit AndAlso
                Not (cell.Activation = Activation.NoEdit AndAlso TypeOf _view.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn) Then
                e.Cancel = True
                Return
            End If
            If _syncing Then Return
            Dim ce As New CancelEventArgs()
            RaiseEvent BeforeEnterEditMode(Me, ce)
            If ce.Cancel Then e.Cancel = True : Return
            RaiseEvent AfterEnterEditMode(Me, EventArgs.Empty)
        End Sub

        Private Sub View_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim cell = CellAt(_view.CurrentCell.RowIndex, _view.CurrentCell.ColumnIndex)
            Dim box = TryCast(e.Control, TextBoxBase)
            If cell IsNot Nothing AndAlso box IsNot Nothing Then box.ReadOnly = cell.Activation <> Activation.AllowEdit
        End Sub

        ''' <summary>
        ''' Ending an edit in the view raises only AfterExitEditMode. BeforeExitEditMode comes only
        ''' from PerformAction(ExitEditMode), whereas the real grid raises it before every exit and
        ''' lets a handler keep the cell in edit mode.
        ''' </summary>
        Private Sub View_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
            If _syncing Then Return
            RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
        End Sub

        Private Sub View_DirtyStateChanged(sender As Object, e As EventArgs)
            If _view.IsCurrentCellDirty AndAlso TypeOf _view.CurrentCell Is DataGridViewCheckBoxCell Then
                _view.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        Private Sub View_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _syncing Then Return
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            If cell Is Nothing Then Return
            RaiseEvent CellChange(Me, New CellEventArgs(cell))
            ' The view's edit is being committed: handlers that commit the row meanwhile don't end it again.
            _viewCommitting = True
            Try
                cell.Row.SetCellValue(cell.Column, _view.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, True)
                ' Every committed cell edit in the view raises AfterRowUpdate at once, whatever
                ' UpdateMode holds. The real grid raises it only when the row's changes are
                ' committed, by default on leaving the row or the grid.
                RaiseEvent AfterRowUpdate(Me, New RowEventArgs(cell.Row))
            Catch ex As Exception
                Dim de As New CellDataErrorEventArgs(False)
                RaiseEvent CellDataError(Me, de)
                RaiseEvent [Error](Me, New ErrorEventArgs(ex, New DataErrorInfo(ex, cell, cell.Row)))
                RefreshCellView(cell)
                RaiseEvent AfterCellCancelUpdate(Me, New CellEventArgs(cell))
            Finally
                _viewCommitting = False
            End Try
        End Sub

        Private Sub View_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            RaiseEvent CellDataError(Me, New CellDataErrorEventArgs(False))
            If cell IsNot Nothing Then RaiseEvent AfterCellCancelUpdate(Me, New CellEventArgs(cell))
        End Sub

        Private Sub View_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If _syncing OrElse _layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns Then Return
            Dim c = TryCast(e.Column.Tag, UltraGridColumn)
            If c IsNot Nothing Then
                _syncing = True
                c.Width = e.Column.Width
                _syncing = False
            End If
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If _view.CanFocus Then _view.Focus()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            LayoutChanged()
        End Sub

        ' ----- ISupportInitialize -----
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            If _dataSource IsNot Nothing Then
                Bind()
            Else
                _viewDirty = True
                RebuildView()
            End If
        End Sub

    End Class

End Namespace
