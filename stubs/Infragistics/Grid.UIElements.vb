' ===== Stand-in for Infragistics (UltraGrid elements): a plain stand-in written from the suite's callers =====
Imports System.Drawing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Only rows, row selectors, cells and column headers of band 0 are hit, and any other point
    ''' gives the grid element itself; the real grid also resolves child-band rows and smaller
    ''' elements such as scrollbars.
    ''' </summary>
    Public Class UltraGridUIElement
        Inherits UIElement
        Private ReadOnly _grid As UltraGrid
        Public Sub New(grid As UltraGrid)
            MyBase.New(Nothing, If(grid Is Nothing, Rectangle.Empty, grid.ClientRectangle), grid)
            _grid = grid
        End Sub
        Public Overrides ReadOnly Property Control As Control
            Get
                Return _grid
            End Get
        End Property
        ''' <summary>The cell (in its row) or header under a point in the grid's client coordinates.</summary>
        Public Overrides Function ElementFromPoint(point As Point) As UIElement
            If _grid Is Nothing Then Return Nothing
            Return _grid.ElementAt(Me, point)
        End Function
    End Class

    Public Class GridUIElement
        Inherits UltraGridUIElement
        Public Sub New(grid As UltraGrid)
            MyBase.New(grid)
        End Sub
    End Class

    Public Class RowUIElement
        Inherits UIElement
        Public Sub New(parent As UIElement, rect As Rectangle, row As UltraGridRow)
            MyBase.New(parent, rect, row)
        End Sub
        Public ReadOnly Property Row As UltraGridRow
            Get
                Return CType(GetContext(GetType(UltraGridRow)), UltraGridRow)
            End Get
        End Property
    End Class

    Public Class RowCellAreaUIElement
        Inherits UIElement
        Public Sub New(parent As UIElement, rect As Rectangle)
            MyBase.New(parent, rect)
        End Sub
    End Class

    Public Class CellUIElement
        Inherits UIElement
        Public Sub New(parent As UIElement, rect As Rectangle, cell As UltraGridCell)
            MyBase.New(parent, rect, cell, cell.Column)
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
            Get
                Return CType(GetContext(GetType(UltraGridCell)), UltraGridCell)
            End Get
        End Property
    End Class

    Public Class RowSelectorUIElement
        Inherits UIElement
        Public Sub New(parent As UIElement, rect As Rectangle)
            MyBase.New(parent, rect)
        End Sub
    End Class

    Public Class HeaderUIElement
        Inherits UIElement
        Public Sub New(parent As UIElement, rect As Rectangle, header As HeaderBase)
            MyBase.New(parent, rect, header, header.Column)
        End Sub
        Public ReadOnly Property Header As HeaderBase
            Get
                Return CType(GetContext(GetType(HeaderBase)), HeaderBase)
            End Get
        End Property
    End Class

End Namespace
