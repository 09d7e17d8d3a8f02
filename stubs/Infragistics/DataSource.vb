' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinDataSource): a plain stand-in written from the suite's callers =====
' A data source declared in the designer: its band's columns make a table a grid can bind to.
Namespace Infragistics.Win.UltraWinDataSource

    ''' <summary>
    ''' Turns the band's declared columns into a DataTable the first time Rows or GetList is read. A
    ''' grid binds through IListSource to that table's default view. Columns added to the band after
    ''' that first read never reach the table.
    ''' </summary>
    Public Class UltraDataColumn
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property DataType As Type = GetType(String)
        Public Property DefaultValue As Object
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class UltraDataColumnsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraDataColumn)
        Public Sub AddRange(columns As Object())
            For Each c In columns.OfType(Of UltraDataColumn)()
                Add(c)
            Next
        End Sub
        Public Overloads Function Add(key As String, Optional dataType As Type = Nothing) As UltraDataColumn
            Dim c As New UltraDataColumn(key) With {.DataType = If(dataType, GetType(String))}
            MyBase.Add(c)
            Return c
        End Function
    End Class

    Public Class UltraDataBandsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraDataBand)
        Public Sub AddRange(bands As Object())
            For Each b In bands.OfType(Of UltraDataBand)()
                Add(b)
            Next
        End Sub
    End Class

    Public Class UltraDataBand
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public ReadOnly Property Columns As New UltraDataColumnsCollection()
        Public ReadOnly Property ChildBands As New UltraDataBandsCollection()
    End Class

    Public Class UltraDataSource
        Inherits Component
        Implements IListSource, ISupportInitialize

        Private _table As DataTable

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Band As New UltraDataBand("Band 0")

        ''' <summary>The rows: a table with the band's columns, made on first use.</summary>
        Public ReadOnly Property Rows As DataRowCollection
            Get
                Return Table.Rows
            End Get
        End Property

        Private ReadOnly Property Table As DataTable
            Get
                If _table Is Nothing Then
                    _table = New DataTable(Band.Key)
                    For Each c In Band.Columns
                        _table.Columns.Add(c.Key, c.DataType)
                    Next
                End If
                Return _table
            End Get
        End Property

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property
        Public Function GetList() As IList Implements IListSource.GetList
            Return Table.DefaultView
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
