Public Class cls_osn_TVRTKA_Item

    ''' <summary>
    ''' ID starts at -1 instead of the Integer default 0. String fields stay Nothing until assigned.
    ''' </summary>
    Public ID As Integer = -1

    Public Naziv As String
    Public Adresa As String
    Public Adresa_Broj As String
    Public Mjesto As String
    Public Mjesto_PostanskiBroj As String
    Public Sifra As String
    Public Drzava As String
    Public MB As String
    Public OIB As String
    Public IBAN As String
    Public PorezniBroj As String
    Public Tel As String
    Public EMail As String
    Public KontaktOsoba As String
    Public Zabiljeska As String
    Public BrDanaOdgode As Integer
    Public StopLista As Boolean
    Public VrijemeUnosa As Date

End Class
