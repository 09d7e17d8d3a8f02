''' <summary>
''' Plain data holder with public fields and no defaults; all identifier-like fields, phone numbers
''' included, are Strings, so leading zeros are kept.
''' </summary>
Public Class cls_osn_DOBAVLJAC_Item
    Public ID As Integer
    Public Sifra As String
    Public Naziv As String
    Public Adresa As String
    Public Mjesto As String
    Public Drzava As String
    Public PorezniBroj As String
    Public MB As String
    Public OIB As String
    Public Tel As String
    Public Fax As String
    Public ZiroRacun As String
    Public KontaktOsoba As String
    Public KontaktOsoba_Mob As String
    Public Zabiljeska As String
    Public VrijemeUnosa As Date
End Class
