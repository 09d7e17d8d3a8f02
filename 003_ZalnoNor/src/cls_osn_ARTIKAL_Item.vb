''' <summary>
''' Plain data holder for one article, with public fields and no behaviour; each linked record is
''' kept as an ID next to its name. Tip_Index starts at 0 with Tip_Naziv set to str_ROBA,
''' Color_Index and Size_Index at -1, and the other fields at the language defaults of 0, Nothing or
''' False.
''' </summary>
Public Class cls_osn_ARTIKAL_Item
	Public ID As Integer
    Public SIFRA1 As Integer
    Public sifra_KPD As String
    Public JMJ As String
	Public Naziv As String
	Public Tip_Index As Integer = 0
	Public Tip_Naziv As String = str_ROBA
    Public Cijena As Double
    Public Cijena_Popust As Double
    Public Cijena_Popust_2 As Double
    Public Cijena_Popust_3 As Double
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
	Public PDV_Type As Integer
	Public MjestoIzdavanja_ID As Integer
	Public MjestoIzdavanja_Naziv As String
	Public VrijemeUnosa As Date
	Public OpisArtikla As String
	Public ArtikalAktivan As Boolean
    Public BarCode As String
    Public Color_Index As Integer = -1
    Public Size_Index As Integer = -1
    Public Index As Integer
    Public Index_Naziv As String
End Class
