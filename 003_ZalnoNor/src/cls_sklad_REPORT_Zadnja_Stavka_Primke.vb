''' <summary>
''' Plain record of one primka item with its header booking date: Sirovina, quantity, price, Rabat,
''' PDV ID, name and percent, and the OSNOVICA, PDV, UKUPNO and POV_NAK totals, stored as given with
''' no calculation.
''' </summary>
Public Class cls_sklad_REPORT_Zadnja_Stavka_Primke

    Public PrimkaZaglavlje_Datum_Knjizenja As Date
    Public PrimkaStavka_ID As Integer
    Public PrimkaStavka_Zaglavlje_ID As Integer
    Public PrimkaStavka_Sirovina_ID As Integer
    Public PrimkaStavka_Sirovina_PovNak As Double
    Public PrimkaStavka_Kolicina As Double
    Public PrimkaStavka_Cijena As Double
    Public PrimkaStavka_Rabat As Double
    Public PrimkaStavka_PDV_ID As Integer
    Public PrimkaStavka_PDV_NAME As String
    Public PrimkaStavka_PDV_POSTOTAK As Double
    Public PrimkaStavka_Total_OSNOVICA As Double
    Public PrimkaStavka_Total_PDV As Double
    Public PrimkaStavka_Total_UKUPNO As Double
    Public PrimkaStavka_Total_POV_NAK As Double

End Class
