''' <summary>
''' Plain data holder with public fields and no methods: identifiers, name, a base price with three
''' discount prices, six further integer IDs and an active flag.
''' </summary>
Public Class cls_ugo_ARTIKAL
    ''' <summary>
    ''' All IDs here start at 0, not -1 as in cls_ugo_SIROVINA.
    ''' </summary>
    Public ID As Integer
    Public BarCode As String
    Public SIFRA As Integer
    Public JMJ As String
    Public Naziv As String

    ''' <summary>
    ''' The four prices are independent Doubles; nothing here links them or checks their order.
    ''' </summary>
    Public Cijena As Double
    Public Cijena_Popust As Double
    Public Cijena_Popust_2 As Double
    Public Cijena_Popust_3 As Double

    Public Kategorija_ID As Integer
    Public GrupaPica_ID As Integer
    Public GrupaArtikala_ID As Integer
    Public PNP_ID As Integer
    Public PDV_ID As Integer
    Public MjestoIzdavanja_ID As Integer

    ''' <summary>
    ''' Defaults to False, so a new instance counts as inactive until this is set.
    ''' </summary>
    Public ArtikalAktivan As Boolean
End Class
