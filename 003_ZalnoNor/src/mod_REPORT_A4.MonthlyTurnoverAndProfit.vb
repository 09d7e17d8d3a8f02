' Prepares a Microsoft Reporting LocalReport for two A4 reports: a monthly turnover list for one
' selected year and a profit summary for a date range. Each method sets the file display name and
' picks an embedded RDLC template. It then fills one list of ReportParameter values from global
' configuration, localized label strings and the results already held by the report object, and
' applies the list with a single SetParameters call. The turnover report also binds a data view as
' its row source and can embed a chart image, while the profit report passes only figures. Any
' exception is caught and logged with a numeric code, so the caller may get a partly configured
' report instead of an error.
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' tobj_Izvj_DnevniPrometPoMjesecima must already hold its results, because SelYear,
    ''' Result_DView, Result_DTable and TOTAL are only read here and never computed.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_PROMET_PO_MJESECIMA(ByRef myReport As LocalReport, ByVal tobj_Izvj_DnevniPrometPoMjesecima As cls_izvj_Rest_PRODAJA_PO_MJESECIMA)
        Try
            'NAZIV RAČUNA ZA POHRANU na DISKU
            myReport.DisplayName = "DnevniPrometPoMjesecima_" & tobj_Izvj_DnevniPrometPoMjesecima.SelYear.ToString

            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_PrometiPoMjesecima.rdlc"
            Dim rDataSource_ as new ReportDataSource
            rDataSource_.Name = "ds_izvj_PrometiPoMjesecima_dt_izvj_PrometiPoMjesecima"

            rDataSource_.Value = tobj_Izvj_DnevniPrometPoMjesecima.Result_DView
            ' Clearing first stops a reused LocalReport from keeping a data source bound by an
            ' earlier report.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rDataSource_)

            Dim ReportParameters As New List(Of ReportParameter)
            Dim RepParameter As ReportParameter

            'Options Parameters
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is shown only when the option is on and a bitmap exists. It is then
                ' passed as a Base64 JPEG string because a report parameter carries text. In the
                ' other two branches only LOGO_HIDDEN is sent, and VB turns the Boolean into the
                ' string "True" or "False".
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    RepParameter = New ReportParameter("LOGO_HIDDEN", False, True)
                    ReportParameters.Add(RepParameter)
                    RepParameter = New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True)
                    ReportParameters.Add(RepParameter)
                Else
                    RepParameter = New ReportParameter("LOGO_HIDDEN", True, True)
                    ReportParameters.Add(RepParameter)
                End If
            Else
                RepParameter = New ReportParameter("LOGO_HIDDEN", True, True)
                ReportParameters.Add(RepParameter)
            End If

            ' When graphs are enabled, a column chart 800 by 216 is drawn from the result table
            ' and view, passing rz_mjesec, TOTAL and a value label format. The chart is then
            ' embedded like the logo, as Base64 JPEG text.
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                Dim tobj_report_REPORT_CHART_IMAGE As New cls_rest_REPORT_CHART_IMAGE
                Dim img_CHART As Image
                img_CHART = tobj_report_REPORT_CHART_IMAGE.GetReport_COLUMN(800, 216, tobj_Izvj_DnevniPrometPoMjesecima.Result_DTable, tobj_Izvj_DnevniPrometPoMjesecima.Result_DView, "rz_mjesec", "TOTAL", "<DATA_VALUE:###,0.00>")
                RepParameter = New ReportParameter("GRAPH_HIDDEN", False, True)
                ReportParameters.Add(RepParameter)
                RepParameter = New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(img_CHART, System.Drawing.Imaging.ImageFormat.Jpeg)), True)
                ' The bitmap is disposed once its Base64 text exists, since the parameter no
                ' longer refers to the image object.
                img_CHART.Dispose()
                ReportParameters.Add(RepParameter)
            Else
                RepParameter = New ReportParameter("GRAPH_HIDDEN", True, True)
                ReportParameters.Add(RepParameter)
            End If

            'Company Parameters
            RepParameter = New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True)
            ReportParameters.Add(RepParameter)

            'Object Parameters
            RepParameter = New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True)
            ReportParameters.Add(RepParameter)

            'print time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' PRINT_TIME is sent in both branches, empty when the option is off, so the
                ' template always gets a value for it.
                RepParameter = New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True)
                ReportParameters.Add(RepParameter)
            Else
                RepParameter = New ReportParameter("PRINT_TIME", "", True)
                ReportParameters.Add(RepParameter)
            End If

            'Main LABEL IZVJEŠTAJA
            RepParameter = New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_PROMET_PO_MJESECIMA, True)
            ReportParameters.Add(RepParameter)


            'Sustav
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME and KASA_NAME are left out entirely when empty, so the template
                ' falls back on whatever it defines for an unset parameter.
                RepParameter = New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True)
                ReportParameters.Add(RepParameter)
            End If


            'Kasa

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                RepParameter = New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True)
                ReportParameters.Add(RepParameter)
            End If


            'time Interval
            RepParameter = New ReportParameter("YEAR", str_frmPrintA4_lbl_POSLOVNA_GODINA & " " & tobj_Izvj_DnevniPrometPoMjesecima.SelYear, True)
            ' VB's & converts SelYear to text after the localized label and a space.
            ReportParameters.Add(RepParameter)

            ' DataView.Count gives the rows visible through the view after any filter, which can
            ' be fewer than the rows in Result_DTable.
            RepParameter = New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Izvj_DnevniPrometPoMjesecima.Result_DView.Count, True)
            ReportParameters.Add(RepParameter)

            'Popunjavanje ZAGLAVLJA
            RepParameter = New ReportParameter("GRID_HEADER_MJESEC", str_frmPrintA4_GRID_HEADER_MJESEC, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("GRID_HEADER_BR_RACUNA", str_frmPrintA4_GRID_HEADER_BR_RACUNA, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True)
            ReportParameters.Add(RepParameter)



            'TOTAL
            RepParameter = New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True)
            ReportParameters.Add(RepParameter)

            ' The "####,##0.00" pattern groups thousands and keeps two decimals, so 1234567.5
            ' prints as 1,234,567.50 under a culture using comma and period. The current culture
            ' chooses the separators.
            RepParameter = New ReportParameter("TOTAL", tobj_Izvj_DnevniPrometPoMjesecima.TOTAL.ToString("####,##0.00"), True)
            ReportParameters.Add(RepParameter)

            'Izgled za grid pd
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' PDV_HIDDEN is simply the inverse of Config_SHOW_POREZI.
                RepParameter = New ReportParameter("PDV_HIDDEN", False, True)
                ReportParameters.Add(RepParameter)
            Else
                RepParameter = New ReportParameter("PDV_HIDDEN", True, True)
                ReportParameters.Add(RepParameter)
            End If

            'FOOTER
            RepParameter = New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True)
            ReportParameters.Add(RepParameter)


            ' All collected parameters are applied in one call. If the list names a parameter the
            ' template does not define, the exception lands in the catch below.
            myReport.SetParameters(ReportParameters)

        Catch ex As Exception
            ' The code 744625 marks this method in the error log, and the profit report uses
            ' 744525. Nothing is rethrown.
            mod_log_ErrorFileWrite("744625" & ControlChars.NewLine & ex.ToString)
        End Try

    End Sub

    'IZVJ_PROFIT
    Public Sub CreateListReport_IZVJ_PROFIT_OSNOVNO(ByRef myReport As LocalReport, ByVal tobj_Izvj_Profit As cls_izvj_Rest_PROFIT)
        ' The display name joins the start and end days as yyyyMMdd. Unlike the turnover report,
        ' no data source is bound or cleared, and every figure goes in as a parameter.
        Try
            'NAZIV RAČUNA ZA POHRANU na DISKU
            myReport.DisplayName = "Profit_" & tobj_Izvj_Profit.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Izvj_Profit.Selected_Day_End.ToString("yyyyMMdd")

            ' The same project prefix is used as for the turnover template, and here it selects
            ' the profit layout.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_Profit.rdlc"

            Dim ReportParameters As New List(Of ReportParameter)
            Dim RepParameter As ReportParameter

            'Options Parameters
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo logic is the same as in the turnover report. Hiding is chosen unless
                ' both the option is on and a bitmap exists.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    RepParameter = New ReportParameter("LOGO_HIDDEN", False, True)
                    ReportParameters.Add(RepParameter)
                    RepParameter = New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True)
                    ReportParameters.Add(RepParameter)
                Else
                    RepParameter = New ReportParameter("LOGO_HIDDEN", True, True)
                    ReportParameters.Add(RepParameter)
                End If
            Else
                RepParameter = New ReportParameter("LOGO_HIDDEN", True, True)
                ReportParameters.Add(RepParameter)
            End If

            'Company Parameters
            RepParameter = New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True)
            ReportParameters.Add(RepParameter)

            'Object Parameters
            RepParameter = New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True)
            ReportParameters.Add(RepParameter)

            'print time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The print time uses a day.month.year pattern with a 24-hour clock. It is empty
                ' rather than omitted when switched off.
                RepParameter = New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True)
                ReportParameters.Add(RepParameter)
            Else
                RepParameter = New ReportParameter("PRINT_TIME", "", True)
                ReportParameters.Add(RepParameter)
            End If

            'Main LABEL IZVJEŠTAJA
            RepParameter = New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_PROFIT, True)
            ReportParameters.Add(RepParameter)


            'Sustav
            If var_Print_SYSTEM_NAME <> "" Then
                ' As in the turnover report, SYSTEM_NAME and KASA_NAME are added only when their
                ' text is non-empty.
                RepParameter = New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True)
                ReportParameters.Add(RepParameter)
            End If


            'Kasa

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                RepParameter = New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True)
                ReportParameters.Add(RepParameter)
            End If


            'time Interval
            RepParameter = New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_Profit.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_Profit.Selected_Day_End.ToString("dd.MM.yyyy"), True)
            ' The period shows both selected days as dd.MM.yyyy, joined by " - ", after the
            ' localized period label.
            ReportParameters.Add(RepParameter)

            ' These three parameters carry only the localized captions. The matching amounts
            ' follow as separate parameters.
            RepParameter = New ReportParameter("STAT_PROMET_PO_PRODAJNIM_CIJENAMA", str_frmPrintA4_lbl_PROMET_PO_PRODAJNIM_CIJENAMA, True)
            ReportParameters.Add(RepParameter)

            RepParameter = New ReportParameter("STAT_UTROSAK_PO_NABAVNIM_CIJENAMA", str_frmPrintA4_lbl_UTROSAK_PO_NABAVNIM_CIJENAMA, True)
            ReportParameters.Add(RepParameter)
            RepParameter = New ReportParameter("STAT_PROFIT", str_frmPrintA4_lbl_PROFIT, True)
            ReportParameters.Add(RepParameter)

            'IZNOS
            RepParameter = New ReportParameter("PROMET_PO_PRODAJNIM_CIJENAMA", tobj_Izvj_Profit.Osnovica_PROMET_BEZ_REPREZENTACIJA.ToString("####,##0.00"), True)
            ' All three amounts are read as already computed by tobj_Izvj_Profit, so this method
            ' does no arithmetic on them. Turnover comes from the base amount that excludes
            ' representation.
            ReportParameters.Add(RepParameter)

            ' Consumption at purchase prices is taken from the Total of the nested
            ' Res_UTROSAK_SIROVINE_Obj. That object must exist, otherwise the access throws and
            ' the catch logs it.
            RepParameter = New ReportParameter("UTROSAK_PO_NABAVNIM_CIJENAMA", tobj_Izvj_Profit.Res_UTROSAK_SIROVINE_Obj.Total.ToString("####,##0.00"), True)
            ReportParameters.Add(RepParameter)

            ' Total_PROFIT is formatted with the same grouping and two decimals as the other
            ' amounts.
            RepParameter = New ReportParameter("PROFIT", tobj_Izvj_Profit.Total_PROFIT.ToString("####,##0.00"), True)
            ReportParameters.Add(RepParameter)


            'FOOTER
            RepParameter = New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True)
            ReportParameters.Add(RepParameter)


            ' The profit parameters are applied in one call, so a failure anywhere above leaves
            ' none of them set.
            myReport.SetParameters(ReportParameters)

        Catch ex As Exception
            ' The code 744525 marks a failure in the profit report in the error log, and the
            ' caller is not told.
            mod_log_ErrorFileWrite("744525" & ControlChars.NewLine & ex.ToString)
        End Try

    End Sub



End Module
