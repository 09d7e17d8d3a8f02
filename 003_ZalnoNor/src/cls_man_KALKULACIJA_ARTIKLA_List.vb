''' <summary>
''' Plain data holder for an article-calculation list: a table, a view over it, and the current sort
''' index and description.
''' </summary>
Public Class cls_man_KALKULACIJA_ARTIKLA_List

    'PUBLIC DATA--------------------------------------------------------------
    Public Lista_DTable As System.Data.DataTable
    Public Lista_DView As System.Data.DataView


    'SORTORANJE--------------------------------------------------------------
    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""


End Class
