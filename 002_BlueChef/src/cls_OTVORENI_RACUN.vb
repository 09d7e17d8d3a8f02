' Carries one open bill in memory: header data such as waiter, table and time, totals that start
' at zero, and its items as a DataTable plus a view over that table.
Option Explicit On

Public Class cls_OTVORENI_RACUN
    Public ID As Integer
    Public Vrijeme As Date
    Public Is_Used As Boolean = False
    Public Konobar_ID As Integer
    Public Konobar_Name As String
    Public Konobar_Oznaka As String = ""
    Public Konobar_Status As String = ""
    Public Konobar_OIB As String = ""
    Public Stol_ID As Integer
    Public Stol_Number As Integer
    Public Stol_Name As String
    Public Napomena As String

    Public Total_Popust_Postotak As Double = 0
    Public Total_Bez_Popusta As Double = 0
    Public Total_PDV As Double = 0
    Public Total_PNP As Double = 0
    Public Total_Osnovica As Double = 0
    Public Total_Ukupno As Double

    Public Stavke_DTable As DataTable
    Public Stavke_DView As DataView
End Class
