' Prints a financial report split by shift to the POS receipt printer from an already filled
' cls_izvj_Fin_SMJENE object, doing no arithmetic beyond formatting. The one public routine opens
' the print interface and resets the printer. It then prints, in fixed order, the optional logo,
' the shared header and optional print time, the captions and period line, and the invoice count
' and range. After that come the totals, the cash state for daily reports, turnover per shift, and
' two tax tables that appear only when tax display is enabled. Amounts use the pattern
' ####,##0.00, so 1234.5 prints as 1,234.50 under a culture with comma grouping. The interface is
' closed both after the cut and after a logged exception.
Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Reads only values already held by in_OBJ, so the caller must fill its totals, tables and
    ''' view first; an empty table just leaves its section without rows, while a table or view that
    ''' is Nothing throws and ends the printout in the Catch.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_SMJENAMA(in_OBJ As cls_izvj_Fin_SMJENE)
        Try
            StartOption_PRINT_INTERFACE_OPEN()

            Dim ii As Integer


            API_PRINT_RESET()
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO) Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()
            If (varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA) Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_SMJENE)

            ' DNEVNO prints one bold day, PERIOD prints two bold lines with dates only, and
            ' VRIJEME prints normal-size lines that include hours and minutes; any other period
            ' type prints no period line.
            Select Case in_OBJ.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan + " " + in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") + "-" + in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))

            End Select

            API_PRINT_NORMAL_Enter()
            ' The invoice count and the first and last invoice values are passed as they stand,
            ' not through the amount format used below.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna)

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA)

            API_PRINT_NORMAL_Enter()
            ' Base, PNP and grand total always print, the total in bold; only the PDV line depends
            ' on the tax display setting.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))

            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI) Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            End If

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            ' The cash-in-register block is limited to single-day reports, so DnevniPolog and
            ' UkupnoUKasi are read only for DNEVNO.
            If (in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO) Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)

                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SMJENAMA)


            ' With Option Strict off the row count converts to Boolean, so zero rows skips the
            ' loop and leaves only the section caption.
            If (in_OBJ.Promet_PO_SMJENAMA_DTable.Rows.Count) Then
                API_PRINT_NORMAL_Enter()
                Dim cnt As Integer
                Dim value_ As Double
                Dim name As String
                cnt = in_OBJ.Promet_PO_SMJENAMA_DTable.Rows.Count
                For ii = 0 To cnt - 1
                    ' Each row must have TOTAL and sm_name columns; the helpers convert database
                    ' values to Double and text before the name prints on the left and the amount
                    ' on the right.
                    value_ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_SMJENAMA_DTable.Rows(ii)("TOTAL"))
                    name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_SMJENAMA_DTable.Rows(ii)("sm_name"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(name, value_.ToString("####,##0.00"))

                Next
            End If

            ' Each tax recap row takes two lines: the combined tax name with its base amount, then
            ' three right-aligned values under the matching second header line.
            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI) Then
                If (in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count) Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()

                    Dim value_DB_osn As Double
                    Dim value_DB_porez As Double
                    Dim value_DB_porez_osnovica As Double
                    Dim value_DB_porez_ukupno As Double
                    Dim value_DB_porez_name_1 As String
                    Dim value_DB_porez_name_2 As String
                    Dim value_DB_porez_name_combined As String

                    Dim cnt As Integer
                    cnt = in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count
                    For ii = 0 To cnt - 1
                        ' Go by the columns, not the variable names: value_DB_osn holds PDV and
                        ' value_DB_porez holds PNP, which matches the header order PDV, PNP,
                        ' total.
                        value_DB_osn = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(ii)("PDV"))
                        value_DB_porez = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(ii)("PNP"))
                        value_DB_porez_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(ii)("OSNOVICA"))
                        value_DB_porez_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(ii)("TOTAL"))
                        value_DB_porez_name_1 = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(ii)("gpdv_name"))
                        value_DB_porez_name_2 = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(ii)("gpnp_name"))
                        ' One label is built from the VAT group name and the PNP group name of the
                        ' same row.
                        value_DB_porez_name_combined = TXT_FORMAT_GetCombinedPorezName(value_DB_porez_name_1, value_DB_porez_name_2)

                        API_PRINT_NORMAL_LeftAndRight_Smart(value_DB_porez_name_combined, value_DB_porez_osnovica.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(value_DB_osn.ToString("####,##0.00"), value_DB_porez.ToString("####,##0.00"), value_DB_porez_ukupno.ToString("####,##0.00"))
                    Next ii

                End If
            End If


            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI) Then
                ' Rows are read through a DataView, so they follow the view's current filter and
                ' sort order; name, osnovica and porez print as three plain columns.
                If (in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count) Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    Dim value_DB_porez_name As String
                    Dim value_DB_porez_osnovica As Double
                    Dim value_DB_porez_porez As Double

                    Dim cnt As Integer
                    cnt = in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count
                    For ii = 0 To cnt - 1
                        value_DB_porez_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(ii)("name"))
                        value_DB_porez_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(ii)("osnovica"))
                        value_DB_porez_porez = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(ii)("porez"))
                        API_PRINT_NORMAL_3_Columns(value_DB_porez_name, value_DB_porez_osnovica.ToString("####,##0.00"), value_DB_porez_porez.ToString("####,##0.00"))
                    Next ii

                End If
            End If


            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO) Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Feed and cut close the receipt and are skipped if any earlier step throws.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' A fixed numeric tag is placed before the exception text in the error log, and then
            ' the interface is closed just as on the success path.
            mod_log_ErrorFileWrite("474453123" + vbNewLine + ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub


End Class
