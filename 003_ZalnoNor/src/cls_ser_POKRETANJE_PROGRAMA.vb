''' <summary>
''' Holds a date range, a result table and view, and a sort choice.
''' </summary>
Public Class cls_ser_POKRETANJE_PROGRAMA
    Public Selected_Day_Start As DateTime
    Public Selected_Day_End As DateTime
    Public ResultDTable As DataTable
    Public ResultDView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String
End Class
