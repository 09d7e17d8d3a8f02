' Both methods fill a LocalReport object passed in by the caller with one embedded .rdlc layout,
' its data and its header values; the object is changed in place and never replaced. Each method
' goes through the same steps in order: it sets the display name from the period, picks the
' embedded resource under ReportPath_ProjectName, replaces all data sources with tables from the
' input object, collects every ReportParameter in a list and applies the list in one SetParameters
' call. The logo, company, object, print time, system, cash register and footer values come from
' module-level configuration globals, so the output depends on their state when the call is made.
' SetParameters comes last, after the resource is set, because parameter names are checked against
' that report definition.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' Binds the cigarette table and header parameters to the cigarette .rdlc on the given
    ''' LocalReport. Any exception is written to the error log and rethrown to the caller.
    ''' The data sources may already be replaced even when parameters were never set.
    ''' </summary>
    Public Sub CreateListReport_BELNERIO_CIGARETE(ByRef myReport As LocalReport, ByVal InObj As cls_custom_Belnerio_IZVJ_CIGARETE)
        Try

            ' The display name is the base for any export file name; both dates are formatted
            ' yyyyMMdd and joined with underscores, so names sort by period.
            myReport.DisplayName = "Belnerio_Izvjestaj_Cigarete_" & InObj.DateStart.ToString("yyyyMMdd") & "_" & InObj.DateEnd.ToString("yyyyMMdd")

            ' The resource name is the project prefix followed by the file name; a wrong name only
            ' fails when the report definition is loaded, which here is at SetParameters.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_Belnerio_Cigarete.rdlc"
            Dim rds_GRID As New ReportDataSource

            ' This name must match the dataset name in the .rdlc exactly, or no data instance
            ' reaches that dataset when the report renders.
            rds_GRID.Name = "ds_Belnerio_cigarete_dt_Belnerio_cigarete"
            rds_GRID.Value = InObj.Artikli_DTable_CIGARETE

            ' Old sources are cleared first, so a LocalReport reused from another report or an
            ' earlier call does not keep stale or duplicate dataset entries.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_GRID)

            ' All parameters are gathered here and sent in one call at the end, so a value for one
            ' parameter is never left over from a report shown before.
            Dim myReportParameter As New List(Of ReportParameter)

            ' LOGO_HIDDEN is False only when the logo flag is on and a bitmap is loaded; in every
            ' other case it is True and LOGO_IMAGE is not sent. The Boolean goes through the
            ' string-valued constructor, so the report receives the text "False" or "True".
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    myReportParameter.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Parameters carry only strings, so the bitmap is turned into JPEG bytes and
                    ' then into a base64 string.
                    myReportParameter.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    myReportParameter.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                myReportParameter.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            myReportParameter.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company data and object address come from shared helper functions as multiline
            ' strings, so both reports print the same header block.
            myReportParameter.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            myReportParameter.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            myReportParameter.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            myReportParameter.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            ' PRINT_TIME is always sent, as an empty string when the option is off. Optional
            ' parameters further down are sent only when they have content.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The time is taken when the report is built, not when it is printed, as a label,
                ' a space and dd.MM.yyyy HH:mm.
                myReportParameter.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                myReportParameter.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            myReportParameter.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_STANJE_SKLADISTA, True))
            ' SYSTEM_NAME and KASA_NAME are added only when their source text is not empty;
            ' otherwise they are left out of the list entirely.
            If var_Print_SYSTEM_NAME <> "" Then myReportParameter.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then myReportParameter.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            ' The period uses a fixed "Period: " prefix and dd.MM.yyyy dates separated by " - ".
            myReportParameter.Add(New ReportParameter("NADNEVAK", "Period: " & InObj.DateStart.ToString("dd.MM.yyyy") & " - " & InObj.DateEnd.ToString("dd.MM.yyyy"), True))
            ' The count is the row count of the same table bound at the grid data source, so with
            ' 37 rows the label ends in " 37".
            myReportParameter.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & InObj.Artikli_DTable_CIGARETE.Rows.Count, True))
            ' The pattern "####,##0.00" groups thousands and always gives at least one integer
            ' digit and two decimals: 1234567.5 becomes 1,234,567.50 and 0 becomes 0.00, with
            ' separators from the current culture.
            myReportParameter.Add(New ReportParameter("TOTAL_NABAVA_VPC", InObj.Total_Nabava_VPC.ToString("####,##0.00"), True))
            myReportParameter.Add(New ReportParameter("TOTAL_PRODAJA_MPC", InObj.Total_Prodaja_MPC.ToString("####,##0.00"), True))
            myReportParameter.Add(New ReportParameter("TOTAL_MARZA_UKUPNO", InObj.Total_MARZA_UKUPNO.ToString("####,##0.00"), True))

            ' FOOTER_TEXT is sent only when the footer option is on.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then myReportParameter.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            myReport.SetParameters(myReportParameter)
        Catch ex As Exception
            ' The numeric prefix on the log entry tells which report builder failed. The bare
            ' Throw that follows keeps the original stack trace.
            mod_log_ErrorFileWrite("744049" & vbNewLine & ex.ToString)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds the financial report by payment method on the given LocalReport, with seven data
    ''' sources, optional charts, the logo and labels. As with the cigarette report, exceptions are
    ''' logged and rethrown.
    ''' </summary>
    Public Sub CreateListReport_BELNERIO_IZVJ_FIN_PO_VRSTAMA_PLACANJA(ByRef myReport As LocalReport, ByVal tobj_Izvj_Fin_Po_Vrstama_Placanja As cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA)
        Try

            ' Unlike the cigarette report, the two yyyyMMdd dates here are joined with a hyphen.
            myReport.DisplayName = "FinIzvj_PoVrstamaPlacanja_BezCigareta_" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("yyyyMMdd")

            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoVrstamaPlacanjaPorezima.rdlc"
            Dim rds_GRID As New ReportDataSource
            ' Seven data sources are created, one per dataset name in this .rdlc. All seven must
            ' be added below, or the datasets that lack one have no instance when the report
            ' renders.
            Dim rds_RekapitulacijaPoreza_PoVrstamaPlacanja_DTable As New ReportDataSource
            Dim rds_RekapitulacijaPoreza_DTable As New ReportDataSource

            Dim rds_ds_Promet_PO_NACINU_PLACANJA_SYS_DTable As New ReportDataSource
            Dim rds_ds_Promet_PO_NACINU_PLACANJA_DETAILS_DTable As New ReportDataSource
            Dim rds_ds_Promet_PO_NACINU_PLACANJA_MAIN_DTable As New ReportDataSource
            Dim rds_RekapitulacijaPoreza_UKUPNO_DTable As New ReportDataSource

            ' rds_GRID and the MAIN source further down are bound to the same
            ' Promet_PO_NACINU_PLACANJA_MAIN_DTable under two dataset names, so one table feeds
            ' two datasets in the layout.
            rds_GRID.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_nacini_placanja"
            rds_RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_rek_poreza_DETALJNO"
            rds_RekapitulacijaPoreza_DTable.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            rds_ds_Promet_PO_NACINU_PLACANJA_SYS_DTable.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Detaljno_nacini_placanja_sys"
            rds_ds_Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_DetaljnoDet_nacini_placanja"
            rds_ds_Promet_PO_NACINU_PLACANJA_MAIN_DTable.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Main_nacini_placanja"
            rds_RekapitulacijaPoreza_UKUPNO_DTable.Name = "ds_izvj_fin_PoVrstamaPlacanja_dt_rekap_poreza_ukupno"

            rds_GRID.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            rds_RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable
            rds_RekapitulacijaPoreza_DTable.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable

            rds_ds_Promet_PO_NACINU_PLACANJA_SYS_DTable.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable
            rds_ds_Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
            rds_ds_Promet_PO_NACINU_PLACANJA_MAIN_DTable.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            ' This source takes the RekapitulacijaPoreza_UKUPNO_DView member rather than a table
            ' member; ReportDataSource.Value accepts any bindable collection.
            rds_RekapitulacijaPoreza_UKUPNO_DTable.Value = tobj_Izvj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_UKUPNO_DView

            ' Clearing first works as in the cigarette report; the adds that follow register each
            ' name once.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_GRID)
            myReport.DataSources.Add(rds_RekapitulacijaPoreza_PoVrstamaPlacanja_DTable)
            myReport.DataSources.Add(rds_RekapitulacijaPoreza_DTable)

            myReport.DataSources.Add(rds_ds_Promet_PO_NACINU_PLACANJA_SYS_DTable)
            myReport.DataSources.Add(rds_ds_Promet_PO_NACINU_PLACANJA_DETAILS_DTable)
            myReport.DataSources.Add(rds_ds_Promet_PO_NACINU_PLACANJA_MAIN_DTable)
            myReport.DataSources.Add(rds_RekapitulacijaPoreza_UKUPNO_DTable)

            Dim myReportParameter As New List(Of ReportParameter)

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    myReportParameter.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    myReportParameter.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    myReportParameter.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                myReportParameter.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            'GRAF
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                ' Each chart gets its own chart object. Both images are 900 by 500. PIE gives pie
                ' charts, and any other CurGrafDisplayType value gives bar charts. Both charts
                ' read the TOTAL column; the SYS chart labels come from sypl_name_long and the
                ' DETAILS chart labels from np_name.
                Dim mmj_Get_REPORT_CHART_IMAGE = New cls_rest_REPORT_CHART_IMAGE
                Dim mmj_Get_REPORT_CHART_IMAGE2 = New cls_rest_REPORT_CHART_IMAGE

                Dim SIM_IMG_RESULT_DET As Image = Nothing
                Dim SIM_IMG_RESULT_SYS As Image = Nothing

                If tobj_Izvj_Fin_Po_Vrstama_Placanja.CurGrafDisplayType = Enum_ChartType.PIE Then
                    SIM_IMG_RESULT_SYS = mmj_Get_REPORT_CHART_IMAGE.GetReport_PIE(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<DATA_VALUE:###,0.00>")
                    SIM_IMG_RESULT_DET = mmj_Get_REPORT_CHART_IMAGE2.GetReport_PIE(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<DATA_VALUE:###,0.00>")
                Else
                    SIM_IMG_RESULT_SYS = mmj_Get_REPORT_CHART_IMAGE.GetReport_BAR(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                    SIM_IMG_RESULT_DET = mmj_Get_REPORT_CHART_IMAGE2.GetReport_BAR(900, 500, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If

                ' Both graph flags move together, so both charts show or neither does. Note the
                ' cross mapping: the DETAILS image goes to GRAPH_PLACANJA_IMAGE and the SYS image
                ' to GRAPH_SYS_PLACANJA_IMAGE.
                myReportParameter.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", False, True))
                myReportParameter.Add(New ReportParameter("GRAPH_SYS_PLACANJA_HIDDEN", False, True))
                myReportParameter.Add(New ReportParameter("GRAPH_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(SIM_IMG_RESULT_DET, Imaging.ImageFormat.Jpeg)), True))
                myReportParameter.Add(New ReportParameter("GRAPH_SYS_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(SIM_IMG_RESULT_SYS, Imaging.ImageFormat.Jpeg)), True))
                ' The images are disposed only after encoding, because the base64 strings already
                ' hold the bytes and the bitmaps are not used again.
                If SIM_IMG_RESULT_DET IsNot Nothing Then SIM_IMG_RESULT_DET.Dispose()
                If SIM_IMG_RESULT_SYS IsNot Nothing Then SIM_IMG_RESULT_SYS.Dispose()

            Else
                ' With charts off, only the hidden flags are sent; the two image parameters are
                ' not supplied.
                myReportParameter.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", True, True))
                myReportParameter.Add(New ReportParameter("GRAPH_SYS_PLACANJA_HIDDEN", True, True))
            End If

            myReportParameter.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            myReportParameter.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            myReportParameter.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            myReportParameter.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            myReportParameter.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                myReportParameter.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                myReportParameter.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            If var_Print_SYSTEM_NAME <> "" Then myReportParameter.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then myReportParameter.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            ' MAIN_LABEL is a fixed literal here, while SUBMAIN_LABEL comes from a shared string
            ' variable as the other labels do.
            myReportParameter.Add(New ReportParameter("MAIN_LABEL", "FINANCIJSKI PERIODIČNI IZVJEŠTAJ (BEZ CIGARETA)", True))
            myReportParameter.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_VRSTAMA_PLACANJA, True))

            ' Unlike the cigarette period, the dates here are joined by a hyphen with no spaces.
            myReportParameter.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy"), True))

            myReportParameter.Add(New ReportParameter("LBL_STAT_DET_PLACANJA", str_frmPrintA4_lbl_DET_NACINI_PLACANJA, True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_SYS_PLACANJA", str_frmPrintA4_lbl_SYS_NACINI_PLACANJA, True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_OSN_PLACANJA", str_frmPrintA4_lbl_OSN_NACINI_PLACANJA, True))

            myReportParameter.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
            ' The three invoice-related caption parameters are sent as empty strings, so those
            ' fields in the layout render blank.
            myReportParameter.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", "", True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", "", True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", "", True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The matching value parameters are also empty, so caption and value stay blank
            ' together.
            myReportParameter.Add(New ReportParameter("LBL_BROJ_RACUNA", "", True))
            myReportParameter.Add(New ReportParameter("LBL_POCETNI_RACUN", "", True))
            myReportParameter.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", "", True))
            ' The four totals use the same "####,##0.00" pattern as the cigarette totals, for
            ' example 1500 becomes 1,500.00.
            myReportParameter.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_OSNOVICA.ToString("####,##0.00"), True))
            myReportParameter.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_PDV.ToString("####,##0.00"), True))
            myReportParameter.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_PNP.ToString("####,##0.00"), True))
            myReportParameter.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Vrstama_Placanja.tot_TOTAL.ToString("####,##0.00"), True))

            myReportParameter.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))
            myReportParameter.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA_PO_PLACANJIMA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA_PO_PLACANJIMA, True))

            myReportParameter.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            myReportParameter.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            myReportParameter.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            myReportParameter.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            myReportParameter.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            myReportParameter.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            myReportParameter.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            myReportParameter.Add(New ReportParameter("GRID_HEADER_NACIN_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))

            ' PDV_HIDDEN is the inverse of Config_SHOW_POREZI: showing taxes sends "False".
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                myReportParameter.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                myReportParameter.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then myReportParameter.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' The whole list is applied at once, after all seven data sources are in place.
            myReport.SetParameters(myReportParameter)

        Catch ex As Exception
            ' This log prefix differs from the one in the cigarette method, so log entries show
            ' which report failed before the exception is rethrown.
            mod_log_ErrorFileWrite("10340004" & vbNewLine & ex.ToString)
            Throw
        End Try
    End Sub


End Module
