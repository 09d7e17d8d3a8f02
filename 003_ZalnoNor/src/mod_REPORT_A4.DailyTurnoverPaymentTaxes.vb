' Sets up a Reporting Services LocalReport for the daily turnover report, broken down by payment
' method and tax, over a selected date range. The single sub receives a report object whose tables
' and totals are already filled. It points the report at its embedded RDLC definition and binds
' eight named data sources from that object. It then builds one parameter list from global
' configuration, localized label strings and the object's totals, and applies the whole list in a
' single SetParameters call. Any exception is logged and swallowed, so the caller may get back a
' report that is only partly configured.
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4


#Region "LISTA_LISTA"

#Region "mod_izvj_KREIRANJE_IZVJESTAJA_LISTE_ALL"


#Region "lista_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA"

    ''' <summary>
    ''' Changes myReport in place. The data object must already hold its result tables, views and
    ''' totals, and Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj must not be Nothing. Otherwise the
    ''' property reads throw, and the catch below only logs the failure.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA(ByRef myReport As LocalReport, ByVal tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi)
        Try
            ' The yyyyMMdd format gives eight digits per date, so the display name ends with the
            ' two compact dates joined by " - ". This name is what an export from the viewer would
            ' typically show.
            myReport.DisplayName = "DnevniPrometPoDanima_PoPlacanjimaPorezima_" & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Selected_Day_End.ToString("yyyyMMdd")

            'report path
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima" & ".rdlc"

            ' Each data source is bound by name to a dataset declared in the embedded RDLC. A name
            ' that does not match a report dataset exactly leaves that region without data.
            Dim Report_Datasource_main As New ReportDataSource
            Dim Report_Datasource_RekPor As New ReportDataSource
            Dim Report_Datasource_NacinPlacanjaMAIN As New ReportDataSource
            Dim Report_Datasource_NacinPlacanjaSYS As New ReportDataSource
            Dim Report_Datasource_NacinPlacanjaDET As New ReportDataSource
            Dim Report_Datasource_NacinPlacanjaMAIN_RezimeNPL As New ReportDataSource
            Dim Report_Datasource_RekPor_UKUPNO_PV_NP As New ReportDataSource
            Dim Report_Datasource_PV_NP_PO_POREZIMA_DETALJNO As New ReportDataSource

            '//////////////////////
            Report_Datasource_main.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima_dt_izvj_DnevniPrometPoDanima"
            ' The names all share the same dataset prefix and differ only in the table suffix,
            ' which must match the RDLC's dataset names character for character.
            Report_Datasource_RekPor.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima_dt_izvj_DnevniPrometPoDanima_RekPor"
            Report_Datasource_NacinPlacanjaMAIN.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima_dt_izvj_fin_Detaljno_nacini_placanja"
            Report_Datasource_NacinPlacanjaSYS.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima_dt_izvj_fin_Detaljno_nacini_placanja_sys"
            Report_Datasource_NacinPlacanjaDET.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima_dt_izvj_fin_DetaljnoDet_nacini_placanja"
            Report_Datasource_NacinPlacanjaMAIN_RezimeNPL.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima_dt_izvj_fin_Main_nacini_placanja"

            ' These two names are for the overall tax summary and the tax breakdown per payment
            ' type.
            Report_Datasource_RekPor_UKUPNO_PV_NP.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima_dt_rekap_poreza_ukupno"
            Report_Datasource_PV_NP_PO_POREZIMA_DETALJNO.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima_dt_izvj_fin_rek_poreza_DETALJNO"

            '/////////////////////////
            Report_Datasource_main.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.resDTable_PLACANJA_POREZI
            ' Every source except the main one reads from the nested totals object, so that object
            ' must have been computed for the same date range.
            Report_Datasource_RekPor.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable
            Report_Datasource_NacinPlacanjaMAIN.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            Report_Datasource_NacinPlacanjaSYS.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable
            Report_Datasource_NacinPlacanjaDET.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
            ' The same MAIN payment-method table is bound a second time under a different dataset
            ' name, so two separate report regions can show it.
            Report_Datasource_NacinPlacanjaMAIN_RezimeNPL.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable

            '/////////////////////////
            Report_Datasource_RekPor_UKUPNO_PV_NP.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView
            ' The UKUPNO source takes a DataView rather than a DataTable, so only the rows passing
            ' that view's filter and sort reach the report.
            Report_Datasource_PV_NP_PO_POREZIMA_DETALJNO.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable

            '////////////////////////
            myReport.DataSources.Clear()
            ' The list is cleared before adding, so a LocalReport reused from an earlier report
            ' does not keep stale or duplicate sources.
            myReport.DataSources.Add(Report_Datasource_main)
            myReport.DataSources.Add(Report_Datasource_RekPor)
            myReport.DataSources.Add(Report_Datasource_NacinPlacanjaMAIN)
            myReport.DataSources.Add(Report_Datasource_NacinPlacanjaSYS)
            myReport.DataSources.Add(Report_Datasource_NacinPlacanjaDET)
            myReport.DataSources.Add(Report_Datasource_NacinPlacanjaMAIN_RezimeNPL)
            myReport.DataSources.Add(Report_Datasource_RekPor_UKUPNO_PV_NP)
            myReport.DataSources.Add(Report_Datasource_PV_NP_PO_POREZIMA_DETALJNO)

            'make parameters
            Dim param_report_izvj_header As New List(Of ReportParameter)

            'hide logo)
            '////////////////////////////////////
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True) Then
                ' The logo shows only when the config flag is on and a bitmap is loaded. In every
                ' other case just LOGO_HIDDEN=True is sent, and LOGO_IMAGE is never added.
                If (Not varConfig_COMP_LOGO_BMP Is Nothing) Then
                    ' The Boolean goes into a string-valued parameter, so the report receives its
                    ' text form. The third argument marks the parameter as visible.
                    param_report_izvj_header.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Report parameters carry only strings, so the logo is encoded as JPEG bytes
                    ' and then as Base64 text. The RDLC image can then decode it.
                    param_report_izvj_header.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    param_report_izvj_header.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                param_report_izvj_header.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' The chart is drawn only when the A4 graph option is set. Otherwise GRAPH_HIDDEN=True
            ' is sent and GRAPH_IMAGE is left out.
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                Dim cls_rst_REP_CHART As New cls_rest_REPORT_CHART_IMAGE

                ' An 800 by 216 line chart is drawn from the list table and view, using rz_dan as
                ' the x column and TOTAL as the y column. The two angle-bracket strings are passed
                ' on as label and value format tokens.
                Dim IMG As Image = cls_rst_REP_CHART.GetReport_LINE(800, 216, tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.ListaPrometaDTable, tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.ListaPrometaDView, "rz_dan", "TOTAL", "<ITEM_LABEL:dd.MM.yyyy>", "<DATA_VALUE:###,0.00>")

                param_report_izvj_header.Add(New ReportParameter("GRAPH_HIDDEN", False, True))
                param_report_izvj_header.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(IMG, Imaging.ImageFormat.Jpeg)), True))
                ' The image is disposed only after its bytes have been copied into the Base64
                ' parameter, which no longer needs the bitmap.
                IMG.Dispose()
            Else
                param_report_izvj_header.Add(New ReportParameter("GRAPH_HIDDEN", True, True))
            End If

            'company data
            param_report_izvj_header.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' The company and object text blocks come from helper functions that return multiline
            ' strings. They are placed into single text parameters.
            param_report_izvj_header.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            'object data
            param_report_izvj_header.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            param_report_izvj_header.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            param_report_izvj_header.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            'PRINT DATA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The label and the current local time in dd.MM.yyyy HH:mm form are joined with a
                ' space. When the option is off, an empty string is sent instead, so the parameter
                ' always has a value.
                param_report_izvj_header.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                param_report_izvj_header.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            param_report_izvj_header.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_DNEV_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA, True))
            ' SYSTEM_NAME, and KASA_NAME below, are added only when the value is non-empty.
            ' Otherwise the report uses its own default for that parameter.
            If var_Print_SYSTEM_NAME <> "" Then
                param_report_izvj_header.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                param_report_izvj_header.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            ' This is the human-readable form of the same period used in the display name, written
            ' with dd.MM.yyyy dates.
            param_report_izvj_header.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Selected_Day_End.ToString("dd.MM.yyyy"), True))
            ' The row count comes from the view's Count, so it counts rows after that view's
            ' filter, not the raw table rows. The integer is appended to the label by string
            ' concatenation.
            param_report_izvj_header.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.ListaPrometaDView.Count, True))


            ' The column headers are sent as parameters, so the RDLC shows whatever language the
            ' str_frmPrintA4 strings are set to.
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_NACIN_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_PDV_GRUPA", str_frmPrintA4_GRID_HEADER_PDV_GRUPA, True))
            param_report_izvj_header.Add(New ReportParameter("GRID_HEADER_PNP_GRUPA", str_frmPrintA4_GRID_HEADER_PNP_GRUPA, True))

            param_report_izvj_header.Add(New ReportParameter("STAT_TOTAL_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            param_report_izvj_header.Add(New ReportParameter("STAT_TOTAL_PNP", str_frmPrintA4_lbl_PNP, True))
            param_report_izvj_header.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The "####,##0.00" format always shows two decimals and group separators. For
            ' example, 1234.5 becomes 1,234.50 under a culture with comma grouping and a dot
            ' decimal. The current culture decides which separators are used.
            param_report_izvj_header.Add(New ReportParameter("TOTAL_OSNOVICA", tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_OSNOVICA.ToString("####,##0.00"), True))
            param_report_izvj_header.Add(New ReportParameter("TOTAL_PNP", tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PNP.ToString("####,##0.00"), True))
            param_report_izvj_header.Add(New ReportParameter("TOTAL", tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL.ToString("####,##0.00"), True))

            'lbl_STAT_total
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_BR_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            'POREZI
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' The PDV total and both of its labels are sent only when tax display is on.
                param_report_izvj_header.Add(New ReportParameter("STAT_TOTAL_PDV", str_frmPrintA4_lbl_PDV, True))
                param_report_izvj_header.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
                param_report_izvj_header.Add(New ReportParameter("TOTAL_PDV", tobj_Izvj_DnevniPrometPoDanima_PoPlacanjimaPorezi.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PDV.ToString("####,##0.00"), True))
            Else
                ' When tax display is off, empty strings are still sent for all three PDV
                ' parameters, so the RDLC gets a value for each of them either way.
                param_report_izvj_header.Add(New ReportParameter("STAT_TOTAL_PDV", "", True))
                param_report_izvj_header.Add(New ReportParameter("LBL_STAT_PDV", "", True))
                param_report_izvj_header.Add(New ReportParameter("TOTAL_PDV", "", True))
            End If

            'A+ B. DETALJNO PREGLED PO NAČINIMA PLAČANJA (IZ SUSTAVA)
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_SYS_PLACANJA", str_frmPrintA4_lbl_SYS_NACINI_PLACANJA, True))
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_OSN_PLACANJA", str_frmPrintA4_lbl_OSN_NACINI_PLACANJA, True))
            'REKAPITULACIJA POREZA PO STOPAMA
            param_report_izvj_header.Add(New ReportParameter("STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            'REKAPITULACIJA POREZA PO STOPAMA
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))
            param_report_izvj_header.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA_PO_PLACANJIMA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA_PO_PLACANJIMA, True))
            'POREZI
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' PDV_HIDDEN follows the same config flag as the PDV totals above, so the hidden
                ' state and the blanked text always agree.
                param_report_izvj_header.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                param_report_izvj_header.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            'footer data
            param_report_izvj_header.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters are applied in one call, after ReportEmbeddedResource has been set,
            ' so each one can be matched against the report's declared parameters. An undeclared
            ' name throws here and ends up in the catch.
            myReport.SetParameters(param_report_izvj_header)

        Catch ex As Exception
            ' The full exception text is written to the error file with a fixed numeric prefix.
            ' The exception is not rethrown, so the caller keeps whatever was set on myReport
            ' before the failure.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("746757" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

#End Region

End Module
