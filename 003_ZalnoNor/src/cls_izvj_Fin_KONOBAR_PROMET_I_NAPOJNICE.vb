''' <summary>
''' Holds the inputs and results of one waiter's turnover and tips report. All fields are public and
''' filled by the caller.
''' </summary>
Public Class cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE
    '
    ' Init
    '
    Public enum_PeriodType As Enum_Period_Type
    Public CurGrafDisplayType As Enum_ChartType
    '
    ' Period
    '
    Public SelectedDay As DateTime
    ''' <summary>
    ''' Start and end bound the reported period.
    ''' </summary>
    Public SelectedDay_Start As DateTime
    Public SelectedDay_End As DateTime
    '
    'KONOBAR INFO
    '
    Public KONOBAR_ID As Int32
    Public KONOBAR_NAME As String
    '
    ' Promet i napojnica po vrstama placanja; osnovno; nema sys tipova placanja, prilikom inserta se provjerava sa tip_vrste_placanja = 0 i sa pozitivnim brojevima
    '
    Public PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable As DataTable
    '
    ' Promet i napojnica po vrstama placanja; osnovno+SYS tipovi; npr Poklon bon; prilikom inserta u ovu tabelu se mjenjaju vrijednosti u negativne
    '
    Public PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable As DataTable
    '
    'Summary Total
    '
    Public tot_TOTAL As Double

End Class
