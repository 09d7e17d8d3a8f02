' Builds a per-tax summary table for a period or shift report from a detail table that the caller
' must supply. The caller assigns RekapitulacijaPoreza_DTable and then calls
' Fill_RekapitulacijaPoreza_Ukupno. That method walks each row and passes its PDV part and its PNP
' part to AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno. That method merges them into the
' five-column table created by the constructor. The remaining totals, receipt-range and chart
' fields are only stored here. Every method catches its own exceptions and logs them with a
' numeric code, so a failure leaves the summary partly built rather than stopping the caller.
Imports BluePOS.mod_PUBLIC_FUNCTIONS

Public Class cls_izvj_Fin_SMJENE
    Public enum_PeriodType As Enum_Period_Type
    Public SelectedDay As Date
    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date

    ''' <summary>
    ''' Never created in this class; it must be assigned before Fill_RekapitulacijaPoreza_Ukupno
    ''' runs, or the first access throws and is only logged.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable As DataTable
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView

    Public Promet_PO_SMJENAMA_DTable As DataTable

    Public tot_TOTAL As Double
    Public tot_OSNOVICA As Double
    Public tot_PDV As Double
    Public tot_PNP As Double

    Public DnevniPolog As Double
    Public UkupnoUKasi As Double

    Public UkupanBrojRacuna As Int32 = 0
    Public PocetniRacun As Int32 = 0
    Public PocetniRacunFull As String
    Public ZavrsniRacun As Int32 = 0
    Public ZavrsniRacunFull As String

    Public CurGrafDisplayType As Enum_ChartType

#Region "Constructor"
    Public Sub New()
        Try
            ' The column order ID, name, postotak, osnovica, porez matters, because
            ' AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno adds new rows by position.
            RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))
        Catch ex As Exception
            mod_log_ErrorFileWrite("96804000" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "Fill_RekapitulacijaPoreza_Ukupno"
    ''' <summary>
    ''' The summary table is never cleared here, so calling this twice on the same instance adds
    ''' every amount a second time.
    ''' </summary>
    Public Sub Fill_RekapitulacijaPoreza_Ukupno()
        Try
            Dim i As Int32
            Dim a1_izl_RowCount As Int32 = RekapitulacijaPoreza_DTable.Rows.Count

            Dim rekap_gpdv_id As String
            Dim rekap_gpnp_id As String
            Dim rekap_gpdv_name As String
            Dim rekap_gpnp_name As String
            Dim rekap_gpdv_postotak As Double
            Dim rekap_gpnp_postotak As Double
            Dim rekap_PDV As Double
            Dim rekap_PNP As Double
            Dim rekap_OSNOVICA As Double
            Dim rekap_TOTAL As Double


            For i = 0 To a1_izl_RowCount - 1 Step 1

                rekap_gpdv_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i).Item("rs_gpdv_id_fk"))
                rekap_gpnp_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i).Item("rs_gpnp_id_fk"))
                rekap_gpdv_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name"))
                rekap_gpnp_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name"))
                ' Each amount goes through mod_public_ROUND_DOUBLE with 2 before it is merged, so
                ' group sums are built from these per-row results and not from the raw values.
                rekap_gpdv_postotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_postotak")), 2)
                rekap_gpnp_postotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_postotak")), 2)
                rekap_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("PDV")), 2)
                rekap_PNP = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("PNP")), 2)
                rekap_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA")), 2)
                rekap_TOTAL = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL")), 2)

                ' An id of -1 skips that tax, so one detail row can feed the PDV group, the PNP
                ' group, both or neither.
                If rekap_gpdv_id <> -1 Then
                    Call AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(rekap_gpdv_id, rekap_gpdv_name, rekap_gpdv_postotak, rekap_OSNOVICA, rekap_PDV)
                End If

                If rekap_gpnp_id <> -1 Then
                    ' The same OSNOVICA is added to both groups. For example, a row with base 100,
                    ' PDV 25 and PNP 3 adds 100/25 to its PDV group and 100/3 to its PNP group.
                    Call AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(rekap_gpnp_id, rekap_gpnp_name, rekap_gpnp_postotak, rekap_OSNOVICA, rekap_PNP)
                End If
            Next

            ' DefaultView reflects later changes to the table; it is assigned only when the loop
            ' finishes without an exception.
            RekapitulacijaPoreza_UKUPNO_DView = RekapitulacijaPoreza_UKUPNO_DTable.DefaultView
        Catch ex As Exception
            mod_log_ErrorFileWrite("96804001" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno"
    ''' <summary>
    ''' A group is keyed by ID, name and rate together. The same ID at 25 and at 13 percent yields
    ''' two separate rows, each summing its own base and tax.
    ''' </summary>
    Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(ByVal PorezID As Int32, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)
        Try
            Dim i As Int32
            Dim RekapitulacijaPoreza_RowCount As Int32 = RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count

            Dim tmp_ID As Int32
            Dim tmp_osnovica As Double
            Dim tmp_name As String
            Dim tmp_postotak As Double
            Dim tmp_porez As Double
            Dim b_Data_FOUND As Boolean = False

            For i = 0 To RekapitulacijaPoreza_RowCount - 1 Step 1

                tmp_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("ID"))
                tmp_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("name"))
                tmp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("postotak"))
                tmp_osnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica"))
                tmp_porez = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez"))

                ' Uses And, so all three comparisons are always evaluated; the loop keeps scanning
                ' after a match rather than stopping.
                If tmp_ID = PorezID And PorezName = tmp_name And Postotak = tmp_postotak Then
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica")) + Osnovica
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez")) + Porez
                    b_Data_FOUND = True
                End If
            Next

            ' No matching group exists yet, so a new row starts with this call's base and tax as
            ' its sums.
            If b_Data_FOUND = False Then
                RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(PorezID),
                                mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(PorezName),
                                Postotak,
                                Osnovica,
                                Porez)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("96804002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
End Class
