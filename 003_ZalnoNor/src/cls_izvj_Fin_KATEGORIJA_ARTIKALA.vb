''' <summary>
''' Builds a per-tax summary for a report period from a tax recapitulation table that the caller
''' assigns. The constructor creates the empty summary table. Fill_RekapitulacijaPoreza_Ukupno walks
''' every recapitulation row and passes its PDV part and its PNP part to
''' AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno. That method merges the amounts into the
''' summary row with the same ID, name and rate, or adds a new row. Each method writes its
''' exceptions to the error log with a fixed code and does not rethrow them.
''' </summary>
Public Class cls_izvj_Fin_KATEGORIJA_ARTIKALA
    Public enum_PeriodType As Enum_Period_Type

    Public SelectedDay As Date
    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date

    Public RekapitulacijaPoreza_PoKatArtikala_DTable As DataTable
    ''' <summary>
    ''' This is the input for Fill_RekapitulacijaPoreza_Ukupno and must be assigned before that
    ''' call. It needs the columns rs_gpdv_id_fk, rs_gpnp_id_fk, gpdv_name, gpnp_name,
    ''' gpdv_postotak, gpnp_postotak, PDV, PNP, OSNOVICA and TOTAL, or the fill stops at the first
    ''' missing one.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable As DataTable
    ''' <summary>
    ''' Nothing in this class clears it, so its rows and amounts last for the life of the instance.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
    ''' <summary>
    ''' It stays Nothing until Fill_RekapitulacijaPoreza_Ukupno completes without an exception.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView

    Public Promet_Po_KAT_ARTIKALA_DTable As DataTable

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

    Public CurGrafDisplayType As Enum_ChartType  ' ovo je za obje vrste grafova - misc i svi drugi

    Sub New()
        Try
            ' The column order matters, because AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno
            ' adds new rows by position in exactly this order.
            RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96404000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '###########################################################################################################################################
    '###########################################################################################################################################
    '###########################################################################################################################################
    Public Sub Fill_RekapitulacijaPoreza_Ukupno()
        ' Existing summary rows are kept and added to, so each call adds its amounts on top of any
        ' earlier call.
        Try
            ' RekapitulacijaPoreza_UKUPNO_DTable sadrzi ukupno saktuplje poreza koji postoje u trenutnom period - tj u odabranom za izvjestaj
            ' RekapitulacijaPoreza_UKUPNO_DView je ista stvar sa DView-om... što bi za gridove valjda bilo bolje
            ' RekapitulacijaPoreza_UKUPNO_DView je prazan dok ga ne popunimo sa ovim CALL-om

            Dim i As Integer
            Dim RekapitulacijeCount As Integer = RekapitulacijaPoreza_DTable.Rows.Count

            ' The IDs are held as strings. The integer result is turned into text, and VB's loose
            ' typing turns it back into a number for the -1 test and for the Integer parameter of
            ' the merge call.
            Dim GPDV_ID_string As String
            Dim GPNP_ID_string As String
            Dim GPDV_text As String
            Dim GPNP_text As String

            Dim GPDV_postotak As Double
            Dim GPNP_postotak As Double
            Dim PDVi As Double
            Dim PNP As Double
            Dim OSNOVICAi As Double
            Dim TOTALi As Double

            For i = 0 To RekapitulacijeCount - 1
                GPDV_ID_string = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i).Item("rs_gpdv_id_fk"))
                GPNP_ID_string = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i).Item("rs_gpnp_id_fk"))

                GPDV_text = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name"))
                GPNP_text = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name"))

                ' Rates are rounded to two decimals because the merge compares them with exact
                ' equality. For example, 25.0001 and 25 both become 25.00 and land on one summary
                ' row.
                GPDV_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_postotak")), 2)
                GPNP_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_postotak")), 2)
                PDVi = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("PDV")), 2)
                PNP = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("PNP")), 2)
                OSNOVICAi = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA")), 2)
                TOTALi = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL")), 2)

                'sad se pozove poseban call koji za dani tip poreza proverava da li je vec dodan u UKUPNO i ako je sve lepo apdejta... a ako nije negde onga vraca pa dodajemo
                If GPDV_ID_string <> -1 Then AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(GPDV_ID_string, GPDV_text, GPDV_postotak, OSNOVICAi, PDVi)
                If GPNP_ID_string <> -1 Then AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(GPNP_ID_string, GPNP_text, GPNP_postotak, OSNOVICAi, PNP)
            Next

            ' DefaultView is a view over the same table, so later changes to the table show
            ' through it.
            RekapitulacijaPoreza_UKUPNO_DView = RekapitulacijaPoreza_UKUPNO_DTable.DefaultView
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96404001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '###########################################################################################################################################
    Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)
        ' The search is linear and matches on ID, name and rate together, so the same ID at
        ' another rate gets its own row. Example: (1, "PDV", 25, 100, 25) then (1, "PDV", 25, 40,
        ' 10) leave one row with 140 and 35. A later (1, "PDV", 13, 50, 6.5) adds a second row.
        Try
            'PorezName je zesci vezano za ID, ali nek ostane pro formata radi
            'ovaj sub potraži dali je porez s navedenim podacima vec instertiran ako JEST samo updeite njegove vrijednosti najstvezim podacima ako NIJE napravi još jedan row

            Dim RowCount As Integer = RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
            Dim RowId As Integer
            Dim RowPostotak As Double
            Dim RowOsnovica As Double
            Dim RowPorez As Double

            Dim RowName As String

            Dim foundRow As Boolean = False

            Dim i As Integer
            For i = 0 To RowCount - 1
                RowId = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("ID"))
                RowName = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("name"))
                RowPostotak = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("postotak"))
                RowOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica"))
                RowPorez = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez"))

                If RowId = PorezID And PorezName = RowName And Postotak = RowPostotak Then
                    ' The amounts are added to the stored values rather than replacing them. A row
                    ' is added only when nothing matches, so at most one row can match.
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica")) + Osnovica
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez")) + Porez
                    foundRow = True
                End If
            Next

            'ako nije vadena jedna isntanca novog reda
            If foundRow = False Then RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96404002" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
