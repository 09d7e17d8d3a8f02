''' <summary>
''' Holds report settings and results: a period type, eight ID and name pairs each starting at -1
''' and an empty string, a single day and a day range, a result table and view, a total, and a sort
''' index with its description.
''' </summary>
Public Class cls_izvj_Mat_POSEBNO
    Public enum_PeriodType As Enum_Period_Type
    Public Konobar_ID As Integer = -1
    Public Konobar_Name As String = ""
    Public Stol_ID As Integer = -1
    Public Stol_Name As String = ""
    Public PayType_ID As Integer = -1
    Public PayType_Name As String = ""
    Public Tvrtka_ID As Integer = -1
    Public Tvrtka_Name As String = ""
    Public Narucitelj_ID As Integer = -1
    Public Narucitelj_Name As String = ""
    Public Kasa_ID As Integer = -1
    Public Kasa_Name As String = ""
    Public Artikal_Kategorija_ID As Integer = -1
    Public Artikal_Kategorija_Name As String = ""
    Public Artikal_Grupa_ID As Integer = -1
    Public Artikal_Grupa_Name As String = ""

    Public Selected_Day As Date
    Public Selected_Day_Start As Date
    Public Selected_Day_End As Date

    Public ResultDTable As DataTable
    Public ResultDView As DataView

    Public Total As Double
    Public SortBy_Index As Integer
    Public SortBy_Description As String

End Class
