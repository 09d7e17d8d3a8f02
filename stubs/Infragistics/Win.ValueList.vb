' ===== Stand-in for Infragistics (Infragistics.Win.ValueList): a plain stand-in written from the suite's callers =====
' Lists of value / display-text pairs, as the combo editors and grid columns use them.
Namespace Infragistics.Win

    Public Enum ValueListSortStyle
        None = 0
        Ascending = 1
        Descending = 2
        AscendingByValue = 3
        DescendingByValue = 4
    End Enum

    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String
        Public Property Tag As Object
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property Enabled As Boolean = True
        Public Property CheckState As CheckState
        Friend ValueListObject As ValueList
        Public Sub New()
        End Sub
        Public Sub New(dataValue As Object)
            Me.New(dataValue, If(dataValue Is Nothing, "", dataValue.ToString()))
        End Sub
        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property ListObject As Object
            Get
                Return DataValue
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                If ValueListObject Is Nothing Then Return -1
                Return ValueListObject.ValueListItems.IndexOf(Me)
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)
        Friend Owner As ValueList
        Friend Event Changed As EventHandler

        Public Overloads Function Add(dataValue As Object) As ValueListItem
            Return Add(dataValue, If(dataValue Is Nothing, "", dataValue.ToString()))
        End Function
        Public Overloads Function Add(dataValue As Object, displayText As String) As ValueListItem
            Dim it As New ValueListItem(dataValue, displayText)
            MyBase.Add(it)
            Return it
        End Function
        Public Sub AddRange(items As ValueListItem())
            For Each it In items
                MyBase.Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As ValueListItem)
            item.ValueListObject = Owner
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As ValueListItem)
            item.ValueListObject = Owner
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Function All() As Object()
            Return Me.Cast(Of Object)().ToArray()
        End Function
    End Class

    Public Class ValueList
        Private ReadOnly _items As New ValueListItemsCollection()
        Public Sub New()
            _items.Owner = Me
        End Sub
        Public Sub New(key As String)
            Me.New()
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property DisplayStyle As ValueListDisplayStyle
        Public Property SortStyle As ValueListSortStyle
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property MaxDropDownItems As Integer = 8
        Public Property Tag As Object
        Public ReadOnly Property ValueListItems As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property
        Public Function FindByDataValue(value As Object) As ValueListItem
            Return _items.FirstOrDefault(Function(i) Object.Equals(i.DataValue, value) OrElse (i.DataValue IsNot Nothing AndAlso value IsNot Nothing AndAlso i.DataValue.ToString() = value.ToString()))
        End Function
        Public Function GetText(value As Object) As String
            Dim it = FindByDataValue(value)
            Return If(it Is Nothing, If(value Is Nothing, "", value.ToString()), it.DisplayText)
        End Function
    End Class

    Public Class ValueListsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueList)
        ''' <summary>
        ''' Adding a key that is already present gives a second list with that key here, unlike
        ''' Infragistics, whose keyed collections throw on a duplicate key; the key indexer below
        ''' then only ever returns the first of them.
        ''' </summary>
        Public Overloads Function Add(key As String) As ValueList
            Dim v As New ValueList(key)
            MyBase.Add(v)
            Return v
        End Function
        ''' <summary>
        ''' The key match ignores case, as in Infragistics, but a missing key gives Nothing in this
        ''' stub, where Infragistics throws; Exists depends on that Nothing.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(key As String) As ValueList
            Get
                Return Me.FirstOrDefault(Function(v) String.Equals(v.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Item(key) IsNot Nothing
        End Function
    End Class

End Namespace
