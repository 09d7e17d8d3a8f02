' Part of the detailed financial report form: it prepares the summary labels for a report object
' and writes text reports into the rtxt box. The two SetData methods record the report kind in
' enum_FinRepData, keep the passed object in a form field, and fill the totals labels from it. The
' two DisplayResult methods read the DataTables of report objects already held in
' varCurrentObj_Fin_Po_Konobarima and varCurrentObj_Fin_Po_Grupama_Artikala, so those fields must
' be set before the call. Any exception is caught and logged through mod_log_ErrorFileWrite with a
' numeric tag, and the display methods also show it in an error dialog first.
Imports Infragistics.Win
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    'KONSTANTE###################################################################################################################################

    'VARIJABLE###################################################################################################################################
    'ova varijabla se koristi za CURRENT OBJEKT TJ. ZA PRIKAZ REPORTA
    '###################################################################################################################################

    Public Sub SetData_FINANC_POREZ_NA_POTROSNJU(ByVal IN_OBJ As cls_izvj_Fin_PREZ_NA_POTROSNJU)
        Try
            ' Records which report kind the form now holds, alongside the object stored on the
            ' next line, so other form code can tell which varCurrentObj field is in use.
            enum_FinRepData = Enum_FinReport_Data.POREZ_NA_POTROSNJU
            varCurrentObj_Fin_PorezNaPotrosnju = IN_OBJ


            ' None of the receipt, cash and statistic labels apply to this report kind, so they
            ' are all hidden.
            lbl_uk_broj_racuna.Visible = False
            lbl_pocetni_racun.Visible = False
            lbl_zavrsni_racun.Visible = False
            lbl_dnevni_polog.Visible = False
            lbl_stanje_gotovine.Visible = False
            lbl_stat_1.Visible = False
            lbl_stat_2.Visible = False
            lbl_stat_3.Visible = False
            lbl_stat_4.Visible = False
            lbl_stat_5.Visible = False

            ' "####,##0.00" gives group separators, at least one integer digit and exactly two
            ' decimals, e.g. 1234.5 becomes "1,234.50" and 0 becomes "0.00"; the separators follow
            ' the current culture.
            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")

            ' The four totals labels keep the formatted text written just above even though they
            ' are hidden here.
            lbl_osnovica.Visible = False
            lbl_pdv.Visible = False
            lbl_pnp.Visible = False
            lbl_ukupno.Visible = False

            lbl_stat_6.Visible = False
            lbl_stat_7.Visible = False
            lbl_stat_8.Visible = False
            lbl_stat_9.Visible = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("3475017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the receipt-count, receipt-range, cash and totals labels from a shift report; unlike
    ''' the method above it never changes Visible, so each label keeps whatever visibility it
    ''' already had.
    ''' </summary>
    Public Sub SetData_FINANC_PO_SMJENAMA(ByVal IN_OBJ As cls_izvj_Fin_SMJENE)
        Try
            enum_FinRepData = Enum_FinReport_Data.SMJENE
            varCurrentObj_Fin_Po_Smjenama = IN_OBJ      'POSTAVLJAM OBJEKT

            ' These three values are assigned to Text without a format string, unlike the money
            ' amounts below.
            lbl_uk_broj_racuna.Text = IN_OBJ.UkupanBrojRacuna
            lbl_pocetni_racun.Text = IN_OBJ.PocetniRacunFull
            lbl_zavrsni_racun.Text = IN_OBJ.ZavrsniRacunFull

            ' Daily deposit and cash-in-register use the same two-decimal grouped format as the
            ' tax totals.
            lbl_dnevni_polog.Text = IN_OBJ.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = IN_OBJ.UkupnoUKasi.ToString("####,##0.00")

            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")

        Catch ex As Exception
            mod_log_ErrorFileWrite("3475016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the turnover-per-waiter report to rtxt in two parts: one line per waiter with name
    ''' and total, then a tax recapitulation table. A part whose DataTable has no rows is skipped.
    ''' </summary>
    Public Sub DisplayResult_FINANC_PO_KONOBARIMA()
        Try
            Dim i As Integer
            ' Nothing here clears rtxt, so each call adds its text after whatever the box already
            ' contains.
            rtxt.Text &= str_frmReportFin_Caption_PROMET_PO_KONOBARIMA
            rtxt.Text &= vbNewLine

            'ovo je prvo dio izvjestaj
            If varCurrentObj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable.Rows.Count <> 0 Then
                Dim tmpKonobarTotal As Double

                rtxt.Text &= vbNewLine
                For i = 0 To varCurrentObj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable.Rows.Count - 1
                    ' TOTAL is converted straight to Double from the row item, while the
                    ' recapitulation below passes every value through
                    ' mod_convert_data_DB_To_APP_Get_DOUBLE.
                    tmpKonobarTotal = varCurrentObj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable.Rows(i).Item("TOTAL")

                    ' Each row is built from two halves: the name goes through
                    ' mod_text_format_Add_SPACES_AFTER and the amount through
                    ' mod_text_format_Add_SPACES_BEFORE, both with v_NR_HALF_LENGTH, so names line
                    ' up on the left and amounts on the right.
                    rtxt.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable.Rows(i).Item("kn_name")), v_NR_HALF_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpKonobarTotal.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text &= vbNewLine
                Next
                rtxt.Text &= vbNewLine
            End If

            'ovo je drugi dio
            rtxt.Text &= vbNewLine
            ' Two caption lines, a rule, and a two-line column header: the tax name and base on
            ' the first line, then VAT, PNP and total in three columns on the second. Each data
            ' row below repeats this two-line shape so values sit under their headers.
            If varCurrentObj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then
                rtxt.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt.Text &= vbNewLine
                rtxt.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt.Text &= vbNewLine
                ' The rule width is v_NR_TOTAL_LENGTH, and it frames the header both above and
                ' below.
                rtxt.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                rtxt.Text &= vbNewLine
                ' The second header line uses the three v_NR_COL3_ widths and no name column, so
                ' these three columns span the full line.
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text &= vbNewLine

                'DEKLARACIJA TMP VARIJABLI SVE!!! U FOR LOOP VAR
                Dim tmpPDV_total As Double
                Dim tmpPNP_total As Double
                Dim tmpOsnovica As Double
                Dim tmpTotal As Double
                Dim tmp_PoreziNames_PDV As String  'varijabla za element iz DB
                Dim tmp_PoreziNames_PNP As String  'varijabla za element iz DB
                Dim tmp_PoreziNames_COMBINED As String

                ' Each recapitulation row is read into locals first, with the amounts converted to
                ' Double and the two tax names converted to text, and only then written out.
                For i = 0 To varCurrentObj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable.Rows.Count - 1
                    'KONVERTIRANJE U DOUBLE
                    tmpPDV_total = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                    tmpPNP_total = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                    tmpOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                    tmpTotal = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                    'VRACAMO DB VARIJABLE 'POREZI' - OOD  ELEMENTE
                    tmp_PoreziNames_PDV = mod_convert_data_DB_To_APP_Get_TEXT((varCurrentObj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name")))
                    tmp_PoreziNames_PNP = mod_convert_data_DB_To_APP_Get_TEXT((varCurrentObj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name")))
                    ' The VAT name and the PNP name of the same row are merged into one label for
                    ' the name column.
                    tmp_PoreziNames_COMBINED = mod_public_Get_CombinedPorezName(tmp_PoreziNames_PDV, tmp_PoreziNames_PNP)

                    'ZATIM FORMATING I UPISIVANJE U RICHTEXTBOX
                    rtxt.Text &= mod_text_format_Add_SPACES_AFTER(tmp_PoreziNames_COMBINED, v_NR_HALF_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpOsnovica.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text &= vbNewLine

                    ' Uses the same three widths as the second header line, so VAT, PNP and total
                    ' fall under their headers.
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpPDV_total.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpPNP_total.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpTotal.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                    rtxt.Text &= vbNewLine

                    ' An empty line after each two-line entry keeps the tax groups visually apart.
                    rtxt.Text &= vbNewLine
                Next
            End If
        Catch ex As Exception
            ' The dialog is modal, so the error is written to the log only after the user closes
            ' it.
            Dim NewMessage As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            NewMessage.ShowDialog()
            mod_log_ErrorFileWrite("3475018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same two-part layout as the per-waiter report, but the first part lists article groups from
    ''' the GRUPA_ARTIKALA column, read from varCurrentObj_Fin_Po_Grupama_Artikala.
    ''' </summary>
    Public Sub DisplayResult_FINANC_PO_GRUPAMA_ARTIKALA()
        Try
            Dim i As Integer
            rtxt.Text &= str_frmReportFin_Caption_PROMET_PO_GRUPAMA_ARTIKALA
            rtxt.Text &= vbNewLine

            'ovo je prvo dio izvjestaj
            If varCurrentObj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows.Count <> 0 Then
                Dim tmpPr_GrArtikla_Total As Double

                rtxt.Text &= vbNewLine
                For i = 0 To varCurrentObj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows.Count - 1
                    ' As in the per-waiter report, TOTAL is converted directly to Double rather
                    ' than through the DB conversion helper.
                    tmpPr_GrArtikla_Total = varCurrentObj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows(i).Item("TOTAL")

                    rtxt.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows(i).Item("GRUPA_ARTIKALA")), v_NR_HALF_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpPr_GrArtikla_Total.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text &= vbNewLine
                Next
                rtxt.Text &= vbNewLine
            End If

            'ovo je drugi dio
            If varCurrentObj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then
                ' The blank line before the recapitulation is added only when there are tax rows;
                ' the per-waiter report adds it in every case.
                rtxt.Text &= vbNewLine
                rtxt.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt.Text &= vbNewLine
                rtxt.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text &= vbNewLine

                'DEKLARACIJA TMP VARIJABLI SVE!!! U FOR LOOP VAR
                Dim tmpPDV_total As Double
                Dim tmpPNP_total As Double
                Dim tmpOsnovica As Double
                Dim tmpTotal As Double
                Dim tmp_PoreziNames_PDV As String  'varijabla za element iz DB
                Dim tmp_PoreziNames_PNP As String  'varijabla za element iz DB
                Dim tmp_PoreziNames_COMBINED As String

                For i = 0 To varCurrentObj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable.Rows.Count - 1
                    'KONVERTIRANJE U DOUBLE
                    tmpPDV_total = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                    tmpPNP_total = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                    tmpOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                    tmpTotal = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                    'VRACAMO DB VARIJABLE 'POREZI' - OOD  ELEMENTE
                    tmp_PoreziNames_PDV = mod_convert_data_DB_To_APP_Get_TEXT((varCurrentObj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name")))
                    tmp_PoreziNames_PNP = mod_convert_data_DB_To_APP_Get_TEXT((varCurrentObj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name")))
                    ' Same merging of VAT and PNP names into one column label as in the per-waiter
                    ' report.
                    tmp_PoreziNames_COMBINED = mod_public_Get_CombinedPorezName(tmp_PoreziNames_PDV, tmp_PoreziNames_PNP)

                    'ZATIM FORMATING I UPISIVANJE U RICHTEXTBOX
                    rtxt.Text &= mod_text_format_Add_SPACES_AFTER(tmp_PoreziNames_COMBINED, v_NR_HALF_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpOsnovica.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text &= vbNewLine

                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpPDV_total.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpPNP_total.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(tmpTotal.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                    rtxt.Text &= vbNewLine

                    ' An empty line ends each tax entry, matching the per-waiter layout.
                    rtxt.Text &= vbNewLine
                Next
            End If
        Catch ex As Exception
            Dim NewMessage As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            NewMessage.ShowDialog()
            ' This method uses its own numeric tag in the log, so its errors can be told apart
            ' from the per-waiter report's.
            mod_log_ErrorFileWrite("34734219" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
