''' <summary>
''' Method-less holder for a start and end time, a result table with its view, a zero-initialised
''' Double total, and sort settings.
''' </summary>
Public Class cls_man_KONZUMACIJA_Utrosak_Artikala

    Public var_UseTime_Start As DateTime
    Public var_UseTime_end As DateTime
    Public Result_DTable As DataTable
    Public Result_DView As DataView
    '_____SORT & VIEW________
    Public TOT_Total As Double = 0
    Public SortBy_Index As Integer
    Public SortBy_Description As String

End Class
