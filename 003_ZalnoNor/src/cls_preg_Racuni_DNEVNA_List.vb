''' <summary>
''' Holds a selected day, a DataTable with a separate DataView field, a total starting at 0, and the
''' sort choice as an index with its description.
''' </summary>
Public Class cls_preg_Racuni_DNEVNA_List
    Public Selected_Day As Date
    'GLAVNA LISTA ZAKLJUČENIH RAČUNA
    Public ListaRacuna_DTable As DataTable
    Public ListaRacuna_DView As DataView
    Public TOT_Total As Double = 0
    'SORT
    Public SortBy_Index As Integer
    Public SortBy_Description As String
End Class
