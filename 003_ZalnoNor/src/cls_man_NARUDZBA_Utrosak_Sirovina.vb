''' <summary>
''' Holds a query object together with its result table, view of that table and the chosen sort
''' index and description.
''' </summary>
Public Class cls_man_NARUDZBA_Utrosak_Sirovina

    Public QueryObj As cls_man_NARUDZBA_Utrosak_Sirovina_Query
    Public Result_DTable As DataTable
    Public Result_DView As DataView
    Public SortBy_Index As Integer
    Public SortBy_Description As String

End Class
