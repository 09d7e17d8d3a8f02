' Plain holder for one izdatnica: header fields, four summed amounts and a raw-material table with
' its view. It has no constructor, so the table and view stay Nothing until a caller assigns them.
Option Explicit On
Option Strict On

Public Class cls_sklad_izdatnica

    Public ID As Integer

    Public Broj As Integer
    Public Time As Date

    Public MjestoOtpremeID As Integer
    Public MjestoOtpremeName As String

    Public Opis As String
    Public Napomena As String

    Public Proknjizeno As Boolean
    Public CreationTime As Date

    'SUMS
    Public Count_POV_NAK As Double
    Public Count_OSNOVICA As Double
    Public Count_PDV As Double
    Public Count_TOTAL As Double

    'SIROVINE
    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

End Class
