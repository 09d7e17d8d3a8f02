' Fills a Microsoft Reporting LocalReport for A4 printing in two variants: consumption tax grouped
' by drink category, and turnover grouped by shift. Each routine follows the same order. It names
' the report from the selected period, picks an embedded RDLC definition, binds the report
' object's tables as named data sources, and collects ReportParameter values from global
' configuration, label strings and computed totals. It then applies them all in one SetParameters
' call. Optional logo and chart images travel as Base64 JPEG text, each with a matching _HIDDEN
' flag. Any exception is written to the error log under a numeric code and not rethrown, so
' settings applied before the failure remain on the report.
Imports System.IO.Ports
Imports System.Management
Imports Microsoft.Reporting.WinForms


Partial Public Module mod_REPORT_A4



    ''' <summary>
    ''' Configures the passed LocalReport in place for the consumption-tax report; the data table
    ''' and the category totals come from the report object, which must already be computed.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_POREZ_NA_POTROSNJU(ByRef myReport As LocalReport, tobj_Izvj_Fin_PorezNaPotrosnju As cls_izvj_Fin_PREZ_NA_POTROSNJU)
        Try

            ' DisplayName is set only for daily and date-range periods, as yyyyMMdd or
            ' yyyyMMdd-yyyyMMdd after the prefix; for a VRIJEME period it keeps whatever value the
            ' report already had.
            If tobj_Izvj_Fin_PorezNaPotrosnju.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "PorezNaPotrosnju_" & tobj_Izvj_Fin_PorezNaPotrosnju.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_PorezNaPotrosnju.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "PorezNaPotrosnju_" & tobj_Izvj_Fin_PorezNaPotrosnju.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_PorezNaPotrosnju.SelectedDay_End.ToString("yyyyMMdd")
            End If


            ' The resource name is the project prefix plus the RDLC file name and must match a
            ' report definition embedded in the assembly exactly.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PorezNaPotrosnju.rdlc"


            Dim MainData As New ReportDataSource()
            ' This name must equal the dataset name inside the RDLC, or the report cannot bind its
            ' table to the data.
            MainData.Name = "ds_izvj_fin_PorezNaPotrosnju_dt_izvj_fin_Detaljno_kategorije_pica"
            MainData.Value = tobj_Izvj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable

            ' Clearing first removes sources left on this LocalReport by a previously rendered
            ' report, so only this report's table is bound.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(MainData)


            ' Parameters are gathered in a list and applied together in SetParameters at the end;
            ' the third constructor argument marks each one visible.
            Dim parameters As New List(Of ReportParameter)


            ' The logo is shown only when the config flag is on and a logo bitmap is loaded; in
            ' every other case LOGO_HIDDEN is "True" and LOGO_IMAGE is not passed at all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    ' Report parameters carry text only, so the bitmap is encoded to JPEG bytes
                    ' and then to a Base64 string.
                    parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            ' When charts are enabled, a chart image is drawn from the same table that feeds the
            ' report grid.
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then
                Dim tobj_rep_CHART As New cls_rest_REPORT_CHART_IMAGE
                Dim tImage As System.Drawing.Image = Nothing

                ' Only PIE gives a pie chart; any other chart type falls through to a bar chart.
                ' Labels come from column kn_name and values from column TOTAL.
                If tobj_Izvj_Fin_PorezNaPotrosnju.CurGrafDisplayType = Enum_ChartType.PIE Then
                    ' The width and height arguments are 700 and 500. The value pattern ###,0.00
                    ' shows each slice with two decimals.
                    tImage = tobj_rep_CHART.GetReport_PIE(700, 500, _
                                                          tobj_Izvj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable, tobj_Izvj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.DefaultView, _
                                                          "kn_name", "TOTAL", _
                                                          "<DATA_VALUE:###,0.00>")
                Else
                    tImage = tobj_rep_CHART.GetReport_BAR(700, 500, _
                                                          tobj_Izvj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable, tobj_Izvj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.DefaultView, _
                                                          "kn_name", "TOTAL", _
                                                          "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If

                ' GRAPH_HIDDEN is "False" only on this branch, the one that also supplies
                ' GRAPH_IMAGE.
                parameters.Add(New ReportParameter("GRAPH_HIDDEN", CStr(False), True))
                parameters.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tImage, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                ' The image can be disposed here because its encoded bytes already live in the
                ' Base64 parameter string.
                tImage.Dispose()
            Else
                parameters.Add(New ReportParameter("GRAPH_HIDDEN", CStr(True), True))
            End If


            ' Company and object header fields are read from the licence configuration and the
            ' shared multiline address helpers.
            parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' PRINT_TIME is always passed, as an empty string when disabled, whereas SYSTEM_NAME
            ' and KASA_NAME below are omitted when empty.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' SYSTEM_NAME and KASA_NAME are added only for non-empty names, each prefixed by its
            ' localized label and a space.
            If var_Print_SYSTEM_NAME <> "" Then parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))


            parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_POREZ_NA_POTROSNJU, True))

            ' DNEVNO shows one date, PERIOD a date range, and VRIJEME a range with hours and
            ' minutes; any other period type adds no TIME_INTERVAL.
            Select Case tobj_Izvj_Fin_PorezNaPotrosnju.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    parameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_PorezNaPotrosnju.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    parameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_PorezNaPotrosnju.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_PorezNaPotrosnju.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    parameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_PorezNaPotrosnju.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_PorezNaPotrosnju.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select

            ' Totals use "####,##0.00": group separators and exactly two decimals, so 1234.5
            ' becomes "1,234.50" with separators taken from the current culture.
            parameters.Add(New ReportParameter("LBL_KAT_PICA_OSNOVICA", tobj_Izvj_Fin_PorezNaPotrosnju.GrPica_OSNOVICA.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("LBL_KAT_PICA_PDV", tobj_Izvj_Fin_PorezNaPotrosnju.GrPica_PDV.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("LBL_KAT_PICA_PNP", tobj_Izvj_Fin_PorezNaPotrosnju.GrPica_PNP.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("LBL_KAT_PICA_TOTAL", tobj_Izvj_Fin_PorezNaPotrosnju.GrPica_TOTAL.ToString("####,##0.00"), True))

            ' These are localized captions for the summary row and the grid column headers; they
            ' carry no data.
            parameters.Add(New ReportParameter("LBL_STAT_UKUPNE_VRIJEDNOSTI_KAT_PICA", str_frmPrintA4_lbl_UK_VRIJEDNOS_KAT_PICA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            parameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            parameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            parameters.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            parameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJE_PICA", str_frmPrintA4_GRID_HEADER_KATEGORIJE_PICA, True))


            ' PDV_HIDDEN is the inverse of the show-taxes option, so the tax columns are hidden
            ' when that option is off.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                parameters.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True))
            Else
                parameters.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True))
            End If

            ' FOOTER_TEXT is passed only when the footer info option is on; otherwise the
            ' parameter is left unset.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))


            ' Nothing reaches the report until this call, so an exception in any earlier parameter
            ' step leaves the report without parameters.
            myReport.SetParameters(parameters)

        Catch ex As Exception
            ' The numeric prefix marks this routine as the source in the error log; the full
            ' exception text follows on the next line.
            mod_log_ErrorFileWrite("10340006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Configures the passed LocalReport in place for the turnover-by-shift report, which has three
    ''' datasets and extra statistics such as receipt counts and cash figures.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_PO_SMJENAMA(ByRef myReport As LocalReport, tobj_Izvj_Fin_Po_Smjenama As cls_izvj_Fin_SMJENE)
        Try

            If tobj_Izvj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoSmjenama_" & tobj_Izvj_Fin_Po_Smjenama.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoSmjenama_" & tobj_Izvj_Fin_Po_Smjenama.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Smjenama.SelectedDay_End.ToString("yyyyMMdd")
            End If


            ' As in the tax report, this name must match an RDLC resource embedded in the
            ' assembly.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoSmjenama.rdlc"


            Dim MainData As New ReportDataSource()
            Dim PoreziData As New ReportDataSource()
            Dim SmjeneData As New ReportDataSource()
            ' The three Name strings must match the RDLC datasets; they are bound to the shift
            ' turnover table, the tax recapitulation table and the total recapitulation view, in
            ' that order.
            MainData.Name = "ds_izvj_fin_PoSmjenama_dt_izvj_fin_Detaljno_smjene"
            PoreziData.Name = "ds_izvj_fin_PoSmjenama_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            SmjeneData.Name = "ds_izvj_fin_PoSmjenama_dt_rekap_poreza_ukupno"
            MainData.Value = tobj_Izvj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable
            PoreziData.Value = tobj_Izvj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable
            ' The third source is a DataView rather than a table, so any filter or sort set on
            ' that view shapes the rows the report shows.
            SmjeneData.Value = tobj_Izvj_Fin_Po_Smjenama.RekapitulacijaPoreza_UKUPNO_DView

            ' Clearing first drops any sources from a previous report before the three new ones
            ' are added.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(MainData)
            myReport.DataSources.Add(PoreziData)
            myReport.DataSources.Add(SmjeneData)

            Dim parameters As New List(Of ReportParameter)


            ' The logo logic matches the tax report: the image is passed only when the flag is on
            ' and a bitmap exists.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            ' The chart here is larger, with width and height arguments of 950 and 700. It is
            ' built from the shift table, using sm_name for labels and TOTAL for values.
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then
                Dim tobj_rep_CHART As New cls_rest_REPORT_CHART_IMAGE
                Dim tImage As System.Drawing.Image = Nothing

                ' Only PIE gives a pie chart; every other chart type produces a bar chart with
                ' series labels.
                If tobj_Izvj_Fin_Po_Smjenama.CurGrafDisplayType = Enum_ChartType.PIE Then
                    tImage = tobj_rep_CHART.GetReport_PIE(950, 700, _
                                                          tobj_Izvj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable, tobj_Izvj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable.DefaultView, _
                                                          "sm_name", "TOTAL", _
                                                          "<DATA_VALUE:###,0.00>")
                Else
                    tImage = tobj_rep_CHART.GetReport_BAR(950, 700, _
                                                          tobj_Izvj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable, tobj_Izvj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable.DefaultView, _
                                                          "sm_name", "TOTAL", _
                                                          "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If

                ' GRAPH_HIDDEN is "False" only on this branch, alongside the encoded chart image.
                parameters.Add(New ReportParameter("GRAPH_HIDDEN", CStr(False), True))
                parameters.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tImage, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
            Else
                parameters.Add(New ReportParameter("GRAPH_HIDDEN", CStr(True), True))
            End If


            parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' An empty PRINT_TIME string is sent when the print-time option is off, so the
            ' parameter is always set.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' System and register names are passed only when non-empty.
            If var_Print_SYSTEM_NAME <> "" Then parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))


            ' The main heading depends on the period: daily or periodic. A VRIJEME period gets no
            ' MAIN_LABEL, while SUBMAIN_LABEL is always set to the by-shift caption.
            If tobj_Izvj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.PERIOD Then
                parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If
            parameters.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_SMJENAMA, True))

            ' The same period formatting applies as in the tax report: a single date, a date
            ' range, or a range with times.
            Select Case tobj_Izvj_Fin_Po_Smjenama.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    parameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Smjenama.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    parameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Smjenama.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Smjenama.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    parameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Smjenama.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Smjenama.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select

            ' Captions (LBL_STAT_*) and their values (LBL_*) are passed as separate parameters, so
            ' the RDLC can lay them out side by side.
            parameters.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
            parameters.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            parameters.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            parameters.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
            parameters.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            parameters.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            parameters.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            parameters.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The receipt count is converted with CStr, with no grouping; the first and last
            ' receipt numbers are passed exactly as the report object holds them.
            parameters.Add(New ReportParameter("LBL_BROJ_RACUNA", CStr(tobj_Izvj_Fin_Po_Smjenama.UkupanBrojRacuna), True))
            parameters.Add(New ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Po_Smjenama.PocetniRacunFull, True))
            parameters.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Po_Smjenama.ZavrsniRacunFull, True))
            ' Money totals use the same two-decimal grouped format as the tax report, so 1234.5
            ' prints as "1,234.50".
            parameters.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Smjenama.tot_OSNOVICA.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Smjenama.tot_PDV.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Smjenama.tot_PNP.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Smjenama.tot_TOTAL.ToString("####,##0.00"), True))

            ' Cash-in-register figures belong only to a single day, so these five parameters are
            ' passed only for DNEVNO and are absent for range reports.
            If tobj_Izvj_Fin_Po_Smjenama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                parameters.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                parameters.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                parameters.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))
                parameters.Add(New ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Po_Smjenama.DnevniPolog.ToString("####,##0.00"), True))
                parameters.Add(New ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Po_Smjenama.UkupnoUKasi.ToString("####,##0.00"), True))
            End If

            ' These are captions for the tax recapitulation section and the grid headers of both
            ' tables.
            parameters.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            parameters.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            parameters.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            parameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            parameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            parameters.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            parameters.Add(New ReportParameter("GRID_HEADER_SMJENA", str_frmPrintA4_GRID_HEADER_SMJENA, True))


            ' PDV_HIDDEN again inverts the show-taxes option.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                parameters.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True))
            Else
                parameters.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True))
            End If

            ' The footer text is set only when its option is enabled.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))


            ' All parameters are applied together; an earlier failure skips this call entirely.
            myReport.SetParameters(parameters)

        Catch ex As Exception
            ' This distinct code separates failures of this routine from those of the tax report
            ' in the error log.
            mod_log_ErrorFileWrite("10348235" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
