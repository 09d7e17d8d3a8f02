' Prints two financial reports on the POS printer, each in one procedure that writes the whole
' slip from the report object passed in. Both follow the same order: they open the print
' interface, reset the printer, print an optional logo, the shared header, an optional print time,
' captions and a period line, then their report sections. They finish with an optional footer, a
' feed, API_PRINT_REZAC and a close of the interface. Shared configuration objects
' (varConfig_IZGLED_RACUNA, varConfig_PRINT_OPTIONS) decide which optional parts appear, and any
' exception is logged with a method-specific code before the interface is closed.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Drawing

Partial Public Class cls_print_PRINTER_POS

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''' Main Function for PRINTING ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KATEGORIJAMA_ARTIKALA(ByVal in_OBJ As cls_izvj_Fin_KATEGORIJA_ARTIKALA)
        ' Every API_PRINT call below relies on StartOption_PRINT_INTERFACE_OPEN having run first,
        ' and StartOption_PRINT_INTERFACE_CLOSE is reached on both the success path and the error
        ' path.
        Try
            StartOption_PRINT_INTERFACE_OPEN()

            '// first step is to use reseting
            API_PRINT_RESET()


            '//Ispis Loga
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO) Then
                ' The bitmap and its printed size come from configuration, so the logo's size is
                ' set by the configuration, not by this report.
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, _
                                                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT) '// 2 - Center alignment
            End If

            '//HEADER - Zaglavlje
            MAIN_PRINT_HEADER()

            '//VRIJEME ISPISA RACUNA
            If (varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA) Then
                ' The timestamp is taken from Now when the slip is printed, not from the report's
                ' period. It uses day.month.year with a 24-hour clock.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '//Caption IZVJESCE
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_KATEGORIJE_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_KATEGORIJE_2)
            '//
            Select Case in_OBJ.enum_PeriodType
                ' Only one branch runs. DNEVNO prints a single bold date, and PERIOD prints a bold
                ' date range without times. VRIJEME prints the range with hours and minutes in
                ' normal weight. Any other enum value prints no period line at all.
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))
            End Select

            '// Line 1
            API_PRINT_NORMAL_Enter()
            ' The invoice count is converted with CStr, and the first and last invoice labels are
            ' printed exactly as the report object supplies them.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, CStr(in_OBJ.UkupanBrojRacuna))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)

            '// Line 4
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA)
            API_PRINT_NORMAL_Enter()
            ' The format "####,##0.00" always keeps two decimals and at least one integer digit
            ' and groups thousands. For example, 1234.5 prints as 1,234.50 and 0 as 0.00 under a
            ' culture with comma grouping; the separators follow the current culture.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            ' Only the PDV line depends on Config_SHOW_POREZI; the base, PNP and total lines
            ' always print.
            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI) Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            '// Line 5 - (DNEVNO) FINANSIJSKO IZVJESCE
            If (in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO) Then
                ' The cash-register section appears only for single-day reports, so period and
                ' time-range slips skip it.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If

            '// Line 6 - PROMET PO KATEGORIJAMA ARTIKALA
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KATEGORIJAMA_ARTIKALA)

            ' With an empty category table, only the heading above is printed and the extra blank
            ' line is skipped.
            If (in_OBJ.Promet_Po_KAT_ARTIKALA_DTable.Rows.Count <> 0) Then
                Dim kat_row_index As Integer
                Dim kat_count As Integer
                Dim kat_total As Double
                Dim kat_name As String


                API_PRINT_NORMAL_Enter()
                ' The row count is read once, and the loop runs over indices 0 to count-1. Each
                ' row must carry TOTAL and KATEGORIJA_ARTIKALA columns, or the Item lookup throws
                ' and the catch block ends the slip.
                kat_count = in_OBJ.Promet_Po_KAT_ARTIKALA_DTable.Rows.Count
                For kat_row_index = 0 To kat_count - 1

                    kat_total = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_Po_KAT_ARTIKALA_DTable.Rows(kat_row_index).Item("TOTAL"))
                    kat_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_Po_KAT_ARTIKALA_DTable.Rows(kat_row_index).Item("KATEGORIJA_ARTIKALA"))

                    ' Each category takes one line, with its name at the left and its total at the
                    ' right.
                    API_PRINT_NORMAL_LeftAndRight_Smart(kat_name, kat_total.ToString("####,##0.00"))
                Next
            End If

            '// Line 7 - Rekapitulacija Poreza
            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI) Then
                ' The tax recap needs both the Config_SHOW_POREZI option and at least one row. The
                ' two header lines match the two lines printed per row below.
                If (in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count <> 0) Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()

                    ' These locals are declared inside the If block, which keeps them apart from
                    ' the later section's variables of the same kind.
                    Dim pdv_vrij, panp_vrij, osnov_vrij, total_vrij As Double
                    Dim kt_Name_pdv, kt_Name_pnp, PorezNazivCOMBINED As String
                    Dim row_index As Integer
                    Dim rows_count As Integer

                    rows_count = in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count
                    For row_index = 0 To rows_count - 1

                        pdv_vrij = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(row_index).Item("PDV"))
                        panp_vrij = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(row_index).Item("PNP"))
                        osnov_vrij = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(row_index).Item("OSNOVICA"))
                        total_vrij = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(row_index).Item("TOTAL"))
                        kt_Name_pdv = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(row_index).Item("gpdv_name"))
                        kt_Name_pnp = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(row_index).Item("gpnp_name"))

                        ' The two tax-name columns are merged by TXT_FORMAT_GetCombinedPorezName
                        ' into the single label that heads the row.
                        PorezNazivCOMBINED = TXT_FORMAT_GetCombinedPorezName(kt_Name_pdv, kt_Name_pnp)

                        '// Ispis Tablice
                        API_PRINT_NORMAL_LeftAndRight_Smart(PorezNazivCOMBINED, osnov_vrij.ToString("####,##0.00"))
                        ' This second line lines up under the PDV, PNP and UKUPNO header columns,
                        ' right-aligned like them.
                        API_PRINT_NORMAL_3_Columns_RightAlign(pdv_vrij.ToString("####,##0.00"), panp_vrij.ToString("####,##0.00"), _
                                                                                               total_vrij.ToString("####,##0.00"))

                    Next
                End If
            End If

            '// Line 8 - UKUPNO PO POREZIMA
            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI) Then
                ' This section reads a DataView rather than a table, so its rows come in the
                ' view's current order and filter. Here Count is the number of visible rows.
                If (in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0) Then

                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    Dim NazivPoreza As String
                    Dim osnovica, porez As Double
                    Dim index As Integer
                    Dim rows_count As Integer

                    rows_count = in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count
                    For index = 0 To rows_count - 1

                        ' The column names here are lowercase (name, osnovica, porez), unlike
                        ' those of the recap table above.
                        NazivPoreza = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(index).Item("name"))
                        osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(index).Item("osnovica"))
                        porez = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(index).Item("porez"))

                        ' This table uses the left-aligned three-column layout with one line per
                        ' tax, unlike the two-line rows of the recap.
                        API_PRINT_NORMAL_3_Columns(NazivPoreza, osnovica.ToString("####,##0.00"), porez.ToString("####,##0.00"))
                    Next
                End If
            End If

            '// Line 9 - PLAVO INFO
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO) Then
                API_PRINT_NORMAL_Enter()
                ' The footer text is printed only when the layout configuration enables it.
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            '// Reset Font and Print
            API_PRINT_NORMAL_Enter_Feed()
            ' After the final feed, API_PRINT_REZAC runs and the interface is closed. Nothing may
            ' be printed after the close.
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' The fixed numeric prefix tells this method's log entries apart from the sibling
            ' report's. Output already sent before the exception stays printed, and the interface
            ' is still closed.
            mod_log_ErrorFileWrite("474200124" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub
    ''' <summary>
    ''' Prints the consumption-tax report with the same opening and closing sequence as the category
    ''' report. Its body is a block per drink category followed by grand totals, which come from the
    ''' object's GrPica_* fields and are not summed from the table rows.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_POREZ_NA_POTROSNJU(ByVal in_OBJ As cls_izvj_Fin_PREZ_NA_POTROSNJU)
        Try
            StartOption_PRINT_INTERFACE_OPEN()

            '// first step is to use reseting
            API_PRINT_RESET()

            '//Ispis Loga
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO) Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, _
                                                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT) '// 2 - Center alignment
            End If

            '//HEADER - Zaglavlje
            MAIN_PRINT_HEADER()

            '//VRIJEME ISPISA RACUNA
            If (varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA) Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '//Caption IZVJESCE
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_POREZ_NA_POTROSNJU_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_POREZ_NA_POTROSNJU_2)
            '//
            Select Case in_OBJ.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))
            End Select

            '// Line 1 - PROMET PO KATEGORIJAMA PICA 
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KATEGORIJAMA_PICA)

            ' With an empty table, only the heading prints and the report goes straight on to the
            ' totals.
            If (in_OBJ.Porez_Na_Potrosnju_DTable.Rows.Count <> 0) Then
                Dim row_index As Integer
                Dim row_count As Integer
                Dim kat_total, kat_osnovica, kat_pdv, kat_pnp As Double
                Dim kat_name As String


                API_PRINT_NORMAL_Enter()
                row_count = in_OBJ.Porez_Na_Potrosnju_DTable.Rows.Count
                For row_index = 0 To row_count - 1

                    kat_total = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Porez_Na_Potrosnju_DTable.Rows(row_index).Item("TOTAL"))
                    kat_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Porez_Na_Potrosnju_DTable.Rows(row_index).Item("OSNOVICA"))
                    kat_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Porez_Na_Potrosnju_DTable.Rows(row_index).Item("PDV"))
                    kat_pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Porez_Na_Potrosnju_DTable.Rows(row_index).Item("PNP"))
                    kat_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Porez_Na_Potrosnju_DTable.Rows(row_index).Item("KATEGORIJA_PICE"))

                    ' Each category block opens with a dashed marker and the category name. Four
                    ' labelled amounts follow, then a blank line, and one more blank line is added
                    ' after the last block.
                    API_PRINT_NORMAL("--------  " & kat_name)
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO, kat_total.ToString("####,##0.00"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, kat_osnovica.ToString("####,##0.00"))
                    ' Here the per-category PDV line prints whatever Config_SHOW_POREZI is set to,
                    ' while the grand-total PDV line further down depends on that option.
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, kat_pdv.ToString("####,##0.00"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, kat_pnp.ToString("####,##0.00"))
                    API_PRINT_NORMAL_Enter()
                Next
                API_PRINT_NORMAL_Enter()
            End If

            '// Line 5 - UKUPNE VRIJEDNOSTI
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNE_VRIJEDNOSTI)
            API_PRINT_NORMAL_Enter()
            ' The totals are read straight from the report object, so they match the category
            ' blocks only if the caller computed them from the same rows.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.GrPica_TOTAL.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.GrPica_OSNOVICA.ToString("####,##0.00"))
            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI) Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.GrPica_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.GrPica_PNP.ToString("####,##0.00"))

            '// Line 9 - PLAVO INFO
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO) Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            '// Reset Font and Print
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' The code differs from the category report's by one, which keeps the two error
            ' sources apart in the log.
            mod_log_ErrorFileWrite("474200125" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

End Class
