''' <summary>
''' Holds a START/END day range, a result table with its view, TOT_Total starting at 0, and a sort
''' choice.
''' </summary>
Public Class cls_preg_Racuni_KARTICE_List
    Public Selected_Day_START As Date
    Public Selected_Day_END As Date

    Public ListaRacuna_DTable As DataTable
    Public ListaRacuna_DView As DataView
    Public TOT_Total As Double = 0
    Public SortBy_Index As Integer
    Public SortBy_Description As String

End Class
