' Configures a WinForms LocalReport for the A4 financial report that breaks turnover down by
' waiter and by payment method. The single method first fixes the export name and the embedded
' rdlc template. It then binds five DataTables from the passed report object under the dataset
' names the template expects. Next it collects every report parameter into one list: logo,
' optional pie or bar charts, company and object header, period text, totals and translated
' labels. It reads global configuration for these choices and hands the list over in a single
' SetParameters call. Any exception is caught and written to the error log, so the caller never
' sees it, and whatever was assigned before the failure stays on the report.
Imports Microsoft.Reporting.WinForms

Partial Module mod_REPORT_A4

#Region "PrintA4 IZVJEŠĆE FINANCIJSKO PO KONOBARIMA PLAĆANJE"

    ''' <summary>
    ''' Expects tobj to be fully populated already, with its tables, totals, dates and chart type.
    ''' This method only reads from it and performs no data queries.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_PO_KONOBARIMA_PLACANJA(ByRef myReport As LocalReport, ByVal tobj_Izvj_Fin_Po_Konobarima_Placanja As cls_izvj_Fin_KONOBARI_PLACANJA)

        Try

            ' DisplayName is what the viewer offers as the default file name when exporting. The
            ' date is written as eight digits, year then month then day. For VRIJEME neither
            ' branch runs, so the previous DisplayName is kept.
            If tobj_Izvj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoKonobarimaPlacanja_" & tobj_Izvj_Fin_Po_Konobarima_Placanja.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoKonobarimaPlacanja_Detaljno_" & tobj_Izvj_Fin_Po_Konobarima_Placanja.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Konobarima_Placanja.SelectedDay_End.ToString("yyyyMMdd")
            End If

            ' The resource name is the project prefix plus the rdlc file name, and it must match
            ' the embedded manifest name exactly or the template cannot be loaded.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoKonobarima_Placanja.rdlc"

            Dim tmp_ReportDataSource_KAL As New ReportDataSource
            Dim tmp_ReportDataSource_PLACANJA As New ReportDataSource
            Dim tmp_ReportDataSource_PORESKI_REKAP As New ReportDataSource
            Dim tmp_ReportDataSource_KON_PLACANJA As New ReportDataSource
            Dim tmp_ReportDataSource_REKAP_POREZA As New ReportDataSource


            ' Each Name must equal a dataset name declared in the rdlc. If any of the five is
            ' missing or misspelled, rendering fails because no data source instance was supplied.
            tmp_ReportDataSource_KAL.Name = "ds_izvj_fin_PoKonobarimaPlacanjima_dt_izvj_fin_Detaljno_konobari"
            tmp_ReportDataSource_PLACANJA.Name = "ds_izvj_fin_PoKonobarimaPlacanjima_dt_izvj_fin_DetaljnoDet_nacini_placanja"
            tmp_ReportDataSource_PORESKI_REKAP.Name = "ds_izvj_fin_PoKonobarimaPlacanjima_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            tmp_ReportDataSource_KON_PLACANJA.Name = "ds_izvj_fin_PoKonobarimaPlacanjima_dt_izvj_fin_Detaljno_konobariPlacanja"
            tmp_ReportDataSource_REKAP_POREZA.Name = "ds_izvj_fin_PoKonobarimaPlacanjima_dt_rekap_poreza_ukupno"


            tmp_ReportDataSource_KAL.Value = tobj_Izvj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable
            tmp_ReportDataSource_PLACANJA.Value = tobj_Izvj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
            tmp_ReportDataSource_PORESKI_REKAP.Value = tobj_Izvj_Fin_Po_Konobarima_Placanja.RekapitulacijaPoreza_RAW_DTable

            ' Index 0 binds the detailed raw waiter-by-payment table, and any other value binds
            ' the system table. Both go under the same dataset name, so both tables need the
            ' columns the template reads.
            If varConfig_PRINT_OPTIONS.Config_FIN_KONOBARI_PLACANJA_INDEX = 0 Then
                tmp_ReportDataSource_KON_PLACANJA.Value = tobj_Izvj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable
            Else
                tmp_ReportDataSource_KON_PLACANJA.Value = tobj_Izvj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable
            End If
            tmp_ReportDataSource_REKAP_POREZA.Value = tobj_Izvj_Fin_Po_Konobarima_Placanja.RekapitulacijaPoreza_UKUPNO_DTable

            ' Clearing first means repeated calls on the same LocalReport replace the sources
            ' instead of adding duplicate entries.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(tmp_ReportDataSource_KAL)
            myReport.DataSources.Add(tmp_ReportDataSource_PLACANJA)
            myReport.DataSources.Add(tmp_ReportDataSource_PORESKI_REKAP)
            myReport.DataSources.Add(tmp_ReportDataSource_KON_PLACANJA)
            myReport.DataSources.Add(tmp_ReportDataSource_REKAP_POREZA)

            ' Parameters are gathered here and applied together at the end, because SetParameters
            ' validates the whole set against the template in one call.
            Dim params As New List(Of ReportParameter)

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then 'LOGO U REPORTU
                ' The logo is shown only when the config flag is on and a bitmap is loaded; every
                ' other case sends LOGO_HIDDEN as True. Parameter values are strings, so the
                ' Boolean becomes "True" or "False" and the image travels as Base64 text of its
                ' JPEG bytes.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    params.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    params.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    params.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                params.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            ' Two separate chart objects are used, one for payment methods and one for waiters.
            ' Each is rendered at 600 by 600 with "TOTAL" as the value column and np_name or
            ' kn_name as the category column.
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then

                Dim var_CurrentReport As New cls_rest_REPORT_CHART_IMAGE
                Dim var_CurrentReport_2 As New cls_rest_REPORT_CHART_IMAGE

                Dim var_CurrentReport_Image As System.Drawing.Image = Nothing
                Dim var_CurrentReport_Image_KONOBAR As System.Drawing.Image = Nothing


                ' Only PIE produces pie charts; any other chart type falls through to bar charts,
                ' which also take a series label format.
                If tobj_Izvj_Fin_Po_Konobarima_Placanja.CurGrafTypeShow = Enum_ChartType.PIE Then
                    var_CurrentReport_Image = var_CurrentReport.GetReport_PIE(600, 600, tobj_Izvj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<DATA_VALUE:###,0.00>")
                    var_CurrentReport_Image_KONOBAR = var_CurrentReport_2.GetReport_PIE(600, 600, tobj_Izvj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable, tobj_Izvj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.DefaultView, "kn_name", "TOTAL", "<DATA_VALUE:###,0.00>")
                Else
                    var_CurrentReport_Image = var_CurrentReport.GetReport_BAR(600, 600, tobj_Izvj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                    var_CurrentReport_Image_KONOBAR = var_CurrentReport_2.GetReport_BAR(600, 600, tobj_Izvj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable, tobj_Izvj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.DefaultView, "kn_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If

                params.Add(New ReportParameter("GRAPH_KONOBARI_HIDDEN", False, True))
                params.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", False, True))

                ' The payment-method image goes to GRAPH_PLACANJA_IMAGE and the waiter image goes
                ' to GRAPH_KONOBARI_IMAGE. Both are converted to JPEG bytes and Base64 before the
                ' images are disposed.
                params.Add(New ReportParameter("GRAPH_KONOBARI_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(var_CurrentReport_Image_KONOBAR, Imaging.ImageFormat.Jpeg)), True))
                params.Add(New ReportParameter("GRAPH_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(var_CurrentReport_Image, Imaging.ImageFormat.Jpeg)), True))
                ' Disposing after conversion is safe because the Base64 strings already hold the
                ' picture data.
                var_CurrentReport_Image_KONOBAR.Dispose()
                var_CurrentReport_Image.Dispose()

            Else
                params.Add(New ReportParameter("GRAPH_KONOBARI_HIDDEN", True, True))
                params.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", True, True))

            End If
            ' The header fields come from licence configuration and from helper methods that build
            ' multiline company and address text.
            params.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            params.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            params.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            params.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            params.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))
            ' PRINT_TIME is always sent, as an empty string when switched off. The stamp uses the
            ' local clock in day.month.year hours:minutes form.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                params.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                params.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            ' SYSTEM_NAME and KASA_NAME, unlike PRINT_TIME, are left out entirely when their names
            ' are empty.
            If var_Print_SYSTEM_NAME <> "" Then
                params.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                params.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' MAIN_LABEL is set only for DNEVNO and PERIOD, so a VRIJEME report gets no main label
            ' from here.
            If tobj_Izvj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                params.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True)) 'IZVJEŠĆE FINANCIJSKO
            ElseIf tobj_Izvj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                params.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True)) 'IZVJEŠĆE FINANCIJSKO
            End If
            params.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_KONOBARIMA_PLACANJA, True)) 'IZVJEŠĆE FINANCIJSKO - TITLE

            ' Daily reports show one date, PERIOD shows a start and end date, and VRIJEME adds
            ' hours and minutes to both ends of the range.
            Select Case tobj_Izvj_Fin_Po_Konobarima_Placanja.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Konobarima_Placanja.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Konobarima_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Konobarima_Placanja.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Konobarima_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Konobarima_Placanja.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select
            params.Add(New ReportParameter("SMJENA", tobj_Izvj_Fin_Po_Konobarima_Placanja.Smjena_Naziv, True))

            params.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
            params.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            params.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            params.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
            params.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            params.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            params.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            params.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' UkupanBrojRacuna is converted with CStr. The amounts below use "####,##0.00": 1234.5
            ' becomes "1,234.50" under a comma-grouping, dot-decimal culture, and 0 becomes
            ' "0.00". The separators follow the current culture.
            params.Add(New ReportParameter("LBL_BROJ_RACUNA", CStr(tobj_Izvj_Fin_Po_Konobarima_Placanja.UkupanBrojRacuna), True))
            params.Add(New ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Po_Konobarima_Placanja.PocetniRacunFull, True))
            params.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Po_Konobarima_Placanja.ZavrsniRacunFull, True))
            params.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Konobarima_Placanja.tot_OSNOVICA.ToString("####,##0.00"), True))
            params.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Konobarima_Placanja.tot_PDV.ToString("####,##0.00"), True))
            params.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Konobarima_Placanja.tot_PNP.ToString("####,##0.00"), True))
            params.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Konobarima_Placanja.tot_TOTAL.ToString("####,##0.00"), True))

            ' The cash-in-register block, with daily deposit and total in the register, is only
            ' filled for daily reports. For other period types those parameters are simply not
            ' passed.
            If tobj_Izvj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then

                params.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                params.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                params.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))

                params.Add(New ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Po_Konobarima_Placanja.DnevniPolog.ToString("####,##0.00"), True))
                params.Add(New ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Po_Konobarima_Placanja.UkupnoUKasi.ToString("####,##0.00"), True))

            End If

            ' These section titles and grid headers are localized strings held in module
            ' variables, and they are passed on so the template carries no fixed text.
            params.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            params.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))
            params.Add(New ReportParameter("LBL_STAT_DET_PLACANJA", str_frmPrintA4_lbl_DET_NACINI_PLACANJA, True))
            params.Add(New ReportParameter("LBL_STAT_PROMET_PO_KONOBARIMA", str_frmPrintA4_lbl_PROMET_PO_KONOBARIMA, True))
            params.Add(New ReportParameter("LBL_STAT_PROMET_PO_KONOBARIMA_PLACANJIMA", str_frmPrintA4_lbl_PROMET_PO_KONOBARIMA_PLACANJIMA, True))

            params.Add(New ReportParameter("GRID_HEADER_KONOBAR", str_frmPrintA4_GRID_HEADER_KONOBAR, True))
            params.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            params.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            params.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            params.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            params.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            params.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            params.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            params.Add(New ReportParameter("GRID_HEADER_VRSTA_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))

            ' PDV_HIDDEN is the inverse of the show-taxes option, so the template hides its tax
            ' columns when taxes are turned off.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then 'PRIKAŽI POREZE......
                params.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                params.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If


            ' FOOTER_TEXT is added only when the info flag is on; otherwise the parameter is
            ' omitted.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                params.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True)) 'BLUEPOS PLVO INFO
            End If

            ' LocalReport throws if a name in the list is not declared in the rdlc. That exception
            ' lands in the catch below.
            myReport.SetParameters(params)

        Catch ex As Exception
            ' The numeric prefix identifies this report in the error log, and the full exception
            ' text follows on the next line.
            mod_log_ErrorFileWrite("10340001" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Module
