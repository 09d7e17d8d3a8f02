' Sets up a Reporting Services LocalReport for the tips-per-waiter financial report from a
' prepared report object. It names the output after the selected day or period and points the
' report at its embedded RDLC definition. It then binds two tip tables: one by basic payment types
' and one by system payment types. A parameter list is built next: logo, optional pie or bar chart
' images drawn from those same tables, company and object details, print time, headings, grid
' labels and footer. All of these are applied in one SetParameters call, and any exception is
' caught and written to the error log.
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

#Region "CREATE_LIST_REPORT"

#Region "CREATE_LIST_REPORT_IZVJ_FIN"

    ''' <summary>
    ''' Changes myReport in place and only reads the tips object, so the caller must fill its
    ''' tables, period type, dates, waiter name and total before calling.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_NAPOJNICE_KONOBAR(ByRef myReport As LocalReport, tobj_Izvj_Fin_Napojnice_Konobar As cls_izvj_Fin_KONOBAR_NAPOJNICE)
        Try
            ' Only DNEVNO and PERIOD set a name, so for VRIJEME the report keeps whatever
            ' DisplayName it already had; yyyyMMdd gives eight digits per date, and a period joins
            ' two of them with a hyphen.
            If tobj_Izvj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinancijskoIzvjesce_Napojnice_Konobar_" & tobj_Izvj_Fin_Napojnice_Konobar.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinancijskoIzvjesce_Napojnice_Konobar_" & tobj_Izvj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("yyyyMMdd")
            End If

            ' The resource name is the project prefix plus the RDLC file name, and it must match
            ' the embedded resource exactly or the report has no definition to render.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_NapojniceKonobar.rdlc"

            Dim ds_Report_POS_FIN_NAPOJNICE_KONOBAR As New ReportDataSource
            Dim ds_Report_POS_FIN_NAPOJNICE_KONOBAR_PLACANJA_SYS As New ReportDataSource

            ' These names must match the dataset names declared inside the RDLC, because the
            ' report binds its tables by name and an unmatched name leaves that table without
            ' data.
            ds_Report_POS_FIN_NAPOJNICE_KONOBAR.Name = "ds_izvj_fin_NapojniceKonobar_dt_NaciniPlacanja_Osnovno"
            ds_Report_POS_FIN_NAPOJNICE_KONOBAR_PLACANJA_SYS.Name = "ds_izvj_fin_NapojniceKonobar_dt_NaciniPlacanja_Sys"

            ds_Report_POS_FIN_NAPOJNICE_KONOBAR.Value = tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable
            ds_Report_POS_FIN_NAPOJNICE_KONOBAR_PLACANJA_SYS.Value = tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable


            ' Clearing first matters when the same LocalReport is reused, otherwise sources from
            ' an earlier run would stay alongside the two added here.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ds_Report_POS_FIN_NAPOJNICE_KONOBAR)
            myReport.DataSources.Add(ds_Report_POS_FIN_NAPOJNICE_KONOBAR_PLACANJA_SYS)

            Dim reportParameters As New List(Of ReportParameter)

            #Region "LOGO, FIRMA I STAMPA"
            'LOGO SWITCH
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                'PRIKAZUJEM SLIKU ČISTO POLJE
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' The third argument is the visible flag; the Boolean hidden value is passed
                    ' where the constructor takes a string, so the RDLC receives the text True or
                    ' False.
                    reportParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The logo is encoded as JPEG bytes and then as Base64 text, because a report
                    ' parameter can only carry a string for the RDLC image to decode.
                    reportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    ' A configured but missing logo image is treated the same as the logo switch
                    ' being off.
                    reportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                reportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            #End Region

            #Region "GRAFOVI"
            'GRAFIKON PO NACINIMA PLAĆANJA  OSNOVNO
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then
                ' Both charts are 950 by 700 pixels; the chart type is pie only for PIE, and any
                ' other value draws a bar chart, with value labels in the pattern ###,0.00.
                Dim RestReport_Chart_Image = New cls_rest_REPORT_CHART_IMAGE()
                Dim myImageResult As System.Drawing.Image
                myImageResult = Nothing

                If tobj_Izvj_Fin_Napojnice_Konobar.CurGrafDisplayType = Enum_ChartType.PIE Then
                    myImageResult = RestReport_Chart_Image.GetReport_PIE(950, 700, _
                                                                         tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable, _
                                                                         tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.DefaultView, _
                                                                         "np_name", "TOTAL", _
                                                                         "<DATA_VALUE:###,0.00>")
                Else
                    myImageResult = RestReport_Chart_Image.GetReport_BAR(950, 700, _
                                                                         tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable, _
                                                                         tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.DefaultView, _
                                                                         "np_name", "TOTAL", _
                                                                         "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If

                ' If converting the image throws here, control jumps to the Catch block and
                ' SetParameters is never reached, so the report keeps no parameters from this run.
                reportParameters.Add(New ReportParameter("GRAPH_KONOBARI_HIDDEN", False, True))
                reportParameters.Add(New ReportParameter("GRAPH_KONOBARI_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(myImageResult, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                ' The Base64 string has already been built from the image bytes, so the image can
                ' be released at this point without affecting the parameter.
                If myImageResult IsNot Nothing Then myImageResult.Dispose()
            Else
                reportParameters.Add(New ReportParameter("GRAPH_KONOBARI_HIDDEN", True, True))
            End If


            'GRAFIKON PO NACINIMA PLAĆANJA FISKALNIH REGISTARA
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then
                ' The second chart uses the same switch, size and label formats as the first but
                ' takes its data from the system payment table and labels slices by
                ' sypl_name_long.
                Dim RestReport_Chart_Image = New cls_rest_REPORT_CHART_IMAGE()
                Dim myImageResult As System.Drawing.Image
                myImageResult = Nothing

                If tobj_Izvj_Fin_Napojnice_Konobar.CurGrafDisplayType = Enum_ChartType.PIE Then
                    myImageResult = RestReport_Chart_Image.GetReport_PIE(950, 700, _
                                                                         tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable, _
                                                                         tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.DefaultView, _
                                                                         "sypl_name_long", "TOTAL", _
                                                                         "<DATA_VALUE:###,0.00>")
                Else
                    myImageResult = RestReport_Chart_Image.GetReport_BAR(950, 700, _
                                                                         tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable, _
                                                                         tobj_Izvj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.DefaultView, _
                                                                         "sypl_name_long", "TOTAL", _
                                                                         "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If

                reportParameters.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", False, True))
                ' As with the first chart, this parameter is sent only when the chart switch is
                ' on; when it is off only the hidden flag is sent.
                reportParameters.Add(New ReportParameter("GRAPH_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(myImageResult, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                If myImageResult IsNot Nothing Then myImageResult.Dispose()
            Else
                reportParameters.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", True, True))
            End If


            #End Region

            #Region "WORKING OBJECT INFO"
            'DRUSTVO INFO
            reportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company and object details come from the licence configuration, and the address
            ' helpers build the multi-line texts shown in the header.
            reportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            reportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            reportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            reportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))
            #End Region

            #Region "GENERAL PRINT INFO"
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The label is followed by the current local time in dd.MM.yyyy HH:mm, taken when
                ' the report is built rather than when it is printed.
                reportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' An empty string is still passed when the time is switched off, so PRINT_TIME
                ' always gets a value.
                reportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' SYSTEM_NAME and KASA_NAME are added only when their source text is non-empty;
            ' otherwise no value for them is passed from here.
            If var_Print_SYSTEM_NAME <> "" Then
                reportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                reportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            'IZVJETAJ_NAZIV
            If tobj_Izvj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' Only the daily and period types choose a main heading, so a VRIJEME report
                ' passes no MAIN_LABEL from this method.
                reportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.PERIOD Then
                reportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If

            reportParameters.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_NAPOJNICE_ZA_KONOBARA, True))

            ' Unlike the display name and main heading, this Select also handles VRIJEME, showing
            ' hours and minutes on both ends of the interval.
            Select Case tobj_Izvj_Fin_Napojnice_Konobar.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    reportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Napojnice_Konobar.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    reportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & _
                                                                                                                tobj_Izvj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    reportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & _
                                                                                                                tobj_Izvj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select

            #End Region

            #Region "GRID RELATED"
            ' These label parameters pass translated texts into the RDLC, so the report definition
            ' itself holds no fixed language strings.
            reportParameters.Add(New ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_PLACANJIMA_OSNOVNO", str_PRINT_NAPOJNICE_PO_PLACANJIMA_OSNOVNO, True))
            reportParameters.Add(New ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_PLACANJIMA_SYS", str_PRINT_NAPOJNICE_PO_PLACANJIMA_SYS, True))
            reportParameters.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            reportParameters.Add(New ReportParameter("LBL_STAT_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))

            reportParameters.Add(New ReportParameter("LBL_KONOBAR", tobj_Izvj_Fin_Napojnice_Konobar.KONOBAR_NAME, True))
            ' The total is formatted under the current culture, so 1234.5 shows as 1,234.50 with
            ' an English culture, while other cultures swap the separators.
            reportParameters.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Napojnice_Konobar.tot_TOTAL.ToString("####,##0.00"), True))

            reportParameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            reportParameters.Add(New ReportParameter("GRID_HEADER_VRSTA_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))
            'PDV SWITCH
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The hidden flag is the opposite of the tax display switch, and a column or block
                ' in the RDLC can use it to show or hide tax data.
                reportParameters.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                reportParameters.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If
            #End Region

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer text is sent only when its switch is on, so with the switch off
                ' FOOTER_TEXT gets no value from here.
                reportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            ' Every parameter is applied in a single call, so each name added above must be
            ' declared in the RDLC or the call fails and drops into the Catch block.
            myReport.SetParameters(reportParameters)

        Catch ex As Exception
            ' The fixed numeric prefix marks this method's entries in the error log; the exception
            ' is not rethrown, so the caller gets no sign that the setup failed.
            mod_log_ErrorFileWrite("10348235" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

End Module
