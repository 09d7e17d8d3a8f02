' Prints a per-day turnover report on the POS printer from a prepared report object. It opens and
' resets the printer interface, then prints an optional logo, the header, the title and the
' period. Each row of the day view then becomes a three-line block, followed by grand totals, two
' optional tax summaries, an optional footer, a paper feed and a cut. The Config_SHOW_POREZI flag
' controls the PDV column, the PDV total and both tax summaries. Every print call must fall
' between the interface open and close, so both the normal path and the error path close it.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Management


Partial Public Class cls_print_PRINTER_POS


    ''' <summary>
    ''' InObj supplies a day-level view (ListaPrometaDView) and a totals object holding precomputed
    ''' sums plus the two tax summary sources.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO(InObj As cls_izvj_List_DNEVNI_PROMETI_Osnovno)

        Try

            ' These locals are reused across every loop iteration, and PDV and PNP are reused
            ' again in the tax recapitulation loop.
            Dim DATE1 As Date = Nothing
            Dim RacunStart As Integer = 0
            Dim ROBAporez As Double = 0
            Dim PDV As Double = 0
            Dim PNP As Double = 0
            Dim Total As Double = 0

            Dim PocetniRacunFull As String = ""
            Dim ZavrsniRacunFull As String = ""

            Dim gpdv_name As String = ""
            Dim gpnp_name As String = ""

            Dim RekapOsnovica As Double = 0
            Dim RekapUkupno As Double = 0

            Dim NazivPorezaFull As String = ""

            ' Assigning Nothing to an Integer gives 0, and each For loop reassigns i before use.
            Dim i As Integer = Nothing

            ' The interface is opened and reset before any output, so the printer starts from a
            ' known state.
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time is the current local clock, independent of the reported period.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If


            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNI_PROMET_DANI_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNI_PROMET_DANI_2)

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' The start and end of the selected period are printed as one line, joined by a
            ' hyphen.
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))

            ' The row count is printed even when it is zero; in that case the table is skipped,
            ' but the totals below still print.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.ListaPrometaDView.Count)

            If InObj.ListaPrometaDView.Count <> 0 Then

                API_PRINT_NORMAL_Line_Full()

                ' These three header lines match the three lines printed for each day, in the same
                ' order and with the same three-space indent on the receipt line.
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NADNEVAK, str_PRINT_GR_HEAD_BR_RAC, str_PRINT_GR_HEAD_UKUPNO)

                API_PRINT_NORMAL_LeftAndRight_Smart("   " & str_PRINT_GR_HEAD_POCETNI_RACUN, str_PRINT_GR_HEAD_ZAVRSNI_RACUN)

                API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP)
                API_PRINT_NORMAL_Line_Full()


                For i = 0 To InObj.ListaPrometaDView.Count - 1

                    ' Columns are read by name through the DB-to-app converters, so the view must
                    ' expose rz_dan, BR_RACUNA, OSNOVICA, PDV, PNP, TOTAL, PocetniRacunFull and
                    ' ZavrsniRacunFull.
                    DATE1 = mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaPrometaDView(i)("rz_dan"))
                    ' The BR_RACUNA value is stored in RacunStart and printed under the
                    ' receipt-number heading.
                    RacunStart = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.ListaPrometaDView(i)("BR_RACUNA"))

                    ROBAporez = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaPrometaDView(i)("OSNOVICA"))
                    PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaPrometaDView(i)("PDV"))
                    PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaPrometaDView(i)("PNP"))
                    Total = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaPrometaDView(i)("TOTAL"))

                    PocetniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaPrometaDView(i)("PocetniRacunFull"))
                    ZavrsniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaPrometaDView(i)("ZavrsniRacunFull"))

                    ' The format "####,##0.00" groups thousands and keeps two decimals using
                    ' current-culture separators, so 1234.5 prints as 1,234.50 under a culture
                    ' with comma grouping and a dot decimal.
                    API_PRINT_NORMAL_3_Columns(DATE1.ToString("dd.MM.yyyy"), RacunStart, Total.ToString("####,##0.00"))
                    API_PRINT_NORMAL_LeftAndRight_Smart("   " & PocetniRacunFull, ZavrsniRacunFull)

                    ' When taxes are hidden, the PDV cell shows "-" while the base and PNP amounts
                    ' still print, keeping the three columns aligned with the header.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                        API_PRINT_NORMAL_3_Columns_RightAlign(ROBAporez.ToString("####,##0.00"), PDV.ToString("####,##0.00"), PNP.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_3_Columns_RightAlign(ROBAporez.ToString("####,##0.00"), "-", PNP.ToString("####,##0.00"))
                    End If

                    API_PRINT_NORMAL_Line_Full()

                Next

            End If

            '---------------------------------------------------------------------------------------------------------
            'ZAVRSNI PODACI -- ZBIRNO
            '---------------------------------------------------------------------------------------------------------
            API_PRINT_NORMAL_Enter()
            ' The grand totals come from the precomputed totals object rather than being summed
            ' from the printed rows, so they print even when the day list is empty.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA.ToString("####,##0.00"))
            ' The PDV total line is left out entirely when taxes are hidden, unlike the day rows,
            ' which print a "-" placeholder.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL.ToString("####,##0.00"))

            '---------------------------------------------------------------------------------------------------------
            'REKAPITULACIJA PDV - Zbirno  ... svi hr porezi
            '---------------------------------------------------------------------------------------------------------
            API_PRINT_NORMAL_Enter()
            ' The recapitulation prints only when taxes are shown and the recap table has at least
            ' one row.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                If InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)

                    API_PRINT_NORMAL_Line_Full()

                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()


                    For i = 0 To InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows.Count - 1

                        ' Each recap row needs PDV, PNP, OSNOVICA, TOTAL, gpdv_name and gpnp_name
                        ' columns.
                        PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                        PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
                        RekapOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA"))
                        RekapUkupno = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))

                        gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("gpdv_name"))
                        gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("gpnp_name"))

                        ' The two tax names are merged into one label for the left side of the
                        ' row.
                        NazivPorezaFull = TXT_FORMAT_GetCombinedPorezName(gpdv_name, gpnp_name)

                        ' Each tax rate takes two lines, matching the two header lines above: the
                        ' name with its base, then PDV, PNP and the total.
                        API_PRINT_NORMAL_LeftAndRight_Smart(NazivPorezaFull, RekapOsnovica.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(PDV.ToString("####,##0.00"), PNP.ToString("####,##0.00"), RekapUkupno.ToString("####,##0.00"))

                    Next

                    API_PRINT_NORMAL_Line_Full()

                End If
            End If

            'Porezi Zbirno...........
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' This second summary reads a view with name, osnovica and porez columns and
                ' prints one line per row, with no closing rule after the last row.
                If InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0 Then

                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()

                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()


                    ' These are declared inside the If, so they exist only for this summary block.
                    Dim gps_name_combined As String
                    Dim ukupno_osnovica, ukupno_porez As Double

                    For i = 0 To InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count - 1
                        gps_name_combined = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView(i)("name"))
                        ukupno_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView(i)("osnovica"))
                        ukupno_porez = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView(i)("porez"))

                        API_PRINT_NORMAL_3_Columns(gps_name_combined, ukupno_osnovica.ToString("####,##0.00"), ukupno_porez.ToString("####,##0.00"))
                    Next

                End If

            End If


            'CAPTION PLACENO -------------------------------------------------------------------------------------------------------------------------
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer text prints only when the PLAVO info flag is set.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' The paper is fed before the cut command, and both run only when every earlier step
            ' finished without an exception.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            ' The interface is closed last on the success path; the Catch block below closes it as
            ' well.
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' Any exception is logged with a fixed code and the full exception text. Output
            ' already sent stays on paper with no feed or cut, and the interface is then closed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200016" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub



End Class
