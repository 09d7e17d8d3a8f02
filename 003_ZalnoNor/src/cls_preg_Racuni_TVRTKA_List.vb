''' <summary>
''' Holds a day range, a Tvrtka_Obj, a result table and view, TOT_Total starting at 0, and a sort
''' index with description.
''' </summary>
Public Class cls_preg_Racuni_TVRTKA_List
    Public Selected_Day_START As Date
    Public Selected_Day_END As Date

    Public Tvrtka_Obj As cls_osn_TVRTKA_Item

    Public ListaRacuna_DTable As DataTable
    Public ListaRacuna_DView As DataView
    Public TOT_Total As Double = 0
    Public SortBy_Index As Integer
    Public SortBy_Description As String
End Class
