' ===== Stand-in for Infragistics (UltraGrid events): a plain stand-in written from the suite's callers =====
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public ReadOnly Property Layout As UltraGridLayout
        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property ReInitialize As Boolean
        Public Sub New(row As UltraGridRow, reInitialize As Boolean)
            Me.Row = row
            Me.ReInitialize = reInitialize
        End Sub
    End Class

    Public Class RowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class CancelableRowEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Row As UltraGridRow
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class CellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cell As UltraGridCell
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class

    Public Class CancelableCellEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Cell As UltraGridCell
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class

    Public Class ClickCellEventArgs
        Inherits CellEventArgs
        Public Sub New(cell As UltraGridCell)
            MyBase.New(cell)
        End Sub
    End Class

    Public Class DoubleClickCellEventArgs
        Inherits CellEventArgs
        Public Sub New(cell As UltraGridCell)
            MyBase.New(cell)
        End Sub
    End Class

    Public Enum RowArea
        Cells = 0
        RowSelectorArea = 1
        PreviewArea = 2
        Other = 3
    End Enum

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property RowArea As RowArea
        Public Sub New(row As UltraGridRow, area As RowArea)
            Me.Row = row
            Me.RowArea = area
        End Sub
    End Class

    Public Class DoubleClickHeaderEventArgs
        Inherits EventArgs
        Public ReadOnly Property Header As HeaderBase
        Public Sub New(header As HeaderBase)
            Me.Header = header
        End Sub
    End Class

    Public Class BeforeCellUpdateEventArgs
        Inherits CancelableCellEventArgs
        Public ReadOnly Property NewValue As Object
        Public Sub New(cell As UltraGridCell, newValue As Object)
            MyBase.New(cell)
            Me.NewValue = newValue
        End Sub
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Type As Type
        Public Sub New(type As Type)
            Me.Type = type
        End Sub
    End Class

    Public Class BeforeSelectChangeEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Type As Type
        Public ReadOnly Property NewSelections As Selected
        Public Sub New(type As Type, newSelections As Selected)
            Me.Type = type
            Me.NewSelections = newSelections
        End Sub
    End Class

    Public Class BeforeRowsDeletedEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Rows As UltraGridRow()
        Public Property DisplayPromptMsg As Boolean
        Public Sub New(rows As UltraGridRow(), displayPrompt As Boolean)
            Me.Rows = rows
            DisplayPromptMsg = displayPrompt
        End Sub
    End Class

    Public Class BeforeExitEditModeEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property ForceExit As Boolean
        Public ReadOnly Property CancellingEditOperation As Boolean
        Public Sub New(forceExit As Boolean, cancelling As Boolean)
            Me.ForceExit = forceExit
            CancellingEditOperation = cancelling
        End Sub
    End Class

    Public Class CellDataErrorEventArgs
        Inherits EventArgs
        Public Property ForceExit As Boolean
        Public Property RaiseErrorEvent As Boolean = True
        Public Property RestoreOriginalValue As Boolean = True
        Public Property StayInEditMode As Boolean = True
        Public Sub New(forceExit As Boolean)
            Me.ForceExit = forceExit
        End Sub
    End Class

    Public Class DataErrorInfo
        Public ReadOnly Property Cell As UltraGridCell
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Exception As Exception
        Public ReadOnly Property ErrorText As String
        Public Sub New(ex As Exception, cell As UltraGridCell, row As UltraGridRow)
            Exception = ex
            Me.Cell = cell
            Me.Row = row
            ErrorText = If(ex Is Nothing, "", ex.Message)
        End Sub
    End Class

    Public Enum ErrorType
        Generic = 0
        Data = 1
        MaskValidation = 2
        Printing = 3
        Export = 4
    End Enum

    Public Class ErrorEventArgs
        Inherits CancelEventArgs
        Public Property ErrorText As String
        Public ReadOnly Property ErrorType As ErrorType
        Public ReadOnly Property DataErrorInfo As DataErrorInfo
        Public ReadOnly Property Exception As Exception
        Public Sub New(ex As Exception, info As DataErrorInfo)
            Exception = ex
            DataErrorInfo = info
            ' ErrorType is always Data in this stub, whatever exception is passed, unlike
            ' Infragistics, where it gives the kind of error, such as mask validation, printing or
            ' export.
            ErrorType = ErrorType.Data
            ErrorText = If(ex Is Nothing, "", ex.Message)
        End Sub
    End Class

    Public Class BeforeSortChangeEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Band As UltraGridBand
        Public Sub New(band As UltraGridBand)
            Me.Band = band
        End Sub
    End Class

    Public Class BandEventArgs
        Inherits EventArgs
        Public ReadOnly Property Band As UltraGridBand
        Public Sub New(band As UltraGridBand)
            Me.Band = band
        End Sub
    End Class

    Public Delegate Sub InitializeLayoutEventHandler(sender As Object, e As InitializeLayoutEventArgs)
    Public Delegate Sub InitializeRowEventHandler(sender As Object, e As InitializeRowEventArgs)
    Public Delegate Sub CellEventHandler(sender As Object, e As CellEventArgs)
    Public Delegate Sub RowEventHandler(sender As Object, e As RowEventArgs)
    Public Delegate Sub ClickCellEventHandler(sender As Object, e As ClickCellEventArgs)

End Namespace
