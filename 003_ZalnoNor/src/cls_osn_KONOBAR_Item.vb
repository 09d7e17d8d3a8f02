''' <summary>
''' Plain data holder with no defaults, so numbers start at 0, strings at Nothing, Aktivan at False
''' and both dates at Date.MinValue.
''' </summary>
Public Class cls_osn_KONOBAR_Item
    Public ID As Integer
    Public Aktivan As Boolean
    Public OIB As String
    Public Naziv As String
    Public Oznaka As String
    Public Lozinka As String
	Public BarCode As String
	Public Adresa As String
	Public Mjesto As String
	Public Tel1 As String
	Public Tel2 As String
	Public Status As String
	Public Datum_PocetakRada As Date
	Public Datum_ZavrsetakRada As Date
	Public Zabiljeska As String
End Class
