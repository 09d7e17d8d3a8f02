' Prints three reports on the receipt printer: the ingredient list with quantities (normative) for
' one article, a basic financial report, and a financial report that adds a turnover section from
' Promet_PO_KONOBARIMA_DTable. All three run the same printer sequence. They open the print
' interface, reset the printer, print an optional logo, the shared header, an optional print time
' and bold captions, then the body rows read from DataTables or a DataView, an optional footer, a
' paper feed and a cut, and finally close the interface. Which optional parts appear depends on
' the global settings varConfig_IZGLED_RACUNA and varConfig_PRINT_OPTIONS, read at print time. If
' any step throws, the exception is written to the error log with a per-method code string and the
' interface is closed from the Catch block.
Imports BluePOS.mod_CONFIGURATION

Partial Public Class cls_print_PRINTER_POS


#Region "OSNOVNO PRINT - NORMATIV_ZA_DATI_ARTIKAL"

    ''' <summary>
    ''' Prints one article's normative as a two-column list: each row of
    ''' InObj.Article_Normativ_DTable gives the name on the left (column si_ime) and the quantity on
    ''' the right (column no_kolicina). With an empty table, the caption, article name, column
    ''' headings and ruling lines still print, but no rows follow.
    ''' </summary>
    Public Sub MAIN_PRINT_OSNOVNO_ARTIKAL_NORMATIV(ByVal InObj As cls_osn_ARTIKAL_Normativ)

        Try

            ' The interface must be open before any API_PRINT_* call. It is closed both at the
            ' normal end and in the Catch, so a failure mid-print still releases it.
            Call StartOption_PRINT_INTERFACE_OPEN()

            ' The reset runs right after opening, so the style calls that follow start from the
            ' same printer state every time.
            Call API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo prints only when the configuration flag is set, using the configured
                ' width and height. The argument 2 is passed through as it stands.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            '############################################
            '------ HEADER-------
            '############################################
            Call MAIN_PRINT_HEADER()

            '----------vrijeme ispisa
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time comes from the local clock at the moment of printing, formatted
                ' as day.month.year and 24-hour hour:minute.
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            '--CAPTION--NORMATIV
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NORMATIV_ZA_ARTIKAL_1)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NORMATIV_ZA_ARTIKAL_2)

            '----- Article Name
            Call API_PRINT_NORMAL_Centered(str_PRINT_ARTIKAL & " " & InObj.Article_Name)

            '------------------
            ' ADD LINE 
            '------------
            Call API_PRINT_NORMAL_Line_Full()
            ' The column heading row sits between two full-width lines, framing the quantity list
            ' that follows.
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_KOLICINA)
            Call API_PRINT_NORMAL_Line_Full()


            Dim i As Integer
            Dim s As String

            ' This runs once per normative row in table order. A table with zero rows skips the
            ' loop entirely.
            For i = 0 To InObj.Article_Normativ_DTable.Rows.Count - 1

                ' Database values go through the mod_convert helpers rather than direct casts, so
                ' each field is converted to the application's text or double form before it is
                ' formatted.
                s = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Article_Normativ_DTable.Rows(i)("si_ime"))
                Dim no_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Article_Normativ_DTable.Rows(i)("no_kolicina"))

                ' The quantity always shows four decimals with a group separator. For example,
                ' 0.25 prints as 0.2500 and 1234.5 as 1,234.5000; the separator symbols follow the
                ' current culture.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(s, no_Kolicina.ToString("####,##0.0000"))

            Next

            '------PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer block, a blank line plus a centered text, is added only when the
                ' footer setting is on.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' The feed is issued before the cut so the last printed lines are advanced before
            ' API_PRINT_REZAC runs.
            Call API_PRINT_NORMAL_Enter_Feed()

            Call API_PRINT_REZAC()

            ' This close belongs to the success path. If an exception skips it, the Catch repeats
            ' it.
            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' The numeric prefix tells this method's log entries apart from the other two methods
            ' here. The full exception text follows on a new line.
            Call mod_log_ErrorFileWrite("474244508" & vbNewLine & ex.ToString)
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

