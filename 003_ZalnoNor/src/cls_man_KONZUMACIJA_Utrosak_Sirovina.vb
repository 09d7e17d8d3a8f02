''' <summary>
''' Holds a start and end time, a result DataTable with its DataView, and the chosen sort index and
''' description; it has no logic.
''' </summary>
Public Class cls_man_KONZUMACIJA_Utrosak_Sirovina

    Public var_UseTime_Start As DateTime
    Public var_UseTime_end As DateTime
    Public Result_DTable As DataTable
    Public Result_DView As DataView
    '_____SORT & VIEW________
    Public SortBy_Index As Integer
    Public SortBy_Description As String

End Class
