''' <summary>
''' Plain data holder for a header plus its detail rows. Unlike cls_mal_ARTIKAL, its IDs start at -1
''' and its name starts as empty text.
''' </summary>
Public Class cls_mal_NARUDZBENICA
    Public ID As Integer = -1
    Public Broj As Integer = -1
    Public Nadnevak As Date
    Public Djelatnik_ID As Integer = -1
    Public Djelatnik_NAME As String = ""
    Public Flag As Boolean = False
    Public Napomena As String
    Public Proknjizeno As Boolean = False

    'Detalji
    Public ArtikliList_DTable As DataTable
    ''' <summary>
    ''' Nothing in the class links this view to ArtikliList_DTable, so the caller must build it from
    ''' that table.
    ''' </summary>
    Public ArtikliList_DView As DataView
    Public SortBy_Index As Integer
    Public SortBy_Description As String

End Class
