' Sets up a ReportViewer LocalReport for the financial report broken down by payment type. It
' selects the embedded RDLC definition and binds seven named data sources to tables and a view on
' the cls_izvj_Fin_VRSTE_PLACANJA object. It then collects report parameters into one list: logo,
' optional charts, company and object header, period labels, totals and tax-recap captions. That
' list is applied with a single SetParameters call at the end. The report object must already hold
' its tables and totals, and configuration globals decide which sections are shown or hidden. Any
' exception is written to the error log and swallowed, so the caller may get a partly configured
' report.
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing
Imports ZalnoNor.cls_VirtualReportPage
Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' Works on the passed LocalReport in place and returns nothing; the caller sees the result
    ''' only through myReport's DisplayName, embedded resource, data sources and parameters.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_PO_VRSTAMA_PLACANJA(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, _
                                             tobj_Izvj_Fin_Po_Vrstama_Placanja As cls_izvj_Fin_VRSTE_PLACANJA)
        Try


            ' DisplayName is the default name LocalReport offers when the report is exported. A
            ' daily report gets one yyyyMMdd stamp, and a PERIOD report gets start and end stamps
            ' joined by a hyphen. Any other period type, including VRIJEME, leaves DisplayName as
            ' it was before the call.
            If tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoVrstamaPlacanja_" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoVrstamaPlacanja_" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("yyyyMMdd")
            End If


            ' The project prefix plus the RDLC file name form the manifest resource name, so the
            ' file must be compiled into this assembly as an embedded resource under that exact
            ' path.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoVrstamaPlacanja.rdlc"
            Dim rd_MainSource_detaljno_nacini_placanja As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim rd_MainSource_rek_poreza_po_placanjima As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim rd_MainSource_rek_poreza_details As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim rd_nacini_placanja As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim rd_nacini_placanja_details As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim rd_nacini_placanja_main As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim rd_rek_poreza_ukupno As New Microsoft.Reporting.WinForms.ReportDataSource

            ' Each Name must match a dataset name declared in the RDLC character for character. If
            ' one does not, LocalReport reports a missing data source instance at render time
            ' instead of showing empty data.
            rd_MainSource_detaljno_nacini_placanja.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_nacini_placanja"
            rd_MainSource_rek_poreza_po_placanjima.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_rek_poreza_DETALJNO"
            rd_MainSource_rek_poreza_details.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            rd_nacini_placanja.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_nacini_placanja_sys"
            rd_nacini_placanja_details.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_DetaljnoDet_nacini_placanja"
            rd_nacini_placanja_main.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Main_nacini_placanja"
            rd_rek_poreza_ukupno.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_rekap_poreza_ukupno"


            ' The MAIN table is bound here and again on the _Main_ data source below, so two RDLC
            ' datasets read the same rows.
            rd_MainSource_detaljno_nacini_placanja.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            rd_MainSource_rek_poreza_po_placanjima.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable
            rd_MainSource_rek_poreza_details.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable
            rd_nacini_placanja.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable
            rd_nacini_placanja_details.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
            rd_nacini_placanja_main.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            ' This source is bound to a DataView rather than a DataTable, so any filter or sort
            ' set on that view decides which tax totals the report shows.
            rd_rek_poreza_ukupno.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_UKUPNO_DView

            ' Clearing first keeps repeated calls on the same LocalReport from piling up duplicate
            ' data sources under the same names.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rd_MainSource_detaljno_nacini_placanja)
            myReport.DataSources.Add(rd_MainSource_rek_poreza_po_placanjima)
            myReport.DataSources.Add(rd_MainSource_rek_poreza_details)
            myReport.DataSources.Add(rd_nacini_placanja)
            myReport.DataSources.Add(rd_nacini_placanja_details)
            myReport.DataSources.Add(rd_nacini_placanja_main)
            myReport.DataSources.Add(rd_rek_poreza_ukupno)

            'DEFINITION OF PRINTING PARAMETRES
            Dim ReportParam_List As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            'ADD LOGO IMAGE
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' LOGO_HIDDEN is True both when the logo option is off and when no bitmap is
                ' loaded. LOGO_IMAGE is supplied only when the logo is actually shown.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' Report parameter values are strings, so the Boolean False passed here
                    ' becomes the text "False". The third argument marks the parameter as visible.
                    ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is encoded as JPEG bytes and then as a base64 string, because an
                    ' image can only travel to the report through a string parameter.
                    ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
            End If

            'GRAF PROMETA PO NACINIMA PLACANJA PO SYS PLACANJIMA
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                ' Each chart gets its own helper instance. Both charts are 900 by 500 and take
                ' their value from the TOTAL column. The system chart labels its slices or bars by
                ' sypl_name_long, and the detail chart labels them by np_name.
                Dim my_rest_ChartImage As New cls_rest_REPORT_CHART_IMAGE
                Dim my_rest_ChartImage_Detalji As New cls_rest_REPORT_CHART_IMAGE
                Dim ImgData_SYS_PLACANJA As Image = Nothing
                Dim ImgData_DET_PLACANJA As Image = Nothing
                ' Only PIE produces pie charts; every other chart type value falls through to bar
                ' charts. The bar variant takes an extra series-label template argument.
                If tobj_Izvj_Fin_Po_Vrstama_Placanja.CurGrafDisplayType = Enum_ChartType.PIE Then
                    ImgData_SYS_PLACANJA = my_rest_ChartImage.GetReport_PIE(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<DATA_VALUE:###,0.00>")
                    ImgData_DET_PLACANJA = my_rest_ChartImage_Detalji.GetReport_PIE(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<DATA_VALUE:###,0.00>")

                Else
                    ImgData_SYS_PLACANJA = my_rest_ChartImage.GetReport_BAR(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                    ImgData_DET_PLACANJA = my_rest_ChartImage_Detalji.GetReport_BAR(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")


                End If

                ' Both charts are marked visible together in this branch, and both image
                ' parameters are always supplied alongside them.
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_PLACANJA_HIDDEN", False, True))
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_SYS_PLACANJA_HIDDEN", False, True))
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(ImgData_DET_PLACANJA, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_SYS_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(ImgData_SYS_PLACANJA, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                ' Each Image is disposed only after its base64 string has been built, because the
                ' string no longer depends on the bitmap.
                If ImgData_DET_PLACANJA IsNot Nothing Then ImgData_DET_PLACANJA.Dispose()
                If ImgData_SYS_PLACANJA IsNot Nothing Then ImgData_SYS_PLACANJA.Dispose()
            Else
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_PLACANJA_HIDDEN", True, True))
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_SYS_PLACANJA_HIDDEN", True, True))
            End If
            'GET COMPANY DATA STRING
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' The company data and object address come from helper functions as multiline strings,
            ' while name, object type and object name are read directly from the licence
            ' configuration.
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The printed-time label is followed by the current local time in dd.MM.yyyy HH:mm
                ' form. When the option is off, an empty string is passed instead, so the
                ' parameter is always supplied.
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", "", True))
            End If
            ' SYSTEM_NAME and KASA_NAME are added only when their source text is not empty. When
            ' empty, the parameter is left out entirely rather than sent as blank text.
            If var_Print_SYSTEM_NAME <> "" Then ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            ' Daily reports get the daily main label, while PERIOD and VRIJEME share the periodic
            ' label. Any other period type adds no MAIN_LABEL.
            If tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD OrElse tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_VRSTAMA_PLACANJA, True))
            ' VRIJEME shows start and end with hours and minutes, whereas PERIOD shows dates only,
            ' even though both use the same period caption.
            Select Case tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select
            ' The three LBL_STAT_*_PLACANJA captions title the detailed, system and basic
            ' payment-method sections fed by the data sources bound above.
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_DET_PLACANJA", str_frmPrintA4_lbl_DET_NACINI_PLACANJA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_SYS_PLACANJA", str_frmPrintA4_lbl_SYS_NACINI_PLACANJA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_OSN_PLACANJA", str_frmPrintA4_lbl_OSN_NACINI_PLACANJA, True))
            'NACINI PLACANJA
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The invoice count and the first and last invoice descriptions are passed as the
            ' object returns them, with no formatting applied here.
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_BROJ_RACUNA", tobj_Izvj_Fin_Po_Vrstama_Placanja.UkupanBrojRacuna, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Po_Vrstama_Placanja.PocetniRacunFull, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Po_Vrstama_Placanja.ZavrsniRacunFull, True))
            ' The format "####,##0.00" adds group separators and always two decimals. For example,
            ' 1234.5 becomes "1,234.50" under an English culture, while separators follow the
            ' current culture and zero prints as "0.00".
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_OSNOVICA.ToString("####,##0.00"), True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_PDV.ToString("####,##0.00"), True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_PNP.ToString("####,##0.00"), True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_TOTAL.ToString("####,##0.00"), True))
            ' The cash-drawer captions and values, daily deposit and total in the till, are sent
            ' only for daily reports. Period reports omit these parameters entirely.
            If tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))

                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Po_Vrstama_Placanja.DnevniPolog.ToString("####,##0.00"), True))
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Po_Vrstama_Placanja.UkupnoUKasi.ToString("####,##0.00"), True))
            End If
            'REKAPITULACIJE POREZA
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_NACIN_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))

            ' PDV_HIDDEN follows the print option for showing taxes, which decides whether the tax
            ' recapitulation section is visible.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV_HIDDEN", False, True))
            Else
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV_HIDDEN", True, True))
            End If
            ' FOOTER_TEXT is added only when this display flag is set; otherwise the parameter is
            ' not supplied at all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ReportParam_List.Add(New Microsoft.Reporting.WinForms.ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If
            'ADD PARAMETERS TO REPORT
            myReport.SetParameters(ReportParam_List)

        Catch ex As Exception
            ' The numeric prefix tags this location in the error file. Because SetParameters runs
            ' last, a failure anywhere above leaves none of the collected parameters applied, even
            ' though data sources set earlier stay bound.
            mod_log_ErrorFileWrite("10340004" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
