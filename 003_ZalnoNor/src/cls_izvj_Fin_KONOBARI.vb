' Builds a summary of tax totals per tax group from a detailed tax recap table. The caller first
' fills RekapitulacijaPoreza_DTable and then calls Fill_RekapitulacijaPoreza_Ukupno. That method
' reads the PDV and PNP group of each row and hands each one to
' AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno, which merges it into the totals table the
' constructor created. The finished totals are exposed through RekapitulacijaPoreza_UKUPNO_DView.
' Each of the three methods writes any exception to the error log and returns without rethrowing.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Cryptography.MD5CryptoServiceProvider


Public Class cls_izvj_Fin_KONOBARI

    Public enum_PeriodType As enum_Period_Type

    Public SelectedDay As Date
    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date


    ''' <summary>
    ''' Input that Fill_RekapitulacijaPoreza_Ukupno reads row by row. It must be set before that
    ''' call and carry the columns rs_gpdv_id_fk, rs_gpnp_id_fk, gpdv_name, gpnp_name,
    ''' gpdv_postotak, gpnp_postotak, PDV, PNP, OSNOVICA and TOTAL.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable As DataTable
    ''' <summary>
    ''' Created empty by the constructor and never cleared here, so each call to
    ''' Fill_RekapitulacijaPoreza_Ukupno adds to the sums already in it; a second call on the same
    ''' data doubles every osnovica and porez.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView


    Public Promet_PO_KONOBARIMA_DTable As DataTable


    Public tot_TOTAL As Double
    Public tot_OSNOVICA As Double

    Public tot_PDV As Double
    Public tot_PNP As Double

    Public DnevniPolog As Double
    Public UkupnoUKasi As Double

    Public UkupanBrojRacuna As Integer = 0

    Public PocetniRacun As Integer = 0
    Public PocetniRacunFull As String
    Public ZavrsniRacun As Integer = 0
    Public ZavrsniRacunFull As String


    ' - za Grafove:
    Public CurGrafDisplayType As enum_ChartType

    ''' <summary>
    ''' Defines the five columns in the same order AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno
    ''' passes values to Rows.Add, so the two must stay in step.
    ''' </summary>
    Public Sub New()
        Try
            ' Create an empty DataTable 
            RekapitulacijaPoreza_UKUPNO_DTable = New DataTable

            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", System.Type.GetType("System.Int32"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", System.Type.GetType("System.String"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", System.Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", System.Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", System.Type.GetType("System.Double"))


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96604000" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns each recap row into up to two totals entries, one for its PDV group and one for its
    ''' PNP group.
    ''' </summary>
    Public Sub Fill_RekapitulacijaPoreza_Ukupno()
        Try
            ' Ukupan broj rekapitulacija Poreza: 
            Dim ROWID As Integer
            Dim tot_rows As Integer = Me.RekapitulacijaPoreza_DTable.Rows.Count

            Dim PoreznaGrupa_PDV_ID As String
            Dim PoreznaGrupa_PNP_ID As String

            Dim PorezName_PDV As String
            Dim PorezName_PNP As String

            Dim Postotak_PDV As Double
            Dim Postotak_PNP As Double

            Dim Porez_PDV As Double
            Dim Porez_PNP As Double

            Dim Osnovica As Double
            Dim Total As Double

            For ROWID = 0 To tot_rows - 1

                PoreznaGrupa_PDV_ID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("rs_gpdv_id_fk"))
                PoreznaGrupa_PNP_ID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("rs_gpnp_id_fk"))

                PorezName_PDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("gpdv_name"))
                PorezName_PNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("gpnp_name"))

                ' Percentages and amounts are rounded to two decimals before merging, so rates
                ' that differ only beyond the second decimal fall into the same totals row.
                Postotak_PDV = mod_public_functions.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("gpdv_postotak")), 2)
                Postotak_PNP = mod_public_functions.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("gpnp_postotak")), 2)

                Porez_PDV = mod_public_functions.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("PDV")), 2)
                Porez_PNP = mod_public_functions.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("PNP")), 2)

                Osnovica = mod_public_functions.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("OSNOVICA")), 2)
                Total = mod_public_functions.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_DTable.Rows(ROWID).Item("TOTAL")), 2)

                ' A group ID of -1 means the row has no tax of that kind and is skipped. The same
                ' Osnovica is passed for both groups, so a row with both a PDV and a PNP group
                ' counts its base once in each group's totals.
                If PoreznaGrupa_PDV_ID <> -1 Then
                    AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PoreznaGrupa_PDV_ID, PorezName_PDV, Postotak_PDV, Osnovica, Porez_PDV)

                End If

                If PoreznaGrupa_PNP_ID <> -1 Then
                    AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PoreznaGrupa_PNP_ID, PorezName_PNP, Postotak_PNP, Osnovica, Porez_PNP)

                End If

            Next

            ' Reached only when every row merged without an exception; otherwise the view keeps
            ' whatever it held before.
            Me.RekapitulacijaPoreza_UKUPNO_DView = Me.RekapitulacijaPoreza_UKUPNO_DTable.DefaultView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96604001" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Merges one tax amount into the totals table, keyed on ID, name and percentage together.
    ''' Example: merging group 1 named PDV at 25 with base 100 and tax 25, then again with base 40
    ''' and tax 10, leaves one row with osnovica 140 and porez 35, while the same ID at a different
    ''' percentage gets its own row.
    ''' </summary>
    Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PorezID As Integer, PorezName As String, Postotak As Double, Osnovica As Double, Porez As Double)
        Try
            Dim ROWID As Integer
            Dim tot_rows As Integer = Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
            Dim cur_ID As Integer
            Dim cur_osnovica As Double
            Dim cur_Name As String
            Dim cur_Postotak As Double
            Dim cur_porez As Double


            Dim _IsUpdated_Table As Boolean = False

            For ROWID = 0 To tot_rows - 1

                cur_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("ID"))
                cur_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("name"))
                cur_Postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("postotak"))

                cur_osnovica = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("osnovica"))
                cur_porez = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("porez"))

                ' All three keys must match, the percentage by exact Double equality. The loop
                ' does not stop at the first match, so every matching row is updated.
                If cur_ID = PorezID And PorezName = cur_Name And Postotak = cur_Postotak Then
                    Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("osnovica") = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("osnovica")) + Osnovica
                    Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("porez") = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(ROWID).Item("porez")) + Porez
                    _IsUpdated_Table = True


                End If
            Next

            ' No row matched, so a new row starts the group with this call's values.
            If _IsUpdated_Table = False Then
                ' Add the row to the Rows collection 
                Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96604002" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

End Class
