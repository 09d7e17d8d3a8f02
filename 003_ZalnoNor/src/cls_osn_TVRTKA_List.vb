''' <summary>
''' Holds a list table and view, plus a sort index, sort description and search text.
''' </summary>
Public Class cls_osn_TVRTKA_List

    Public Lista_DTable As DataTable
    Public Lista_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String
    Public Filter_Search_Text As String


End Class
