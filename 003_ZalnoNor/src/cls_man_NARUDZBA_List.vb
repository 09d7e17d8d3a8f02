''' <summary>
''' Holds query settings and their results. The first class carries a time range, a type name and
''' ID/name pairs whose IDs start at -1 until set. The second class keeps that query alongside a
''' DataTable, a DataView, a running total and sort choice.
''' </summary>
Public Class cls_man_NARUDZBA_List_Query

    Public var_UseTime_Start As DateTime
    Public var_UseTime_End As DateTime

    Public var_UseType_Name As String

    Public var_UseKonobar_ID As Integer = -1
    Public var_UseKonobar_Name As String

    Public var_UseStol_ID As Integer = -1
    Public var_UseStol_Name As String

    Public var_UseArtikal_ID As Integer = -1
    Public var_UseArtikal_Name As String

    Public var_UseKasa_ID As Integer = -1
    Public var_UseKasa_Name As String


End Class
Public Class cls_man_NARUDZBA_List
    Public QueryObj As cls_man_NARUDZBA_List_Query
    Public ListaNarudzbi_DTable As DataTable
    Public ListaNarudzbi_DView As DataView
    Public Total As Double = 0
    Public SortBy_Index As Integer
    Public SortBy_Description As String
End Class
