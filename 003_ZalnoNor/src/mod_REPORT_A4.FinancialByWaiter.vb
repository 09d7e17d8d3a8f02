' Configures a Microsoft ReportViewer LocalReport to show a financial report whose rows come from
' Promet_PO_KONOBARIMA_DTable, together with tax recapitulation tables. The single routine takes a
' populated cls_izvj_Fin_KONOBARI object and a set of global configuration values. It picks the
' embedded RDLC, replaces the report's data sources with three tables or views from that object,
' and collects every report parameter in one list. Those parameters cover the logo, an optional
' chart image, company and location text, localized labels and formatted totals. The list is
' applied in a single SetParameters call at the end, so nothing about the parameters reaches the
' report if an earlier step throws.
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_LANGUAGE
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4



#Region "IZVJESTAJI"

    ''' <summary>
    ''' The caller supplies an existing LocalReport and later renders it, since this routine only
    ''' changes its definition, data and parameters. The tobj argument must already hold filled
    ''' tables and totals. Any exception is caught and logged, so the report can be left
    ''' half-configured, for example with its data sources set but no parameters applied.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_PO_KONOBARIMA(ByRef myReport As LocalReport, tobj_Izvj_Fin_Po_Konobarima As cls_izvj_Fin_KONOBARI)
        Try

            ' ReportViewer uses DisplayName as the default file name when the report is exported.
            ' Only the DNEVNO and PERIOD cases assign a name, so for VRIJEME the report keeps
            ' whatever DisplayName it already had.
            If tobj_Izvj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoKonobarima_" & tobj_Izvj_Fin_Po_Konobarima.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoKonobarima_Detaljno_" & tobj_Izvj_Fin_Po_Konobarima.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Konobarima.SelectedDay_End.ToString("yyyyMMdd")
            End If

            'SET REPORT EMBEDDED PATH
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoKonobarima.rdlc"

            'ASSOCIATE DS WITH REPORT (in ReportDESIGNERU)
            Dim reportDataSource1 As ReportDataSource = New ReportDataSource()
            ' Each ReportDataSource name has to match a dataset name declared inside
            ' Rep_izvj_fin_PoKonobarima.rdlc exactly. If a name is misspelled, that dataset
            ' receives no data when the report renders.
            Dim reportDataSource2 As ReportDataSource = New ReportDataSource()
            Dim reportDataSource3 As ReportDataSource = New ReportDataSource()
            reportDataSource1.Name = "ds_izvj_fin_PoKonobarima_dt_izvj_fin_Detaljno_konobari"
            reportDataSource2.Name = "ds_izvj_fin_PoKonobarima_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            reportDataSource3.Name = "ds_izvj_fin_PoKonobarima_dt_rekap_poreza_ukupno"

            reportDataSource1.Value = tobj_Izvj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable
            reportDataSource2.Value = tobj_Izvj_Fin_Po_Konobarima.RekapitulacijaPoreza_DTable
            ' The third source is bound to a DataView rather than a DataTable, so any filter or
            ' sort already set on RekapitulacijaPoreza_UKUPNO_DView carries into the report.
            reportDataSource3.Value = tobj_Izvj_Fin_Po_Konobarima.RekapitulacijaPoreza_UKUPNO_DView

            ' Clearing first means that calling this routine again on the same LocalReport
            ' replaces the three sources instead of adding duplicates under the same names.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportDataSource1)
            myReport.DataSources.Add(reportDataSource2)
            myReport.DataSources.Add(reportDataSource3)

            'Configure REPORT PARAMETARS and pass the PARAMETERS to the REPORT
            Dim parameters_List As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

            'COMPANY LOGGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' LOGO_HIDDEN is passed a Boolean, which Visual Basic converts to the string
                ' "False" or "True" for the ReportParameter constructor. The final True argument
                ' marks each parameter as visible.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is encoded as JPEG bytes and then as Base64, so the RDLC can
                    ' receive the image through an ordinary string parameter and decode it back.
                    parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else 'NEMA SLIKE - LOGO SE SKRIVA
                    parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' The chart is drawn at 950 by 700 pixels. It uses the same table as the first data
            ' source, with kn_name as the category column and TOTAL as the value column.
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then
                Dim REPORT_CHART_IMAGE As New cls_rest_REPORT_CHART_IMAGE
                Dim Report_Image As System.Drawing.Image = Nothing
                ' Any CurGrafDisplayType other than PIE produces a bar chart.
                If tobj_Izvj_Fin_Po_Konobarima.CurGrafDisplayType = Enum_ChartType.PIE Then
                    Report_Image = REPORT_CHART_IMAGE.GetReport_PIE(950, 700, tobj_Izvj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable, tobj_Izvj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<DATA_VALUE:###,0.00>")
                Else
                    Report_Image = REPORT_CHART_IMAGE.GetReport_BAR(950, 700, tobj_Izvj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable, tobj_Izvj_Fin_Po_Konobarima.Promet_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_HIDDEN", False, True))
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(Report_Image, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                ' The image can be disposed here because its contents are already held in the
                ' Base64 string added to GRAPH_IMAGE.
                Report_Image.Dispose()
            Else
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_HIDDEN", True, True))
            End If

            ' The company and object parameters are always supplied, taken from the licence
            ' configuration and from the multiline address helpers.
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            'DATUM I VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses the machine's current local time in day.month.year
                ' hours:minutes form, after a localized caption.
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", "", True))
            End If

            'IF ANY VALUE IN GLOBAL VARIABLE IS SENT TO PRINT - BIND IT ALSO TO RECEIPT
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME is supplied only when var_Print_SYSTEM_NAME is non-empty. Otherwise
                ' the RDLC's own parameter definition decides the value.
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ' KASA_NAME follows the same rule: it is supplied only when a cash register name
                ' is configured.
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            If tobj_Izvj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' MAIN_LABEL is set for DNEVNO and PERIOD only. For VRIJEME the parameter is not
                ' supplied.
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.PERIOD Then
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If

            'SUB_MAIN_LABEL (TIP REPORTA)
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_KONOBARIMA, True))

            'TIME INTERVAL
            Select Case tobj_Izvj_Fin_Po_Konobarima.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    ' The daily case shows a single date.
                    parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Konobarima.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    ' The PERIOD case shows the start and end dates joined by a hyphen.
                    parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Konobarima.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Konobarima.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    ' VRIJEME uses the same start and end fields as PERIOD, but adds hours and
                    ' minutes because this range is time-based.
                    parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Konobarima.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Konobarima.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select


            'STATISTIC LABELS
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))

            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            'values SUMMARY
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_BROJ_RACUNA", tobj_Izvj_Fin_Po_Konobarima.UkupanBrojRacuna, True))
            ' The first and last receipt values are passed as they are, with no formatting applied
            ' here.
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Po_Konobarima.PocetniRacunFull, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Po_Konobarima.ZavrsniRacunFull, True))

            ' The format "####,##0.00" groups thousands and always shows two decimals. For
            ' example, 1234.5 becomes 1,234.50 under an English culture, or 1.234,50 under a
            ' culture that uses comma decimals, because ToString follows the current culture.
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Konobarima.tot_OSNOVICA.ToString("####,##0.00"), True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Konobarima.tot_PDV.ToString("####,##0.00"), True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Konobarima.tot_PNP.ToString("####,##0.00"), True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Konobarima.tot_TOTAL.ToString("####,##0.00"), True))

            If tobj_Izvj_Fin_Po_Konobarima.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' The daily deposit and the cash-in-register figures are added only for the DNEVNO
                ' period. In other modes these parameters are not supplied at all.
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))

                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Po_Konobarima.DnevniPolog.ToString("####,##0.00"), True))
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Po_Konobarima.UkupnoUKasi.ToString("####,##0.00"), True))
            End If

            'REKAPITULACIJA POREZA
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))

            'GRID HEADER LABELS
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))

            parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_KONOBAR", str_frmPrintA4_GRID_HEADER_KONOBAR, True))

            'DISPLAY OR NOT TAXES
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' PDV_HIDDEN controls the tax columns in the report. It is the inverse of the
                ' Config_SHOW_POREZI setting.
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV_HIDDEN", False, True))
            Else
                parameters_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV_HIDDEN", True, True))
            End If

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' FOOTER_TEXT is supplied only when the var_CONFIG_Printer_SHOW_PLAVO_INFO flag is
                ' set. Otherwise the report's own default applies.
                parameters_List.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            'SET PARAMETARS to the REPORT
            myReport.SetParameters(parameters_List)

        Catch ex As Exception
            ' The error is written with a fixed numeric prefix followed by the full exception
            ' text. It is not rethrown, so the caller continues as if configuration had succeeded.
            mod_log_ErrorFileWrite("10340001" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Module
