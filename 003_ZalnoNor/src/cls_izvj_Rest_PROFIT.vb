' Plain data holder for a profit result over a start-to-end date range: two other report objects,
' two base figures and a total, with no methods.
Imports System.Data.OleDb
Imports Infragistics.Documents.Excel


Public Class cls_izvj_Rest_PROFIT

    Public Selected_Day_Start As DateTime
    Public Selected_Day_End As DateTime


    Public Res_UTROSAK_SIROVINE_Obj As cls_izvj_Mat_UTROSAK_SIROVINE
    Public ResObj_FIN_VRSTE_PLACANJA1 As cls_izvj_Fin_VRSTE_PLACANJA


    Public Osnovica_PROMET_BEZ_REPREZENTACIJA As Double
    Public Osnovica_PROMET As Double

    Public Total_PROFIT As Double


End Class
