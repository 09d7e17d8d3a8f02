' Plain data holder for one raw material: code, name, unit, VAT group with its percentage,
' category and group ids with names, minimum quantity, return fee, Kalo and creation time. It has
' no behavior.
Option Explicit On
Option Strict On

Public Class cls_osn_Sirovina

    Public ID As Integer
    Public Sifra As String
    Public Naziv As String
    Public JMJ As String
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
