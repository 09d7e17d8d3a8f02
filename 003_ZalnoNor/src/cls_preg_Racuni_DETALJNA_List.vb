''' <summary>
''' Criteria and results for the detailed invoice list: period, day or invoice-number range, data
''' views, tax summary, and TOT totals that start at zero.
''' </summary>
Public Class cls_preg_Racuni_DETALJNA_List
    Public enum_PeriodType As Enum_Period_Type
    Public PrintOption As Integer
    Public Selected_Day As DateTime

    Public Selected_Day_START As DateTime
    Public Selected_Day_END As DateTime

    Public BrRacuna_START As Integer
    Public BrRacuna_END As Integer

    Public ListaRacuna_StavkeDetails_Dview As DataView
    Public ListaRacuna_Zaglavlje_DView As DataView
    Public ListaRacuna_DSet As DataSet

    Public RekapitulacijaPoreza As DataTable

    Public TOT_Osnovica As Double = 0.0
    Public TOT_Total As Double = 0.0
    Public TOT_Total_PDV As Double = 0.0
    Public TOT_Total_PNP As Double = 0.0

    Public SortBy_Index As Integer
    Public SortBy_Description As String
End Class
