' Pairs an open bill ID with a table of its items.
Imports System.Data

Public Class cls_UPDATE_VRIJEME_SPREMNOSTI
    Public OtvRacun_ID As Integer
    Public Stavke_DTable As DataTable
End Class
