' Bundles a list's table and view with the chosen sort, the main filter (index, description, text)
' and a search text, and has no logic.
Option Explicit On
Option Strict On

Public Class cls_osn_List

    Public Lista_DTable As DataTable
    Public Lista_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Filter_Main_Index As Integer
    Public Filter_Main_Description As String
    Public Filter_Main_Text As String

    Public Filter_Search_Text As String

End Class
