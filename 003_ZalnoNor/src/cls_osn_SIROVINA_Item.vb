''' <summary>
''' Plain data holder; ID starts at -1 and Tip_Index at 0, with Tip_Naziv set from a language
''' string. Sifra, Naziv and JMJ share one declaration, all String, and the rest pair IDs with names
''' or hold numbers, a date and an Aktivan flag.
''' </summary>
Public Class cls_osn_SIROVINA_Item
    Public ID As Integer = -1
    Public Tip_Index As Integer = 0
    Public Tip_Naziv As String = mod_LANGUAGE_NEW.str_SIROVINA 'MULTILANG
    Public Sifra, Naziv, JMJ As String
    Public GrupaPDV_ID As Integer
    Public GrupaPDV_Naziv As String
    Public GrupaPDV_Postotak As Double
    Public Kategorija_Naziv As String
    Public Kategorija_ID As Integer
    Public GrupaSir_Naziv As String
    Public GrupaSir_ID As Integer
    Public MinKolicina As Double
    Public PovratnaNaknada As Double
    Public Kalo As Double
    Public VrijemeKreiranja As Date
    Public Aktivan As Boolean
End Class
