' Holds one inventura: header fields, a table of counted raw materials with a view over it, and
' four totals. The constructor creates the table with a fixed column set. RecalculateTotalValue
' sums four of those columns over the rows the view currently shows, so it must be run again after
' rows, values or the view's filter change, or the totals go stale.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class cls_sklad_inventura

    Public ID As Integer

    Public Broj As Integer
    Public Nadnevak As Date
    Public Knjizenje As Boolean
    Public Proknjizeno As Boolean
    Public Napomena As String

    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Total_Fin_Razlika As Double
    Public Total_Fin_Blagajna As Double
    Public Total_Fin_Zateceno As Double
    Public Total_Fin_PovNak As Double

    ''' <summary>
    ''' ID and SortBy_Index start at -1 as "none" markers and Broj starts at 1. Proknjizeno keeps
    ''' its default of False, and the three totals not set here keep their default of zero.
    ''' </summary>
    Public Sub New()
        Try

            Me.ID = -1

            Me.Broj = 1
            Me.Nadnevak = Now()
            Me.Knjizenje = False
            Me.Napomena = ""

            Me.SortBy_Index = -1
            Me.SortBy_Description = ""

            Me.Total_Fin_Razlika = 0

            'SIROVINE
            Me.SirovineList_DTable = New DataTable
            ' The first three Int32 columns hold the row's own key and two _fk keys. The si_,
            ' sysk_ and gs_ columns carry raw-material details.
            Me.SirovineList_DTable.Columns.Add("ins_id_pk", System.Type.GetType("System.Int32"))
            Me.SirovineList_DTable.Columns.Add("ins_in_id_fk", System.Type.GetType("System.Int32"))
            Me.SirovineList_DTable.Columns.Add("ins_sir_id_fk", System.Type.GetType("System.Int32"))

            Me.SirovineList_DTable.Columns.Add("si_ime", System.Type.GetType("System.String"))
            Me.SirovineList_DTable.Columns.Add("si_jmj", System.Type.GetType("System.String"))
            Me.SirovineList_DTable.Columns.Add("si_kategorija_fk", System.Type.GetType("System.Int32"))
            Me.SirovineList_DTable.Columns.Add("sysk_name", System.Type.GetType("System.String"))
            Me.SirovineList_DTable.Columns.Add("si_grupa_fk", System.Type.GetType("System.Int32"))
            Me.SirovineList_DTable.Columns.Add("gs_name", System.Type.GetType("System.String"))

            Me.SirovineList_DTable.Columns.Add("si_min_kolicina", System.Type.GetType("System.Double"))
            Me.SirovineList_DTable.Columns.Add("si_povratna_naknada", System.Type.GetType("System.Double"))

            ' The stock columns form a zateceno, kasa and razlika trio. The ins_fin_ columns below
            ' repeat that trio, with ins_sir_prosj_nab_cijena between them.
            Me.SirovineList_DTable.Columns.Add("ins_sir_stanje_zateceno", System.Type.GetType("System.Double"))
            Me.SirovineList_DTable.Columns.Add("ins_sir_stanje_kasa", System.Type.GetType("System.Double"))
            Me.SirovineList_DTable.Columns.Add("ins_sir_stanje_razlika", System.Type.GetType("System.Double"))

            Me.SirovineList_DTable.Columns.Add("ins_sir_prosj_nab_cijena", System.Type.GetType("System.Double"))

            Me.SirovineList_DTable.Columns.Add("ins_fin_stanje_zateceno", System.Type.GetType("System.Double"))
            Me.SirovineList_DTable.Columns.Add("ins_fin_stanje_kasa", System.Type.GetType("System.Double"))
            Me.SirovineList_DTable.Columns.Add("ins_fin_stanje_razlika", System.Type.GetType("System.Double"))

            Me.SirovineList_DTable.Columns.Add("ins_pov_nak_razlika", System.Type.GetType("System.Double"))

            Me.SirovineList_DView = Me.SirovineList_DTable.DefaultView

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets all four totals to zero, then adds each visible row's value after passing the cell
    ''' through mod_convert_data_DB_To_APP_Get_DOUBLE. For example, two visible rows with
    ''' ins_fin_stanje_razlika 12.5 and -4 give Total_Fin_Razlika 8.5.
    ''' </summary>
    Public Sub RecalculateTotalValue()

        ' If any step throws, the exception is discarded, and the totals keep whatever sum they
        ' had reached.
        Try

            Dim N_inv As Integer
            Dim i As Integer

            ' The count comes from the view, not the table, so a row hidden by the view's
            ' RowFilter is left out of every total.
            N_inv = Me.SirovineList_DView.Count

            Me.Total_Fin_Razlika = 0

            Me.Total_Fin_Blagajna = 0
            Me.Total_Fin_Zateceno = 0
            Me.Total_Fin_PovNak = 0

            For i = 0 To N_inv - 1
                Me.Total_Fin_Razlika = Me.Total_Fin_Razlika + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.SirovineList_DView.Item(i)("ins_fin_stanje_razlika"))

                Me.Total_Fin_Blagajna = Me.Total_Fin_Blagajna + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.SirovineList_DView.Item(i)("ins_fin_stanje_kasa"))
                Me.Total_Fin_Zateceno = Me.Total_Fin_Zateceno + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.SirovineList_DView.Item(i)("ins_fin_stanje_zateceno"))
                Me.Total_Fin_PovNak = Me.Total_Fin_PovNak + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.SirovineList_DView.Item(i)("ins_pov_nak_razlika"))
            Next

        Catch ex As Exception

        End Try


    End Sub


End Class
