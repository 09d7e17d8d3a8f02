' Prepares a LocalReport that prints the financial summary grouped by article category on an A4
' page. The caller passes in a report object that already holds the data tables and totals. The
' method sets the report's display name and its embedded RDLC layout, then binds four data sources
' from that object under fixed dataset names. It then builds a parameter list from the print and
' layout configuration flags, localized label strings and the report's totals, and applies the
' whole list in a single SetParameters call at the end. Any exception is caught and written to the
' error log, so steps that ran before the failure stay applied to the report.
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

#Region "IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA"
    ''' <summary>
    ''' Configures the caller's LocalReport in place and returns nothing. The report object must
    ''' already be filled, because its tables, view, dates and totals are read as they are and
    ''' nothing is computed here.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA(ByRef myReport As LocalReport, ByVal tobj_Izvj_Fin_Po_Kategorijama_Artikala As cls_izvj_Fin_KATEGORIJA_ARTIKALA)
        Try
            ' The display name becomes the default export file name. A daily report gets one
            ' yyyyMMdd stamp, eight digits with the year first, and a period report gets two
            ' stamps joined by a hyphen. Any other period type, such as VRIJEME, leaves the
            ' previous DisplayName untouched.
            If tobj_Izvj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoKategArtikla_" & tobj_Izvj_Fin_Po_Kategorijama_Artikala.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoKategArtikla_" & tobj_Izvj_Fin_Po_Kategorijama_Artikala.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Kategorijama_Artikala.SelectedDay_End.ToString("yyyyMMdd")
            End If


            ' The resource name is the project prefix joined to the RDLC file name. It must match
            ' the name under which the layout is embedded, or the report cannot load its
            ' definition.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoKategorijamaArtikala.rdlc"
            '=====================================================================================
            'set datasources - Report dataset (bind datasource from strongly typed dataset)
            '=====================================================================================
            'create datasource
            Dim ReportDataSource_dt_izvj_fin_Detaljno_kategorije_artikala As New ReportDataSource
            Dim ReportDataSource_dt_izvj_fin_rek_poreza_DETALJNO As New ReportDataSource
            Dim ReportDataSource_dt_izvj_fin_Detaljno_rek_poreza_TOTAL As New ReportDataSource
            Dim ReportDataSource_dt_rekap_poreza_ukupno As New ReportDataSource
            'bind datasource
            ReportDataSource_dt_izvj_fin_Detaljno_kategorije_artikala.Name = "ds_izvj_fin_PoKategorijamaArtikala_dt_izvj_fin_Detaljno_kategorije_artikala"
            ' These names must match, character for character, the dataset names declared inside
            ' the RDLC. A mismatch makes rendering fail because the report cannot find a data
            ' source it requires.
            ReportDataSource_dt_izvj_fin_rek_poreza_DETALJNO.Name = "ds_izvj_fin_PoKategorijamaArtikala_dt_izvj_fin_rek_poreza_DETALJNO"
            ReportDataSource_dt_izvj_fin_Detaljno_rek_poreza_TOTAL.Name = "ds_izvj_fin_PoKategorijamaArtikala_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            ReportDataSource_dt_rekap_poreza_ukupno.Name = "ds_izvj_fin_PoKategorijamaArtikala_dt_rekap_poreza_ukupno"
            'bind value
            ReportDataSource_dt_izvj_fin_Detaljno_kategorije_artikala.Value = tobj_Izvj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable
            ReportDataSource_dt_izvj_fin_rek_poreza_DETALJNO.Value = tobj_Izvj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_PoKatArtikala_DTable
            ReportDataSource_dt_izvj_fin_Detaljno_rek_poreza_TOTAL.Value = tobj_Izvj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable
            ' The fourth source is a DataView rather than a DataTable. The report therefore sees
            ' whatever filter or sort that view currently applies.
            ReportDataSource_dt_rekap_poreza_ukupno.Value = tobj_Izvj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_UKUPNO_DView
            'clear
            myReport.DataSources.Clear()
            'bind datasource to report
            myReport.DataSources.Add(ReportDataSource_dt_izvj_fin_Detaljno_kategorije_artikala)
            ' The collection was cleared just before these additions, so reusing the same
            ' LocalReport leaves exactly these four sources and no leftovers from an earlier run.
            myReport.DataSources.Add(ReportDataSource_dt_izvj_fin_rek_poreza_DETALJNO)
            myReport.DataSources.Add(ReportDataSource_dt_izvj_fin_Detaljno_rek_poreza_TOTAL)
            myReport.DataSources.Add(ReportDataSource_dt_rekap_poreza_ukupno)
            '=====================================================================================
            'set parameters
            '=====================================================================================
            Dim reportParams As New List(Of ReportParameter)()

            '----bmp_logo---'
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' Evaluated as (logo Is Nothing) = False, which means a logo image exists.
                If varConfig_COMP_LOGO_BMP Is Nothing = False Then
                    ' The Boolean is converted to the string "False" for the parameter value, and
                    ' the third argument makes the parameter visible. LOGO_HIDDEN is added on
                    ' every path, but LOGO_IMAGE is added only here.
                    reportParams.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is encoded as JPEG bytes and then as Base64 text, so the image
                    ' can travel as a string parameter.
                    reportParams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    reportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True)) ' image... 
                End If
            Else
                reportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True)) ' image... 
            End If

            '-----graf-----'
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then
                ' When graphs are enabled, a 950 by 700 chart is drawn from the category table,
                ' with KATEGORIJA_ARTIKALA as labels and TOTAL as values.
                Dim tobj_RPT_IMAGE As New cls_rest_REPORT_CHART_IMAGE
                'report data  
                Dim tImage As Image = Nothing
                ' The PIE setting selects a pie chart, and every other chart type falls through to
                ' a bar chart.
                If tobj_Izvj_Fin_Po_Kategorijama_Artikala.CurGrafDisplayType = Enum_ChartType.PIE Then
                    tImage = tobj_RPT_IMAGE.GetReport_PIE(950, 700, tobj_Izvj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable, tobj_Izvj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable.DefaultView, "KATEGORIJA_ARTIKALA", "TOTAL", "<DATA_VALUE:###,0.00>")
                Else
                    tImage = tobj_RPT_IMAGE.GetReport_BAR(950, 700, tobj_Izvj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable, tobj_Izvj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable.DefaultView, "KATEGORIJA_ARTIKALA", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If
                reportParams.Add(New ReportParameter("GRAPH_HIDDEN", False, True))
                ' The chart is encoded to JPEG and Base64 before it is disposed below, so the
                ' bitmap is not needed once this parameter exists.
                reportParams.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tImage, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                If tImage IsNot Nothing Then tImage.Dispose()
            Else
                reportParams.Add(New ReportParameter("GRAPH_HIDDEN", True, True)) ' image... 
            End If

            'Podaci_o_firmi
            reportParams.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            reportParams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            reportParams.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            reportParams.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            reportParams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            '----print time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' PRINT_TIME is always supplied: the current local time when the option is on and
                ' an empty string when it is off.
                reportParams.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                reportParams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            'sustav
            If var_Print_SYSTEM_NAME <> "" Then reportParams.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))

            'KASA
            If varConfig_KASA_INFO.Kasa_Name <> "" Then reportParams.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            '----main_label---'
            If tobj_Izvj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' Only the daily and period types set MAIN_LABEL, so VRIJEME reports add no such
                ' parameter.
                reportParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.PERIOD Then
                reportParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If

            ' The subtitle does not depend on the period type and is always added.
            reportParams.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKLA, True))

            '----time_interval---
            Select Case tobj_Izvj_Fin_Po_Kategorijama_Artikala.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    ' Each of the three period types produces TIME_INTERVAL. The daily form shows
                    ' one date, and the period form shows a start-end pair of dates.
                    reportParams.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Kategorijama_Artikala.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    reportParams.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Kategorijama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Kategorijama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    ' VRIJEME adds hours and minutes to both ends because its range is a time span
                    ' and not whole days.
                    reportParams.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Kategorijama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Kategorijama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select


            '----STATISTICS---
            If tobj_Izvj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.DNEVNO Then
            ElseIf tobj_Izvj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.PERIOD Then
            End If
            ' The LBL_STAT_ parameters carry localized captions, and the matching LBL_ parameters
            ' below carry the values.
            reportParams.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
            reportParams.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            reportParams.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            reportParams.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
            reportParams.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            reportParams.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            reportParams.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            reportParams.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The totals below use "####,##0.00", which always shows two decimals and groups
            ' thousands with the current culture's separators. For example, 1234.5 becomes
            ' 1,234.50 under an English culture.
            reportParams.Add(New ReportParameter("LBL_BROJ_RACUNA", CStr(tobj_Izvj_Fin_Po_Kategorijama_Artikala.UkupanBrojRacuna), True))
            reportParams.Add(New ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Po_Kategorijama_Artikala.PocetniRacunFull, True))
            reportParams.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Po_Kategorijama_Artikala.ZavrsniRacunFull, True))
            reportParams.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Kategorijama_Artikala.tot_OSNOVICA.ToString("####,##0.00"), True))
            reportParams.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Kategorijama_Artikala.tot_PDV.ToString("####,##0.00"), True))
            reportParams.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Kategorijama_Artikala.tot_PNP.ToString("####,##0.00"), True))
            reportParams.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Kategorijama_Artikala.tot_TOTAL.ToString("####,##0.00"), True))

            ' The cash-in-drawer block (daily deposit and total in the register) is added only for
            ' daily reports. Other period types supply none of these five parameters.
            If tobj_Izvj_Fin_Po_Kategorijama_Artikala.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                reportParams.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                reportParams.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                reportParams.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))
                reportParams.Add(New ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Po_Kategorijama_Artikala.DnevniPolog.ToString("####,##0.00"), True))
                reportParams.Add(New ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Po_Kategorijama_Artikala.UkupnoUKasi.ToString("####,##0.00"), True))
            End If


            '----REKAPITULACIJA POREZA--
            reportParams.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            ' The tax recapitulation captions are added on every run, whatever the period type.
            reportParams.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))


            'headers
            reportParams.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            reportParams.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            reportParams.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            reportParams.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            reportParams.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            reportParams.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            reportParams.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            ' The grid header texts come from localized strings and label the table columns bound
            ' to the data sources above.
            reportParams.Add(New ReportParameter("GRID_HEADER_KATEGORIJE_ARTIKALA", str_frmPrintA4_GRID_HEADER_KATEGORIJE_ARTIKALA, True))

            ' PDV-------
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' PDV_HIDDEN is the inverse of the show-taxes option, so true hides the tax parts
                ' of the layout.
                reportParams.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                reportParams.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If


            ' PLAVO INFO ------------------------------
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' FOOTER_TEXT is added only when the footer info option is on. Otherwise no value
                ' is supplied for it.
                reportParams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If


            'set parameters - bind dataset parameters into report
            myReport.SetParameters(reportParams)

        Catch ex As Exception
            ' The numeric code and the full exception text are logged, and the exception is not
            ' rethrown. If the failure happens before SetParameters, the report keeps the display
            ' name, layout and data sources already set, but none of the new parameters.
            mod_log_ErrorFileWrite("10340002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Module
