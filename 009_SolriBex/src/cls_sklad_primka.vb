' Plain holder for one primka: supplier, a String Broj next to the numeric RedniBrojUSistemu,
' three dates, booked flags, a note, three sets of amounts (main, by goods, offset) and a
' raw-material table with its view. It has no constructor, so the table and view stay Nothing
' until assigned.
Option Explicit On
Option Strict On

Public Class cls_sklad_primka

    Public ID As Integer

    Public RedniBrojUSistemu As Integer
    Public Broj As String
    Public Dobavljac_ID As Integer
    Public Dobavljac_NAME As String

    Public Time As Date  'Datum otpreme
    Public Time_Knjizenja As Date 'Datum knjizenja
    Public Time_Dospijece As Date

    Public CreationTime As Date

    'Main Sums
    Public Iznos_Netto As Double
    Public Iznos_PDV As Double
    Public Iznos_Total As Double
    Public Iznos_POV_NAK As Double

    'Sums by Goods
    Public Iznos_Count_Rabat As Double
    Public Iznos_Count_Netto As Double
    Public Iznos_Count_PDV As Double
    Public Iznos_Count_Total As Double
    Public Iznos_Count_POV_NAK As Double

    'Offset Sums
    Public Iznos_Offset_Netto As Double
    Public Iznos_Offset_PDV As Double
    Public Iznos_Offset_Total As Double
    Public Iznos_Offset_POV_NAK As Double

    Public Napomena As String
    Public Proknjizeno As Boolean
    Public KnjigaUlaznihRacuna As Boolean

    'SIROVINE
    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

End Class
