''' <summary>
''' Holds one record's values in public fields with no logic of its own. Every field keeps its .NET
''' default (0, Nothing or False) until a caller sets it.
''' </summary>
Public Class cls_mal_ARTIKAL
    Public ID As Integer
    Public BarCode As String
    Public SIFRA As Integer
    Public JMJ As String
    Public Naziv As String

    Public Cijena_VPC As Double
    Public Cijena_MPC_1 As Double
    Public Cijena_MPC_2 As Double
    Public Cijena_MPC_3 As Double

    Public Povratna_Naknada As Double
    Public Minimalna_Kolicina As Double
    Public PDV_ID As Integer
    Public Kategorija_Nr As Integer
    Public GrupaArtikala_ID As Integer

    Public PDV_DOB_ID As Integer
    Public Cijena_Dobavljac_VPC As Double

    Public ArtikalAktivan As Boolean
End Class
