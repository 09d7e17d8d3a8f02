''' <summary>
''' Plain data holder for a header with several parallel groups of amounts and a detail table. It
''' has no logic, so callers keep any relation between the amount groups.
''' </summary>
Public Class cls_mal_PRIMKA
    ''' <summary>
    ''' Starts at -1 rather than 0. Dobavljac_ID and Storno_ID do the same, while RedniBrojUSistemu
    ''' and ZPC_ID keep the default 0.
    ''' </summary>
    Public ID As Integer = -1
    Public RedniBrojUSistemu As Integer
    Public Broj As String
    Public Status As Boolean

    Public Dobavljac_ID As Integer = -1
    Public Dobavljac_Name As String

    Public Time As Date
    Public Time_Knjizenja As Date
    Public Time_Dospijece As Date

    ''' <summary>
    ''' Each amount group has Netto, PDV and Total fields. Nothing here computes Total from the
    ''' other two.
    ''' </summary>
    Public Iznos_Netto As Double
    Public Iznos_PDV As Double
    Public Iznos_Total As Double

    Public Iznos_Count_Netto As Double
    Public Iznos_Count_PDV As Double
    Public Iznos_Count_Total As Double

    Public Iznos_Offset_Netto As Double
    Public Iznos_Offset_PDV As Double
    Public Iznos_Offset_Total As Double

    Public Iznos_Zaduzenje_Netto As Double
    Public Iznos_Zaduzenje_PDV As Double
    Public Iznos_Zaduzenje_Total As Double
    Public Iznos_Zaduzenje_PovNaknada As Double

    Public ZPC_ID As Integer
    Public ZPC_Broj As Integer
    Public ZPC_Nadnevak As Date

    Public Napomena As String
    Public StornoSign As String

    Public Storno_ID As Integer = -1
    Public Storno_pr_sys_broj As Integer
    Public Storno_pr_broj As String

    Public Proknjizeno As Boolean

    'Detalji
    Public ArtikliList_DTable As DataTable
    ''' <summary>
    ''' Holds no reference to ArtikliList_DTable on its own. Callers fill the view and the SortBy
    ''' fields.
    ''' </summary>
    Public ArtikliList_DView As DataView
    Public SortBy_Index As Integer
    Public SortBy_Description As String
End Class
