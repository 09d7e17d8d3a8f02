' Configures a caller-supplied RDLC local report to show tips totals by waiter and by payment type
' for one day, a date range or a time range. The single method binds four data tables from the
' report object to named report datasets, then builds a list of string parameters and applies them
' in one call. The parameters cover the logo, optional charts rendered to JPEG and sent as Base64
' text, company and object header data, localized labels, the period text and the grand total. Any
' exception is written to the error log and not rethrown.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports Infragistics.Win.UltraWinGrid

Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' Works on the report passed in rather than returning a new one, so the caller renders or
    ''' shows the same LocalReport afterwards; if an exception occurs midway, the report may keep
    ''' data sources set but no parameters.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_NAPOJNICE(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, ByVal tobj_Izvj_Fin_Napojnice As cls_izvj_Fin_NAPOJNICE)
        Try
            ' DisplayName becomes the default file name when the report is exported; the date is
            ' formatted as yyyyMMdd, eight digits with no separators, and a range joins two such
            ' stamps with a hyphen.
            If tobj_Izvj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinancijskoIzvjesce_Napojnice_" & tobj_Izvj_Fin_Napojnice.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinancijskoIzvjesce_Napojnice_" & tobj_Izvj_Fin_Napojnice.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Napojnice.SelectedDay_End.ToString("yyyyMMdd")
            End If

            ' The resource name is the project prefix plus the RDLC file name, and it must match
            ' the embedded resource exactly or the report definition cannot be loaded.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_Napojnice.rdlc"

            'Report Data
            Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource()
            Dim ReportDataSource2 As New Microsoft.Reporting.WinForms.ReportDataSource()
            Dim ReportDataSource3 As New Microsoft.Reporting.WinForms.ReportDataSource()
            Dim ReportDataSource4 As New Microsoft.Reporting.WinForms.ReportDataSource()

            ' These names must equal the dataset names declared inside the RDLC; a name the report
            ' expects but does not find stops rendering with a missing data source error.
            ReportDataSource1.Name = "ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari"
            ReportDataSource2.Name = "ds_izvj_fin_Napojnice_dt_Konobari"
            ReportDataSource3.Name = "ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno"
            ReportDataSource4.Name = "ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys"

            ' The first dataset receives the tips-by-waiter-and-system-payment table, the second
            ' the per-waiter totals, the third the basic payment-type totals and the fourth the
            ' system payment-type totals.
            ReportDataSource1.Value = tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable
            ReportDataSource2.Value = tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable
            ReportDataSource3.Value = tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable
            ReportDataSource4.Value = tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable

            ' Clearing first means calling this method again on the same report replaces the
            ' bindings instead of adding a second set under the same names.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource1)
            myReport.DataSources.Add(ReportDataSource2)
            myReport.DataSources.Add(ReportDataSource3)
            myReport.DataSources.Add(ReportDataSource4)

            ' Parameters are collected here and applied together by the SetParameters call at the
            ' end, so each name added must be defined in the RDLC.
            Dim reportparam As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' The third constructor argument marks the parameter visible; the Boolean is
                    ' passed where a string value is expected, so the report receives the text
                    ' form of True or False.
                    reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", False, True))
                    ' Report parameters carry only text, so the logo bitmap is encoded as JPEG
                    ' bytes and then as a Base64 string for the report to turn back into an image.
                    reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
            End If

            'GRAF KONOBARI----------------------------------------------------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                ' A chart is drawn at 950 by 700 pixels from the per-waiter table, using the
                ' kn_name column for labels and TOTAL for values, with values shown in ###,0.00
                ' format.
                Dim tobj As New cls_rest_REPORT_CHART_IMAGE
                Dim rest_img As Image = Nothing
                If tobj_Izvj_Fin_Napojnice.CurGrafDisplayType = mod_CONSTANTS.Enum_ChartType.PIE Then
                    rest_img = tobj.GetReport_PIE(950, 700, tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable, tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<DATA_VALUE:###,0.00>")
                Else
                    rest_img = tobj.GetReport_BAR(950, 700, tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable, tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If
                ' The hidden flag and the image parameter are sent as a pair, so the report can
                ' show the chart area only when an image was produced.
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_KONOBARI_HIDDEN", False, True))
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_KONOBARI_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(rest_img, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                ' The chart bitmap is disposed once its Base64 text exists, so the image parameter
                ' no longer depends on it.
                If rest_img IsNot Nothing Then rest_img.Dispose()
            Else
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_KONOBARI_HIDDEN", True, True))
            End If

            'GRAF NACINI PLACANJA----------------------------------------------------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                ' The payment-type chart repeats the waiter chart steps with the system
                ' payment-type table, labelled by sypl_name_long.
                Dim tobj As New cls_rest_REPORT_CHART_IMAGE
                Dim rest_img As Image = Nothing
                If tobj_Izvj_Fin_Napojnice.CurGrafDisplayType = mod_CONSTANTS.Enum_ChartType.PIE Then
                    rest_img = tobj.GetReport_PIE(950, 700, tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable, tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<DATA_VALUE:###,0.00>")
                Else
                    rest_img = tobj.GetReport_BAR(950, 700, tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable, tobj_Izvj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                End If
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_PLACANJA_HIDDEN", False, True))
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_PLACANJA_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(rest_img, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                If rest_img IsNot Nothing Then rest_img.Dispose()
            Else
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRAPH_PLACANJA_HIDDEN", True, True))
            End If

            'OBJECT INFO
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company data and object address are built as multiline strings by helper methods so
            ' the header can show several lines in a single parameter.
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            'VrijemeIspisa
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The print timestamp uses the moment of report building in dd.MM.yyyy HH:mm form,
                ' prefixed by the localized label; when disabled an empty string is still sent so
                ' the parameter always has a value.
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", mod_LANGUAGE.str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", "", True))
            End If

            'Sustav
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME is added only when a system name is configured, and likewise
                ' KASA_NAME below only when the register has a name.
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("SYSTEM_NAME", mod_LANGUAGE.str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            'KASA
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("KASA_NAME", mod_LANGUAGE.str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            'TITLES
            If tobj_Izvj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                ' The main title depends on the period type; only daily and date-range reports
                ' receive a MAIN_LABEL here.
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", mod_LANGUAGE.str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.PERIOD Then
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", mod_LANGUAGE.str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("SUBMAIN_LABEL", mod_LANGUAGE_NEW.str_frmPrintA4_MAIN_STRING_IZVJ_FIN_NAPOJNICE, True))

            ' Daily shows one date, a date range shows start and end dates, and a time range adds
            ' hours and minutes to both ends, for example 08:00 to 22:30 on the two dates.
            Select Case tobj_Izvj_Fin_Napojnice.enum_PeriodType
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
                    reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", mod_LANGUAGE.str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Napojnice.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case mod_CONSTANTS.Enum_Period_Type.PERIOD
                    reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", mod_LANGUAGE.str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
                    reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", mod_LANGUAGE.str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select

            ' These localized captions head the four tables of the report, one for each bound
            ' dataset.
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_KONOBARIMA", mod_LANGUAGE_NEW.str_PRINT_NAPOJNICE_PO_KONOBARIMA, True))
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_PLACANJIMA_OSNOVNO", mod_LANGUAGE_NEW.str_PRINT_NAPOJNICE_PO_PLACANJIMA_OSNOVNO, True))
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_PLACANJIMA_SYS", mod_LANGUAGE_NEW.str_PRINT_NAPOJNICE_PO_PLACANJIMA_SYS, True))
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_KONOBARIMA_I_PLACANJIMA", mod_LANGUAGE_NEW.str_PRINT_NAPOJNICE_PO_KONOBARIMA_I_PLACANJIMA, True))

            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_STAT_TOTAL", mod_LANGUAGE.str_frmPrintA4_lbl_UKUPNO, True))
            ' The grand total is formatted with the current culture's separators, so 1234.5
            ' becomes 1,234.50 where a comma groups thousands and a point marks decimals.
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Napojnice.tot_TOTAL.ToString("####,##0.00"), True))

            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_KONOBAR", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_KONOBAR, True))
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_UKUPNO", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_VRSTA_PLACANJA", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))


            'POREZI
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' PDV_HIDDEN is the inverse of the tax display option, so the report hides its tax
                ' section when the option is off.
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV_HIDDEN", False, True))
            Else
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV_HIDDEN", True, True))
            End If

            'PLAVO_INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' The footer text is added only when that display option is on.
                reportparam.Add(New Microsoft.Reporting.WinForms.ReportParameter("FOOTER_TEXT", mod_LANGUAGE.str_frmPrintA4_FOOTER_TEXT, True))
            End If

            ' All collected parameters are applied in one call, after the data sources are bound
            ' above.
            myReport.SetParameters(reportparam)

        Catch ex As System.Exception
            ' The numeric prefix marks the origin of the entry in the error log, followed by the
            ' full exception text; the caller is not told the report setup failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10348235" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
