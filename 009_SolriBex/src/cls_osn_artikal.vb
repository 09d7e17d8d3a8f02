' Plain data holder for one article: integer SIFRA, unit, name, regular and discount price,
' category, drink group and article group, PNP and PDV each as id, name and percentage, issuing
' place and entry time. It has no methods, so callers fill and read every field.
Option Explicit On
Option Strict On

Public Class cls_osn_artikal

    Public ID As Integer
    Public SIFRA As Integer
    Public JMJ As String

    Public Naziv As String
    Public Cijena As Double
    Public Cijena_Popust As Double

    Public Kategorija_ID As Integer
    Public Kategorija_Naziv As String

    Public GrupaPica_ID As Integer
    Public GrupaPica_Naziv As String

    Public GrupaArtikala_ID As Integer
    Public GrupaArtikala_Naziv As String

    Public PNP_ID As Integer
    Public PNP_Naziv As String
    Public PNP_Postotak As Double

    Public PDV_ID As Integer
    Public PDV_Naziv As String
    Public PDV_Postotak As Double

    Public MjestoIzdavanja_ID As Integer
    Public MjestoIzdavanja_Naziv As String

    Public VrijemeUnosa As Date

End Class
