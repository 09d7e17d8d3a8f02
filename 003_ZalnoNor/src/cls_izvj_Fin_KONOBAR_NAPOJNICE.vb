''' <summary>
''' Holds a report's state in public fields (period and chart type, a selected day with its start
''' and end, KONOBAR_ID and KONOBAR_NAME, two DataTables and a Double total), with no logic of its
''' own.
''' </summary>
Public Class cls_izvj_Fin_KONOBAR_NAPOJNICE

    Public enum_PeriodType As mod_CONSTANTS.Enum_Period_Type
    Public CurGrafDisplayType As mod_CONSTANTS.Enum_ChartType


    Public SelectedDay As Date
    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date

    Public KONOBAR_ID As Integer
    Public KONOBAR_NAME As String

    Public NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable As DataTable
    Public NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable As DataTable

    Public tot_TOTAL As Double

End Class