#End Region

#Region "OSNOVNO PRINT - IZVJ_FINANCIJSKO"


    ''' <summary>
    ''' Prints the basic financial report. It shows the period line chosen by enum_PeriodType, the
    ''' invoice count and first/last invoice, and overall turnover totals. A cash-in-register block
    ''' is added only for daily reports. Two tax recap sections follow, each printed only when taxes
    ''' are enabled and its source has rows.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_OSNOVNO(ByVal in_OBJ As cls_izvj_Fin_OSNOVNO)

        Try

            Call StartOption_PRINT_INTERFACE_OPEN()

            Call API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            '############################################
            '------ HEADER-------
            '############################################
            Call MAIN_PRINT_HEADER()

            '----------vrijeme ispisa
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            '--CAPTION--FINANCIJSKO MAIN
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_OSNOVNO)

            '--------PERIOD IZVJESCA
            Select Case in_OBJ.enum_PeriodType

                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))

                Case mod_CONSTANTS.Enum_Period_Type.PERIOD
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))

                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
                    Call API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))

            End Select


            '----UKUPAN BROJ RACUNA
            Call API_PRINT_NORMAL_Enter()
            ' The count and the first and last invoice values are passed straight from in_OBJ,
            ' without the numeric formatting used for the money lines below.
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)

            '-------PROMET UKUPNO
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA)
            Call API_PRINT_NORMAL_Enter()
            ' Money amounts always use two decimals with a group separator. For example, 1234.5
            ' prints as 1,234.50 and 0 as 0.00.
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            ' Only the PDV line depends on Config_SHOW_POREZI. The base, PNP and bold total lines
            ' print regardless.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            End If
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            ' The cash block (cash deposit and total in the register) prints only for DNEVNO
            ' reports. PERIOD and VRIJEME reports end the totals section after the bold total.
            If in_OBJ.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If


            '------------REKAPITULACIJA POREZA
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' Both the tax setting and a non-empty table are required. If either fails, the
                ' whole section, including its caption and headings, is left out.
                If in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then
                    Call API_PRINT_NORMAL_Enter()
                    Call API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    Call API_PRINT_NORMAL_Line_Full()

                    ' Each recap entry takes two printed lines: the name and base on the first,
                    ' then PDV, PNP and total right-aligned on the second. The two heading lines
                    ' mirror that layout.
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    Call API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    Call API_PRINT_NORMAL_Line_Full()

                    Dim PDV_VALUE As Double
                    Dim PNP_VALUE As Double
                    Dim OSN_VALUE As Double
                    Dim TOT_VALUE As Double

                    Dim PDV_POR_RATE_NAME As String
                    Dim PNP_POR_RATE_NAME As String
                    Dim COMBINED_POR_NAME As String


                    Dim i As Integer


                    ' Rows print in the table's own order. Each row's columns are read separately
                    ' and converted to doubles before formatting.
                    For i = 0 To in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count - 1

                        PDV_VALUE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                        PNP_VALUE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
                        OSN_VALUE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA"))
                        TOT_VALUE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))

                        PDV_POR_RATE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("gpdv_name"))
                        PNP_POR_RATE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("gpnp_name"))

                        ' One label is built from the PDV rate name and the PNP rate name through
                        ' TXT_FORMAT_GetCombinedPorezName, so a row covering both tax kinds prints
                        ' under a single name.
                        COMBINED_POR_NAME = TXT_FORMAT_GetCombinedPorezName(PDV_POR_RATE_NAME, PNP_POR_RATE_NAME)

                        Call API_PRINT_NORMAL_LeftAndRight_Smart(COMBINED_POR_NAME, OSN_VALUE.ToString("####,##0.00"))
                        Call API_PRINT_NORMAL_3_Columns_RightAlign(PDV_VALUE.ToString("####,##0.00"), PNP_VALUE.ToString("####,##0.00"), TOT_VALUE.ToString("####,##0.00"))

                    Next

                End If
            End If

            '----------------------UKUPNO ZA POREZE
            '**** ---- REKAPITULACIJA UKUPNO PO POREZIMA - PROMET KAO POREZ
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' This section reads a DataView rather than the table. Rows come from the view by
                ' index, so any sort or filter set on the view decides which rows print and in
                ' what order.
                If in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0 Then
                    Call API_PRINT_NORMAL_Enter()
                    Call API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    Call API_PRINT_NORMAL_Line_Full()

                    Dim por_NAME As String
                    Dim por_OSNOVICA, por_POREZ As Double

                    ' Unlike the recap above, heading and rows here use the non-right-aligned
                    ' three-column call, with name, base and tax on one line.
                    Call API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    Call API_PRINT_NORMAL_Line_Full()

                    Dim i As Integer


                    ' The view's Count bounds the loop. Each row supplies columns name, osnovica
                    ' and porez.
                    For i = 0 To in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count - 1

                        por_NAME = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i)("name"))
                        por_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i)("osnovica"))
                        por_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i)("porez"))

                        ' Base and tax use the same two-decimal money format as the totals above.
                        Call API_PRINT_NORMAL_3_Columns(por_NAME, por_OSNOVICA.ToString("####,##0.00"), por_POREZ.ToString("####,##0.00"))

                    Next
                End If
            End If

            '------PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer block, a blank line plus a centered text, prints only when the footer
                ' setting is on, as in the normative print.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            ' The feed is issued before the cut, in the same order as in the normative print.
            Call API_PRINT_NORMAL_Enter_Feed()

            Call API_PRINT_REZAC()


            ' This is the normal-path close. The Catch calls the close again when an exception
            ' skips this line.
            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' This method's own code prefix, followed by the exception text, goes to the error log
            ' before the interface is closed.
            Call mod_log_ErrorFileWrite("474200120" & vbNewLine & ex.ToString)
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints the same report as the basic financial version, with the same period, totals and tax
    ''' recap logic. It adds a turnover section listing each row of Promet_PO_KONOBARIMA_DTable, and
    ''' an extra blank line inside the cash block.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KONOBARIMA(ByVal in_OBJ As cls_izvj_Fin_KONOBARI)

        Try

            Call StartOption_PRINT_INTERFACE_OPEN()

            Call API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            '############################################
            '------ HEADER-------
            '############################################
            Call MAIN_PRINT_HEADER()

            '----------vrijeme ispisa
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            '--CAPTION--FINANCIJSKO MAIN
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_KONOBAR)


            '--------PERIOD IZVJESCA
            Select Case in_OBJ.enum_PeriodType

                ' DNEVNO prints one bold line with the selected day, the same as in the basic
                ' report.
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))

                Case mod_CONSTANTS.Enum_Period_Type.PERIOD
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))

                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
                    Call API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))

            End Select


            '----UKUPAN BROJ RACUNA
            Call API_PRINT_NORMAL_Enter()
            ' As in the basic report, these three values are passed through unformatted.
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)

            '-------PROMET UKUPNO
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA)
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            ' Only the PDV total depends on Config_SHOW_POREZI. PNP and the bold total always
            ' print.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            End If
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            ' The cash block is limited to DNEVNO reports.
            If in_OBJ.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                ' This blank line between the cash caption and its amounts is the only layout
                ' difference from the basic report's cash block.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If


            '-------------------  PROMET PO KONOBARIMA  ------------------------
            Call API_PRINT_NORMAL_Enter()
            ' The section caption always prints. Only the rows below are skipped when the table is
            ' empty.
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KONOBARIMA)

            '--LOOP SVAKI KONOBAR -----
            If in_OBJ.Promet_PO_KONOBARIMA_DTable.Rows.Count <> 0 Then
                Call API_PRINT_NORMAL_Enter()

                Dim i, k As Integer
                Dim db As Double
                Dim s As String

                ' The row count is read once into k before the loop, and the loop runs from 0 to k
                ' - 1.
                k = in_OBJ.Promet_PO_KONOBARIMA_DTable.Rows.Count
                For i = 0 To k - 1

                    ' Each row supplies a TOTAL amount and a kn_name label, printed as name on the
                    ' left and two-decimal total on the right.
                    db = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_KONOBARIMA_DTable.Rows(i)("TOTAL"))
                    s = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_KONOBARIMA_DTable.Rows(i)("kn_name"))

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(s, db.ToString("####,##0.00"))

                Next
            End If


            '----------------
            '----------REKAPITULACIJA POREZA
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The tax recap again needs both the tax setting and at least one row. Otherwise
                ' no caption or headings print.
                If in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then
                    Call API_PRINT_NORMAL_Enter()
                    Call API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    Call API_PRINT_NORMAL_Line_Full()

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    Call API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    Call API_PRINT_NORMAL_Line_Full()

                    Dim PDV_VALUE As Double
                    Dim PNP_VALUE As Double
                    Dim OSN_VALUE As Double
                    Dim TOT_VALUE As Double

                    Dim PDV_POR_RATE_NAME As String
                    Dim PNP_POR_RATE_NAME As String
                    Dim COMBINED_POR_NAME As String


                    Dim i As Integer


                    ' Rows print in table order, each as two lines: combined name with base, then
                    ' PDV, PNP and total right-aligned.
                    For i = 0 To in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count - 1

                        PDV_VALUE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                        PNP_VALUE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
                        OSN_VALUE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA"))
                        TOT_VALUE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))

                        PDV_POR_RATE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("gpdv_name"))
                        PNP_POR_RATE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i)("gpnp_name"))

                        ' The PDV and PNP rate names are merged into one label, as in the basic
                        ' report.
                        COMBINED_POR_NAME = TXT_FORMAT_GetCombinedPorezName(PDV_POR_RATE_NAME, PNP_POR_RATE_NAME)

                        Call API_PRINT_NORMAL_LeftAndRight_Smart(COMBINED_POR_NAME, OSN_VALUE.ToString("####,##0.00"))
                        Call API_PRINT_NORMAL_3_Columns_RightAlign(PDV_VALUE.ToString("####,##0.00"), PNP_VALUE.ToString("####,##0.00"), TOT_VALUE.ToString("####,##0.00"))

                    Next

                End If
            End If

            '----------------------UKUPNO ZA POREZE
            '**** ---- REKAPITULACIJA UKUPNO PO POREZIMA - PROMET KAO POREZ
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The tax totals come from the DataView, so the view's current row set and order
                ' apply here too.
                If in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0 Then
                    Call API_PRINT_NORMAL_Enter()
                    Call API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    Call API_PRINT_NORMAL_Line_Full()

                    Dim por_NAME As String
                    Dim por_OSNOVICA, por_POREZ As Double

                    Call API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    Call API_PRINT_NORMAL_Line_Full()

                    Dim i As Integer


                    ' The loop reads the name, osnovica and porez columns by the view's index and
                    ' prints one three-column line per entry.
                    For i = 0 To in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count - 1

                        por_NAME = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i)("name"))
                        por_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i)("osnovica"))
                        por_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i)("porez"))

                        Call API_PRINT_NORMAL_3_Columns(por_NAME, por_OSNOVICA.ToString("####,##0.00"), por_POREZ.ToString("####,##0.00"))

                    Next
                End If
            End If

            '------PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            ' Feed, cut and close follow the same order as the other two prints.
            Call API_PRINT_NORMAL_Enter_Feed()

            Call API_PRINT_REZAC()


            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' A distinct code prefix marks log entries from this method. The interface is then
            ' closed, as in the other two Catch blocks.
            Call mod_log_ErrorFileWrite("474200121" & vbNewLine & ex.ToString)
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

#End Region


End Class
