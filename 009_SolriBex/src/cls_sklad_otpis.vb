' Holds one otpis: number, time, description, note, three summed amounts, the Proknjizeno and
' DozvoljeniOtpis flags, and a table of item rows. The constructor only creates that item table
' through GetEmptyStavke and binds its default view. Every other field keeps its type default, so
' ID starts at 0 and both flags at False.
Option Explicit On
Option Strict On

Public Class cls_sklad_otpis

    Public ID As Integer
    Public Broj As Integer
    Public Time As Date

    Public Opis As String
    Public Napomena As String

    Public Count_OSNOVICA As Double
    Public Count_PDV As Double
    Public Count_TOTAL As Double

    Public Proknjizeno As Boolean
    Public CreationTime As Date

    Public DozvoljeniOtpis As Boolean

    'SIROVINE
    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

    Public Sub New()

        ' GetEmptyStavke is declared As Object, so its result is cast back to DataTable. The view
        ' is the table's DefaultView and shows the same rows.
        Me.SirovineList_DTable = CType(Me.GetEmptyStavke(), DataTable)
        Me.SirovineList_DView = Me.SirovineList_DTable.DefaultView

    End Sub

    ''' <summary>
    ''' Builds a new empty table on each call, with the item columns: row key, _fk keys,
    ''' raw-material details, VAT group name and percentage, price, quantity and four per-row
    ''' totals. It adds no rows and no constraints.
    ''' </summary>
    Function GetEmptyStavke() As Object

        Dim DTable As New DataTable

        DTable.Columns.Add("os_id_pk", System.Type.GetType("System.Int32"))
        DTable.Columns.Add("os_ot_id_fk", System.Type.GetType("System.Int32"))
        DTable.Columns.Add("os_si_id_fk", System.Type.GetType("System.Int32"))
        DTable.Columns.Add("si_sifra", System.Type.GetType("System.String"))
        DTable.Columns.Add("si_ime", System.Type.GetType("System.String"))
        DTable.Columns.Add("si_jmj", System.Type.GetType("System.String"))
        DTable.Columns.Add("si_grupa_fk", System.Type.GetType("System.Int32"))
        DTable.Columns.Add("si_povratna_naknada", System.Type.GetType("System.Double"))
        DTable.Columns.Add("si_kategorija_fk", System.Type.GetType("System.Int32"))
        DTable.Columns.Add("sysk_name", System.Type.GetType("System.String"))
        DTable.Columns.Add("gs_name", System.Type.GetType("System.String"))

        DTable.Columns.Add("os_pdv_id_fk", System.Type.GetType("System.Int32"))
        DTable.Columns.Add("gpdv_name", System.Type.GetType("System.String"))
        DTable.Columns.Add("gpdv_postotak", System.Type.GetType("System.Double"))
        DTable.Columns.Add("os_si_cijena", System.Type.GetType("System.Double"))
        DTable.Columns.Add("os_si_kolicina", System.Type.GetType("System.Double"))
        DTable.Columns.Add("os_tot_osnovica", System.Type.GetType("System.Double"))
        DTable.Columns.Add("os_tot_pdv", System.Type.GetType("System.Double"))
        DTable.Columns.Add("os_tot_ukupno", System.Type.GetType("System.Double"))
        DTable.Columns.Add("os_tot_pov_nak", System.Type.GetType("System.Double"))

        Return DTable

    End Function

End Class
