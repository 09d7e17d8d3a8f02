''' <summary>
''' Holds a list table and view with sort, filter and search settings, plus query inputs: a name,
''' two Boolean restrictions and an IS_ACTIVE integer that defaults to -1. The class applies none of
''' them itself.
''' </summary>
Public Class cls_osn_SIROVINA_List

    Public Query_SIROVINA_NAME As String = ""
    Public Query_ONLY_ROBA As Boolean = False
    Public Query_ONLY_TROSAK As Boolean = False

    Public Query_IS_ACTIVE As Integer = -1

    Public Lista_DTable As DataTable
    Public Lista_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String
    Public Filter_Main_Index As Integer
    Public Filter_Main_Description As String
    Public Filter_Main_Text As String
    Public Filter_Search_Text As String

End Class
