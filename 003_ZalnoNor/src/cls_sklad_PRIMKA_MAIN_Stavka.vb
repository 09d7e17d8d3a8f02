''' <summary>
''' Holds one line item that links a cls_osn_SIROVINA_Item to a base purchase price, a quantity, a
''' discount given both as a percentage and as an amount, the PDV_Grupa id, name and percentage,
''' per-unit netto, PDV and bruto values, and line totals. The constructor stores the given item,
''' sets ID and PDV_Grupa_ID to -1, every number to 0 and the group name to an empty string. It
''' computes nothing itself, so the per-unit and total fields hold whatever the caller assigns.
''' </summary>
Public Class cls_sklad_PRIMKA_MAIN_Stavka

#Region "Class Member Declarations (Prilagoditi zadnjem Field-u u DB tablici!)"
    Public ID As Int32 = -1
    Public SirovinaObj As cls_osn_SIROVINA_Item
    Public NabavnaCijena_Osnovno As Double
    Public Kolicina As Double

    'Rabat
    Public Rabat_Postotak As Double
    Public Rabat_Iznos As Double

    Public PDV_Grupa_ID As Integer
    Public PDV_Grupa_Name As String
    Public PDV_Grupa_Postotak As Double

    Public jed_NabavnaCijena_Netto As Double
    Public jed_PDV_iznos As Double
    Public jed_NabavnaCijena_Bruto As Double

    Public Ukupno_RABAT As Double
    'Stavke za povratnu naknadu
    Public Ukupno_POVRATNA_NAKNADA As Double
    Public Ukupno_OSNOVICA As Double
    Public Ukupno_PDV As Double
    Public Ukupno_BRUTO As Double

#End Region

    Public Sub New(ByVal SirObj As cls_osn_SIROVINA_Item)
        ID = -1
        SirovinaObj = SirObj
        NabavnaCijena_Osnovno = 0
        Kolicina = 0
        Rabat_Postotak = 0
        Rabat_Iznos = 0
        PDV_Grupa_ID = -1
        PDV_Grupa_Name = ""
        PDV_Grupa_Postotak = 0
        jed_NabavnaCijena_Netto = 0
        jed_PDV_iznos = 0
        jed_NabavnaCijena_Bruto = 0
        Ukupno_POVRATNA_NAKNADA = 0
        Ukupno_RABAT = 0
        Ukupno_OSNOVICA = 0
        Ukupno_PDV = 0
        Ukupno_BRUTO = 0
    End Sub

End Class
