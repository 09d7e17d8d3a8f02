''' <summary>
''' Plain data holder of an ID and text fields such as Adresa, OIB and Mobitel, plus a Tvrtka link
''' and a Popust Double. Only Tvrtka_ID has a default, -1.
''' </summary>
Public Class cls_osn_OSOBA_Item
    Public ID As Integer
    Public Naziv As String
    Public Adresa As String
    Public Adresa_broj As String
    Public Mjesto As String
    Public PostanskiBroj As String
    Public Drzava As String
    Public OIB As String
    Public PorezniBroj As String
    Public Tvrtka_ID As Integer = -1
    Public Tvrtka_Naziv As String
    Public DjelatnoMjesto As String
    Public Tel_privatni As String
    Public Tel_poslovni As String
    Public Mobitel As String
    Public Zabiljeska As String
    Public Kartica As String
    Public Popust As Double

End Class
