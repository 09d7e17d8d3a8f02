''' <summary>
''' Holds a list table and its view, plus a sort index and description, a main filter index,
''' description and text, and a search text.
''' </summary>
Public Class cls_osn_KONOBAR_List

    Public Lista_DTable As DataTable
    Public Lista_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String
    Public Filter_Main_Index As Integer
    Public Filter_Main_Description As String
    Public Filter_Main_Text As String
    Public Filter_Search_Text As String


End Class
