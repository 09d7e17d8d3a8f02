' Fills a Microsoft Report Viewer LocalReport with a financial report by payment type and a tax
' recapitulation, taking every figure and DataTable from an already prepared
' cls_izvj_Fin_VRSTE_PLACANJA_POREZI object. The single method sets the display name and embedded
' RDLC, binds seven named data sources, then builds one list of report parameters (logo, optional
' chart images, header text, labels, totals, daily cash figures) and applies it with one
' SetParameters call at the end. Any exception is written to the error log and swallowed, so the
' caller gets no signal and the report may be only partly configured.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Partial Public Module mod_REPORT_A4


#Region "FINANCIJSKO IZVJESCE PO VRSTAMA PLACANJA + REKAPITULACIJA POREZA"

    '(ZAHTJEV 17) - 20140204
    Public Sub CreateListReport_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZIMA(ByRef myReport As LocalReport, ByVal tobj_Izvj_Fin_Po_Vrstama_Placanja As cls_izvj_Fin_VRSTE_PLACANJA_POREZI)
        ' Everything runs inside one Try, and the Catch does not rethrow. If a step fails before
        ' SetParameters, the data sources may already be bound while no parameters are set.
        Try
            '===============================================================================
            'MAIN INFO
            '===============================================================================
            If tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' yyyyMMdd puts the year first in eight digits, so names for different days sort
                ' in date order. LocalReport uses DisplayName as the default name when the report
                ' is exported.
                myReport.DisplayName = "FinancijskoIzvjesce_PoVrstamaPlacanjaPorezima_" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                ' A PERIOD report gets start and end dates joined by a dash. For VRIJEME neither
                ' branch matches, so DisplayName keeps whatever value myReport already had.
                myReport.DisplayName = "FinancijskoIzvjesce_PoVrstamaPlacanjaPorezima_" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("yyyyMMdd")
            End If
            ' The resource name is the ReportPath_ProjectName prefix joined to the RDLC file name.
            ' The embedded report must declare the dataset names and parameter names used below.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoVrstamaPlacanjaPorezima.rdlc"

            '===============================================================================
            'REPORT DATASOURCE
            '===============================================================================
            Dim rdsMain As New ReportDataSource
            Dim rdsTax As New ReportDataSource
            Dim rdsTotal As New ReportDataSource
            Dim rdsGrafSys As New ReportDataSource
            Dim rdsGrafDetails As New ReportDataSource
            Dim rdsSubMain As New ReportDataSource
            Dim rdsTaxTotal As New ReportDataSource

            ' Each Name must match a dataset name inside the RDLC exactly; a data source whose
            ' name the report does not declare is not used for that dataset.
            rdsMain.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_nacini_placanja"
            rdsTax.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_rek_poreza_DETALJNO"
            rdsTotal.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            rdsGrafSys.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_nacini_placanja_sys"
            rdsGrafDetails.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_DetaljnoDet_nacini_placanja"
            rdsSubMain.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Main_nacini_placanja"
            rdsTaxTotal.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_rekap_poreza_ukupno"

            ' The same MAIN table is assigned again to rdsSubMain below, so two report datasets
            ' read the same rows.
            rdsMain.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            rdsTax.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable
            ' rdsTax gets the per-payment-type tax table, while rdsTotal gets the overall tax
            ' table.
            rdsTotal.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable
            rdsGrafSys.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable
            rdsGrafDetails.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
            rdsSubMain.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            ' This source is bound to a DataView rather than a table, so the view's own sort and
            ' row filter decide which rows the report sees.
            rdsTaxTotal.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_UKUPNO_DView

            ' Clearing first stops repeated calls on the same LocalReport from accumulating data
            ' sources with duplicate names.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rdsMain)
            myReport.DataSources.Add(rdsTax)
            myReport.DataSources.Add(rdsTotal)
            myReport.DataSources.Add(rdsGrafSys)
            myReport.DataSources.Add(rdsGrafDetails)
            myReport.DataSources.Add(rdsSubMain)
            myReport.DataSources.Add(rdsTaxTotal)

            '===============================================================================
            'REPORT PARAMETERS
            '===============================================================================
            Dim listRepParam As New List(Of ReportParameter)

            '===============================================================================
            'TITLE 
            '===============================================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' The logo is shown only when the config flag is on and a bitmap exists.
                ' LOGO_HIDDEN is supplied on every path, but LOGO_IMAGE is supplied only on this
                ' one.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' The Boolean is converted to its string form, because this ReportParameter
                    ' constructor takes a string value. The last argument marks the parameter as
                    ' visible.
                    listRepParam.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is converted to JPEG bytes and then to Base64, so the image
                    ' travels as text in a string parameter.
                    listRepParam.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    listRepParam.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                listRepParam.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            '===============================================================================
            'PICTURES
            '===============================================================================
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then
                'CREATE CHART IMAGE
                Dim cls_chart_Sys As New cls_rest_REPORT_CHART_IMAGE
                ' Each chart gets its own generator instance. Both charts are drawn at 900 by 500
                ' pixels, with labels from a name column, values from the TOTAL column, and values
                ' formatted with two decimals.
                Dim cls_chart_Details As New cls_rest_REPORT_CHART_IMAGE
                Dim tmpImg_Details As System.Drawing.Image = Nothing
                Dim tmpImg_Sys As System.Drawing.Image = Nothing
                ' PIE gives pie charts, and every other CurGrafDisplayType value falls to the
                ' bar-chart branch.
                If tobj_Izvj_Fin_Po_Vrstama_Placanja.CurGrafDisplayType = Enum_ChartType.PIE Then
                    tmpImg_Sys = cls_chart_Sys.GetReport_PIE(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<DATA_VALUE:###,0.00>")
                    tmpImg_Details = cls_chart_Details.GetReport_PIE(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<DATA_VALUE:###,0.00>")
                Else
                    ' The bar variant takes an extra "<SERIES_LABEL>" argument ahead of the value
                    ' mask.
                    tmpImg_Sys = cls_chart_Sys.GetReport_BAR(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                    tmpImg_Details = cls_chart_Details.GetReport_BAR(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If
                ' Both graph sections are unhidden together; the code has no path that shows only
                ' one chart.
                listRepParam.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", False, True))
                listRepParam.Add(New ReportParameter("GRAPH_SYS_PLACANJA_HIDDEN", False, True))
                ' The chart images must be converted to Base64 before the Dispose calls below.
                ' Moving those calls earlier would hand disposed images to the converter.
                listRepParam.Add(New ReportParameter("GRAPH_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tmpImg_Details, Imaging.ImageFormat.Jpeg)), True))
                listRepParam.Add(New ReportParameter("GRAPH_SYS_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tmpImg_Sys, Imaging.ImageFormat.Jpeg)), True))
                ' The bitmaps are released once their bytes have been captured in the parameters.
                tmpImg_Details.Dispose()
                tmpImg_Sys.Dispose()
            Else
                ' With charts turned off, no image parameters are supplied at all; only the two
                ' hidden flags are set.
                listRepParam.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", True, True))
                listRepParam.Add(New ReportParameter("GRAPH_SYS_PLACANJA_HIDDEN", True, True))
            End If

            '===============================================================================
            'INFO HEADER
            '===============================================================================
            listRepParam.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company data and object address come from helpers that build a single multi-line
            ' string for one text box each.
            listRepParam.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            listRepParam.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            listRepParam.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            listRepParam.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            '===================================================================================================
            'PRINT TIME
            '===================================================================================================
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then listRepParam.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True)) Else listRepParam.Add(New ReportParameter("PRINT_TIME", "", True))

            '===================================================================================================
            'SYSTEM NAME
            '===================================================================================================
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME is supplied only when a system name exists; otherwise this code
                ' gives it no value.
                listRepParam.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            '===================================================================================================
            'KASA NAME
            '===================================================================================================
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ' KASA_NAME follows the same rule: it is skipped entirely when the register name
                ' is empty.
                listRepParam.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' DNEVNO gets the daily MAIN_LABEL; PERIOD and VRIJEME, a time range, get the periodic
            ' one, as in TIME_INTERVAL below.
            If tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                listRepParam.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD OrElse tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                listRepParam.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If
            ' The sub-label is the same for every period type.
            listRepParam.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI, True))

            '===============================================================================
            'TIME INTERVAL
            '===============================================================================
            Select Case tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType
                ' A daily report shows only the date in dd.MM.yyyy form.
                Case Enum_Period_Type.DNEVNO
                    listRepParam.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay.ToString("dd.MM.yyyy"), True))
                ' PERIOD shows a start and end date, both without a time.
                Case Enum_Period_Type.PERIOD
                    listRepParam.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                ' VRIJEME uses the same PERIOD caption but adds HH:mm to both ends, because its
                ' range is bounded by time as well as date.
                Case Enum_Period_Type.VRIJEME
                    listRepParam.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select

            '===============================================================================
            listRepParam.Add(New ReportParameter("LBL_STAT_DET_PLACANJA", str_frmPrintA4_lbl_DET_NACINI_PLACANJA, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_SYS_PLACANJA", str_frmPrintA4_lbl_SYS_NACINI_PLACANJA, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_OSN_PLACANJA", str_frmPrintA4_lbl_OSN_NACINI_PLACANJA, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The invoice count and the first and last invoice identifiers are passed as plain
            ' strings with no number formatting.
            listRepParam.Add(New ReportParameter("LBL_BROJ_RACUNA", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.UkupanBrojRacuna), True))
            listRepParam.Add(New ReportParameter("LBL_POCETNI_RACUN", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.PocetniRacunFull), True))
            listRepParam.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.ZavrsniRacunFull), True))

            ' "####,##0.00" groups thousands and forces two decimals. Under en-US culture 1234.5
            ' becomes "1,234.50" and 0 becomes "0.00"; the separators follow the current culture.
            listRepParam.Add(New ReportParameter("LBL_OSNOVICA", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_OSNOVICA.ToString("####,##0.00")), True))
            listRepParam.Add(New ReportParameter("LBL_PDV", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_PDV.ToString("####,##0.00")), True))
            listRepParam.Add(New ReportParameter("LBL_PNP", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_PNP.ToString("####,##0.00")), True))
            listRepParam.Add(New ReportParameter("LBL_TOTAL", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_TOTAL.ToString("####,##0.00")), True))

            '===================================================================================================
            If tobj_Izvj_Fin_Po_Vrstama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                listRepParam.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                listRepParam.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                listRepParam.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))
                ' Daily deposit and total in register use the same two-decimal format as the
                ' totals above.
                listRepParam.Add(New ReportParameter("LBL_DNEVNI_POLOG", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.DnevniPolog.ToString("####,##0.00")), True))
                listRepParam.Add(New ReportParameter("LBL_UKUPNO_U_KASI", CStr(tobj_Izvj_Fin_Po_Vrstama_Placanja.UkupnoUKasi.ToString("####,##0.00")), True))
            End If
            'REKAPITULACIJA POREZA
            listRepParam.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            ' These captions cover both tax grids, the overall one and the one per payment type,
            ' and their shared column headers.
            listRepParam.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))
            listRepParam.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA_PO_PLACANJIMA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA_PO_PLACANJIMA, True))
            listRepParam.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            listRepParam.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            listRepParam.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            listRepParam.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            listRepParam.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            listRepParam.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            listRepParam.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            'NACIN PLACANJA
            listRepParam.Add(New ReportParameter("GRID_HEADER_NACIN_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))

            '===================================================================================================
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then listRepParam.Add(New ReportParameter("PDV_HIDDEN", False, True)) Else listRepParam.Add(New ReportParameter("PDV_HIDDEN", True, True))
            ' FOOTER_TEXT is supplied only when its config flag is set; otherwise it gets no value
            ' here.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then listRepParam.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters go to the report in one call. Any exception thrown earlier skips this
            ' call, leaving the report without parameters.
            myReport.SetParameters(listRepParam)

        Catch ex As Exception
            ' The log entry starts with a fixed numeric tag so this method's failures can be found
            ' in the log, followed by the full exception text.
            mod_log_ErrorFileWrite("103434534" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Module
