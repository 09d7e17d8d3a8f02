''' <summary>
''' Holds one listing's state: a start and end date, a DataTable with a DataView over it, a single
''' running total that the constructor sets to zero, and the chosen sort index and description.
''' </summary>
Public Class cls_preg_Racuni_FISK_PARAGON_List

    Public Selected_Day_START As Date
    Public Selected_Day_END As Date

    Public ListaRacuna_DTable As System.Data.DataTable
    Public ListaRacuna_DView As System.Data.DataView

    Public TOT_Total As Double

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Sub New()
        'Init Calculation Data
        TOT_Total = 0
    End Sub

End Class
