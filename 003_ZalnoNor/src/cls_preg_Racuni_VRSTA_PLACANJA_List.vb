''' <summary>
''' Holds a day range plus a NacinPlacanja ID and name, a result table and view, TOT_Total starting
''' at 0, and a sort index with description.
''' </summary>
Public Class cls_preg_Racuni_VRSTA_PLACANJA_List
    Public Selected_Day_START As Date
    Public Selected_Day_END As Date

    Public NacinPlacanja_ID As Integer
    Public NacinPlacanja_Name As String

    Public ListaRacuna_DTable As DataTable
    Public ListaRacuna_DView As DataView
    Public TOT_Total As Double = 0
    Public SortBy_Index As Integer
    Public SortBy_Description As String
End Class
