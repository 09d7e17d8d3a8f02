''' <summary>
''' Plain data holder shaped like cls_mal_PRIMKA. It adds a PovratnaNaknada amount to each group and
''' a Rabat count, and uses SirovineList as its detail table.
''' </summary>
Public Class cls_ugo_PRIMKA
    ''' <summary>
    ''' Unlike Dobavljac_ID and the ID of cls_mal_PRIMKA, this ID keeps the default 0.
    ''' </summary>
    Public ID As Integer
    Public RedniBrojUSistemu As Integer
    Public Broj As String

    Public Dobavljac_ID As Integer = -1
    ''' <summary>
    ''' Starts as empty text, so reading it before it is assigned gives an empty string, not
    ''' Nothing.
    ''' </summary>
    Public Dobavljac_Name As String = ""

    Public Time As Date
    Public Time_Knjizenja As Date
    Public Time_Dospijece As Date
    Public CreationTime As Date

    Public Iznos_PovratnaNaknada As Double
    Public Iznos_Netto As Double
    Public Iznos_PDV As Double
    Public Iznos_Total As Double

    Public Iznos_Count_Rabat As Double
    Public Iznos_Count_PovratnaNaknada As Double
    Public Iznos_Count_Netto As Double
    Public Iznos_Count_PDV As Double
    Public Iznos_Count_Total As Double

    Public Iznos_Offset_PovratnaNaknada As Double
    Public Iznos_Offset_Netto As Double
    Public Iznos_Offset_PDV As Double
    Public Iznos_Offset_Total As Double

    Public Napomena As String

    Public Proknjizeno As Boolean

    'Detalji
    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView
    Public SortBy_Index As Integer
    Public SortBy_Description As String
End Class
