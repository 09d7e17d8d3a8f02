''' <summary>
''' Invoice list as a table and a view. Both TOT totals start at zero.
''' </summary>
Public Class cls_preg_Racuni_MAIN
    Public ListaRacuna_DTable As DataTable
    Public ListaRacuna_DView As DataView
    Public TOT_Total_RACUNI As Double = 0.0
    Public TOT_Total_NAPOJNICE As Double = 0.0
    Public SortBy_Index As Integer
    Public SortBy_Description As String

End Class
