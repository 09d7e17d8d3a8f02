''' <summary>
''' Plain data holder. Unlike cls_mal_ARTIKAL, SIFRA is text and the ID fields start at -1.
''' </summary>
Public Class cls_ugo_SIROVINA
    Public ID As Integer = -1
    Public SIFRA As String
    Public JMJ As String
    Public Naziv As String
    Public Kategorija_ID As Integer = -1
    Public GrupaSirovina_ID As Integer = -1
    Public Minimalna_Kolicina As Double
    Public Povratna_Naknada As Double
    Public Kalo As Double
    Public Active As Boolean
End Class
