' Builds the turnover report screen. It styles the form's labels, rich text boxes and buttons
' through shared skin helpers, choosing the helper by each control's role. On the PC program type
' it shows F-key option labels in place of the on-screen buttons and bottom panel.
' DisplayResult_PROMET_OSNOVNO writes a fixed-width plain-text report into rtxt_osnovno. The
' report has sections for totals per waiter, per payment type, per summary payment type, and a tax
' recapitulation, all read from data tables on varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.
' Both methods log any exception with a numeric code and do not rethrow it.
Partial Public Class frm_Izvj_Fin_PROMET_I_NAPOJNICE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies skin styling to each control by role: headline, count, static caption, main value,
    ''' F-option label, rich text box or button. It then sets visibility according to the licensed
    ''' program type. The Try block covers all steps, so an exception part way leaves the controls
    ''' before it styled and the later ones untouched.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' The form background colour comes from the shared ObjSkin_FORMS object, not from
            ' designer settings.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_IZVJESTAJ_PROMETA)
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_IZVJESTAJ_NAPOJNICA)
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_10)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_11)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_12)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_13)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_uk_broj_racuna)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_pocetni_racun)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_zavrsni_racun)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_dnevni_polog)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_stanje_gotovine)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_dnevni_polog_zbirno)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_stanje_gotovine_zbirno)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_osnovica)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_pdv)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_pnp)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_uk_PROMET)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_uk_NAPOJNICE)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_uk_PROMET_I_NAPOJNICE)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_RICH_TEXTBOX(rtxt_osnovno)
            Call SET_GUI_FORMS_RICH_TEXTBOX(rtxt_detaljno)
            Call SET_GUI_FORMS_RICH_TEXTBOX(rtxt_napojnice_osnovno)
            Call SET_GUI_FORMS_RICH_TEXTBOX(rtxt_napojnice_detaljno)
            Call SET_GUI_FORMS_RICH_TEXTBOX(rtxt_napojnice_promet_osnovno)
            Call SET_GUI_FORMS_RICH_TEXTBOX(rtxt_napojnice_promet_detaljno)

            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_prikaz_prometa)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_prikaz_napojnica)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_prikaz_prometa_i_napojnica)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_type)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' Both branches set every listed control explicitly rather than relying on designer
            ' defaults. Calling this method again after the program type changes therefore leaves
            ' no stale visibility. On PC the buttons and Panel_Bottom_Buttons are hidden and the
            ' two F-option labels are shown; any other type does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_prikaz_prometa.Visible = False
                btn_prikaz_napojnica.Visible = False
                btn_prikaz_prometa_i_napojnica.Visible = False
                btn_graf_type.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                btn_prikaz_prometa.Visible = True
                btn_prikaz_napojnica.Visible = True
                btn_prikaz_prometa_i_napojnica.Visible = True
                btn_graf_type.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                Me.Panel_Bottom_Buttons.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            ' The numeric prefix identifies this method's entries in the error log file. The
            ' exception is swallowed, so the form still opens.
            Call mod_log_ErrorFileWrite("659354006" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Appends the basic turnover report to rtxt_osnovno in four sections. It only appends and
    ''' never clears, so calling it twice without clearing the box elsewhere repeats the whole
    ''' report. The varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice object and its tables must
    ''' already be filled before this is called.
    ''' </summary>
    Public Sub DisplayResult_PROMET_OSNOVNO()
        Try
            Dim i As Integer
            Dim rAmount As Double

            Dim kon_count As Integer

            ' Uses &= rather than assignment, so any text already in the box stays in front of the
            ' report.
            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_KONOBARIMA
            rtxt_osnovno.Text &= vbNewLine

            ' lista konobara
            If (Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0) Then
                rtxt_osnovno.Text &= vbNewLine

                kon_count = Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count
                ' Each line pads the name on the right and the amount on the left, each to
                ' v_NR_HALF_LENGTH. This puts the amounts flush right in a column twice that width
                ' when shown in a monospaced font.
                For i = 0 To kon_count - 1
                    ' CDbl raises an exception on a DBNull TOTAL. The Catch then stops the report
                    ' here, leaving the earlier sections already appended.
                    rAmount = CDbl(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.Rows(i)("TOTAL"))

                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.Rows(i)("kn_name")), v_NR_HALF_LENGTH)
                    ' With the format "####,##0.00" under an en-US style culture, 1234.5 becomes
                    ' "1,234.50" and 0 becomes "0.00". The separators follow the current culture.
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(rAmount.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= vbNewLine
                Next

                rtxt_osnovno.Text &= vbNewLine
            End If

            rtxt_osnovno.Text &= vbNewLine

            ' VRSTE PLACANJA
            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA
            rtxt_osnovno.Text &= vbNewLine
            If (Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0) Then
                rtxt_osnovno.Text &= vbNewLine

                kon_count = Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                ' Same layout as the waiter section, reading np_name and TOTAL from the
                ' payment-type details table.
                For i = 0 To kon_count - 1
                    rAmount = CDbl(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i)("TOTAL"))

                    ' The name column is widened by 4 and the amount column narrowed by 4.
                    ' Payment-type names thus get more room while the total line width stays 2 ×
                    ' v_NR_HALF_LENGTH.
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i)("np_name")), v_NR_HALF_LENGTH + 4)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(rAmount.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_osnovno.Text &= vbNewLine
                Next

                rtxt_osnovno.Text &= vbNewLine
            End If

            rtxt_osnovno.Text &= vbNewLine

            ' VRSTE PLACANJA ZBIRNO za PRINT

            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            rtxt_osnovno.Text &= vbNewLine

            ' The summary payment table is read the same way but labelled by sypl_name_long. It
            ' keeps the same +4/−4 split so its amounts line up with the previous section.
            If (Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0) Then
                rtxt_osnovno.Text &= vbNewLine

                kon_count = Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                For i = 0 To kon_count - 1
                    rAmount = CDbl(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("TOTAL"))

                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("sypl_name_long")), v_NR_HALF_LENGTH + 4)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(rAmount.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_osnovno.Text &= vbNewLine
                Next

                rtxt_osnovno.Text &= vbNewLine
            End If

            ' KONOBAR PROMET - REKAPITULACIJA POREZA NA PROMET
            If (varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows.Count <> 0) Then
                Dim rPDV, rPNP, rOSN, rTOTAL As Double
                Dim rPDV_name, rPNP_name, rFULL_name As String
                Dim j_REK As Integer


                rtxt_osnovno.Text &= vbNewLine
                rtxt_osnovno.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt_osnovno.Text &= vbNewLine
                rtxt_osnovno.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt_osnovno.Text &= vbNewLine

                ' A full-width rule of v_NR_TOTAL_LENGTH frames a two-line header. The first line
                ' holds tax name and base; the second holds VAT, PNP and total in three
                ' right-aligned columns.
                rtxt_osnovno.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                ' The three column widths v_NR_COL3_1/2/3_LENGTH are also used for the value rows
                ' below, so changing one keeps headers and figures aligned.
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                rtxt_osnovno.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                ' Each tax row prints as two text lines followed by a blank line. The combined
                ' name and base share the first line, and VAT, PNP and total share the second.
                For j_REK = 0 To Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows.Count - 1
                    ' These values go through mod_convert_data_DB_To_APP_Get_DOUBLE rather than
                    ' CDbl as in the sections above, so a null in this table is handled by that
                    ' helper.
                    rPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows(j_REK)("PDV"))
                    rPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows(j_REK)("PNP"))
                    rOSN = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows(j_REK)("OSNOVICA"))
                    rTOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows(j_REK)("TOTAL"))

                    rPDV_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows(j_REK)("gpdv_name"))
                    rPNP_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows(j_REK)("gpnp_name"))
                    ' The PDV and PNP group names are merged by mod_public_Get_CombinedPorezName
                    ' into the single label shown in the name column.
                    rFULL_name = mod_public_Get_CombinedPorezName(rPDV_name, rPNP_name)

                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(rFULL_name, v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(rOSN.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= vbNewLine

                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(rPDV.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(rPNP.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(rTOTAL.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                    rtxt_osnovno.Text &= vbNewLine

                    rtxt_osnovno.Text &= vbNewLine
                Next
            End If

        Catch ex As Exception
            ' A distinct code from Display_GUI's separates this method's failures in the log. Text
            ' appended before the failure remains in rtxt_osnovno.
            Call mod_log_ErrorFileWrite("659354007" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
