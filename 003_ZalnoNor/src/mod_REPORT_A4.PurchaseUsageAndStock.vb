' Two routines fill a Microsoft ReportViewer LocalReport for A4 warehouse printouts: one covers
' raw-material purchase and usage over a date range, the other covers stock levels on a given
' date. Each sets the report's display name and embedded RDLC. Each then replaces the report's
' data sources with the one DataView held by the passed result object. It builds a parameter list
' from global configuration, label strings and the result object's filters, sort text and totals,
' and applies the list with a single SetParameters call. Any exception is logged with a fixed
' numeric code and not rethrown, so a failure leaves the caller's report only partly configured.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging

Partial Module mod_REPORT_A4

#Region " SKLADISTE REPORT_IZVJESTAJI"

#Region " SKLADISTE REPORT_IZVJESTAJI - STANJE NA DAN OSNOVNO "


    ''' <summary>
    ''' Reads the DataView, the dates, the filters, the sort description and the two totals from the
    ''' passed object, so they must be filled before the call. If ResultDataView is Nothing, the
    ''' Count read further down throws, the exception is logged, and SetParameters is never reached.
    ''' </summary>
    Public Sub CreateListReport_SKLADISTE_NABAVA_UTROSAK(ByRef myReport As LocalReport, ByVal tobj_Sklad_nabava_utrosak As cls_sklad_REPORT_Nabava_Utrosak_Sirovine)

        Try
            ' The yyyyMMdd form keeps export file names free of separators, and it makes them sort
            ' by date, with the start date before the end date.
            myReport.DisplayName = "NabavaUtrosak_" & tobj_Sklad_nabava_utrosak.DateStart.ToString("yyyyMMdd") & "-" & tobj_Sklad_nabava_utrosak.DateEnd.ToString("yyyyMMdd")
            ' The resource name is the project prefix plus the file name. It must match an RDLC
            ' embedded in the assembly, or the report fails to load when it is rendered.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_NabavaUtrosak.rdlc"



            'SET data source

            Dim rds_datasource_LIST As New ReportDataSource

            ' This name has to match the dataset name declared inside the RDLC, or ReportViewer
            ' reports that no data source instance was supplied.
            rds_datasource_LIST.Name = "ds_sklad_nab_utr_Sirovine_dt_sklad_nab_utr_Sirovine"
            rds_datasource_LIST.Value = tobj_Sklad_nabava_utrosak.ResultDataView

            ' The report is passed ByRef and may be reused. Clearing first stops a data source
            ' left over from an earlier report from staying attached next to the new one.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_datasource_LIST)


            ' All parameters are collected first and set in one call. A name here that the RDLC
            ' does not declare makes SetParameters throw, and the exception is caught below.
            Dim aryParam As New List(Of ReportParameter)


            'SET comp logo                  

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' The logo is shown only when the print option is on and a bitmap is loaded.
                ' Report parameters carry only strings, so the image is converted to JPEG bytes
                ' and then to Base64 text.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    aryParam.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    aryParam.Add(New ReportParameter("LOGO_IMAGE", System.Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    ' In both hidden branches LOGO_IMAGE is not supplied, so the RDLC's own
                    ' default is used for it.
                    aryParam.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                aryParam.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            'SET company info
            aryParam.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            aryParam.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            aryParam.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            aryParam.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            aryParam.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            'SET time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' PRINT_TIME is always supplied. It is an empty string when the option is off, so
                ' the report never falls back to a default for it.
                aryParam.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                aryParam.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            'SET MAIN_LABEL
            aryParam.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_NABAVA_UTROSAK, True))

            'SET user system
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME and KASA_NAME are added only when they are non-empty. Otherwise the
                ' RDLC default applies.
                aryParam.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            'SET user kasa name
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                aryParam.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' This period shows dates only, with no time, unlike the stock report, which includes
            ' the hour and minute.
            aryParam.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Sklad_nabava_utrosak.DateStart.ToString("dd.MM.yyyy") & "-" & tobj_Sklad_nabava_utrosak.DateEnd.ToString("dd.MM.yyyy"), True))


            ' The category and group filters are optional parameters here and are left out
            ' entirely when empty. The stock report instead always sends them, as empty strings.
            If tobj_Sklad_nabava_utrosak.Filter_KategorijaSirovina <> "" Then
                aryParam.Add(New ReportParameter("FILTER_KATEGORIJA", str_frmPrintA4_lbl_KATEGORIJA & " " & tobj_Sklad_nabava_utrosak.Filter_KategorijaSirovina, True))
            End If
            If tobj_Sklad_nabava_utrosak.Filter_GrupaSirovina <> "" Then
                aryParam.Add(New ReportParameter("FILTER_GRUPA", str_frmPrintA4_lbl_GRUPA & " " & tobj_Sklad_nabava_utrosak.Filter_GrupaSirovina, True))
            End If

            aryParam.Add(New ReportParameter("GRID_SORT_BY", tobj_Sklad_nabava_utrosak.SortBy_Description, True))
            ' DataView.Count counts only the rows that pass the view's current row filter. A view
            ' showing 42 of 60 rows gives the label followed by " 42".
            aryParam.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_Sklad_nabava_utrosak.ResultDataView.Count, True))

            'SET grid headeri
            aryParam.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))

            aryParam.Add(New ReportParameter("GRID_HEADER_KOL_NABAVLJENO", str_frmPrintA4_GRID_HEADER_KOL_NABAVLJENO, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_VRIJEDNOST_NABAVLJENO", str_frmPrintA4_GRID_HEADER_VRIJ_NABAVLJENO, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_KOL_UTROSENO", str_frmPrintA4_GRID_HEADER_KOL_UTROSENO, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_VRIJEDNOST_UTROSENO", str_frmPrintA4_GRID_HEADER_VRIJ_UTROSENO, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_PROSJECNA_CIJENA", str_frmPrintA4_GRID_HEADER_PROSJECNA_CIJENA, True))
            
            'SET grid footer stuff
            aryParam.Add(New ReportParameter("TOT_STAT_UK_FIN_VRIJ_NABAVE", str_frmPrintA4_lbl_UK_FIN_VRIJ_NABAVE, True))
            aryParam.Add(New ReportParameter("TOT_STAT_UK_UTR_FIN_VRIJ", str_frmPrintA4_lbl_UK_UTR_FIN_VRIJ, True))

            ' The format adds group separators and always two decimals, using the current culture.
            ' With a comma group separator and a dot decimal separator, 1234567.5 becomes
            ' "1,234,567.50".
            aryParam.Add(New ReportParameter("TOT_UK_FIN_VRIJ_NABAVE", tobj_Sklad_nabava_utrosak.Total_FinVrijednostNabave.ToString("####,##0.00"), True))            
            aryParam.Add(New ReportParameter("TOT_UK_UTR_FIN_VRIJ", tobj_Sklad_nabava_utrosak.Total_UtrosenaFinVrijednost.ToString("####,##0.00"), True))


            'SET footer text
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' FOOTER_TEXT is sent only when the option is on. There is no empty-string branch,
                ' so the RDLC default covers the off case.
                aryParam.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            myReport.SetParameters(aryParam)

        Catch ex As Exception

            ' The numeric prefix tells this routine's errors apart from those of the stock routine
            ' in the shared error log.
            mod_log_ErrorFileWrite("744048" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Builds the stock-on-date report with the same steps as the purchase and usage routine. It
    ''' uses only DateEnd, adds a search-text parameter and a group column, and always supplies the
    ''' three filter parameters.
    ''' </summary>
    Public Sub CreateListReport_SKLADISTE_STANJE_NA_DAN_OSNOVNO(ByRef myReport As LocalReport, ByVal tobj_Sklad_StanjeSkladistaNaDanObj As cls_sklad_REPORT_Stanje_Osnovno)

        Try
            ' Only the end date goes into the name, because this report describes a single point
            ' in time.
            myReport.DisplayName = "StanjeSkladista_Osnovno_" & tobj_Sklad_StanjeSkladistaNaDanObj.DateEnd.ToString("yyyyMMdd")
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_StanjeNaDan_Osnovno.rdlc"



            'SET data source

            Dim rds_datasource_LIST As New ReportDataSource

            rds_datasource_LIST.Name = "ds_sklad_StanjeSkladistaNaDan_Osnovno_dt_sklad_StanjeSkladistaNaDan_Osnovno"
            ' The count and the printed rows both come from this same view, so GRID_COUNT always
            ' matches the grid.
            rds_datasource_LIST.Value = tobj_Sklad_StanjeSkladistaNaDanObj.ResultListDView_STANJE_SKLADISTA

            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_datasource_LIST)


            Dim aryParam As New List(Of ReportParameter)


            'SET comp logo                  

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    aryParam.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    aryParam.Add(New ReportParameter("LOGO_IMAGE", System.Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    aryParam.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                aryParam.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            'SET company info
            aryParam.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            aryParam.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            aryParam.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            aryParam.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            aryParam.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            'SET time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                aryParam.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                aryParam.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            'SET MAIN_LABEL
            aryParam.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_STANJE_SKLADISTA, True))

            'SET user system
            If var_Print_SYSTEM_NAME <> "" Then
                aryParam.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            'SET user kasa name
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                aryParam.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' Unlike the purchase period, this includes HH:mm, because the stock is taken as of a
            ' moment on that date.
            aryParam.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NA_DAN & " " & tobj_Sklad_StanjeSkladistaNaDanObj.DateEnd.ToString("dd.MM.yyyy HH:mm"), True))

            'SET search_text
            If tobj_Sklad_StanjeSkladistaNaDanObj.Filter_Search_Text <> "" Then
                ' SEARCH_TEXT is omitted when no search was used, so the RDLC default applies.
                aryParam.Add(New ReportParameter("SEARCH_TEXT", str_frmPrintA4_lbl_SEARCH_TEXT & " " & tobj_Sklad_StanjeSkladistaNaDanObj.Filter_Search_Text, True))
            End If

            'SET grid sort by
            aryParam.Add(New ReportParameter("GRID_SORT_BY", tobj_Sklad_StanjeSkladistaNaDanObj.SortBy_Description, True))

            'SET grid content
            aryParam.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_Sklad_StanjeSkladistaNaDanObj.ResultListDView_STANJE_SKLADISTA.Count, True))

            ' GRID_FILTER, GRID_GRUPA_SIROVINA and GRID_KATEGORIJA_SIROVINA are always supplied.
            ' Each gets an empty string when its filter is empty, so the RDLC defaults never show
            ' for them.
            If tobj_Sklad_StanjeSkladistaNaDanObj.Filter_Main_Description <> "" Then
                aryParam.Add(New ReportParameter("GRID_FILTER", str_frmPrintA4_lbl_FILTER & " " & tobj_Sklad_StanjeSkladistaNaDanObj.Filter_Main_Description, True))
            Else
                aryParam.Add(New ReportParameter("GRID_FILTER", "", True))
            End If

            If tobj_Sklad_StanjeSkladistaNaDanObj.Filter_GrupaSirovina = "" Then
                aryParam.Add(New ReportParameter("GRID_GRUPA_SIROVINA", "", True))
            Else
                aryParam.Add(New ReportParameter("GRID_GRUPA_SIROVINA", str_frmPrintA4_lbl_GRUPA_SIROVINA & " " & tobj_Sklad_StanjeSkladistaNaDanObj.Filter_GrupaSirovina, True))
            End If

            If tobj_Sklad_StanjeSkladistaNaDanObj.Filter_KategorijaSirovina = "" Then
                aryParam.Add(New ReportParameter("GRID_KATEGORIJA_SIROVINA", "", True))
            Else
                aryParam.Add(New ReportParameter("GRID_KATEGORIJA_SIROVINA", str_frmPrintA4_lbl_KATEGORIJA_SIROVINA & " " & tobj_Sklad_StanjeSkladistaNaDanObj.Filter_KategorijaSirovina, True))
            End If


            'SET grid headeri
            aryParam.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            ' This group column header exists only in the stock report. The purchase report's grid
            ' has no group column.
            aryParam.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_SIROVINA, True))
            aryParam.Add(New ReportParameter("GRID_HEADER_KOL_NA_SKLADISTU", str_frmPrintA4_GRID_HEADER_KOLICINA_NA_SKLADISTU, True))
            ' This column shows each material's minimum stock quantity next to the quantity on
            ' hand.
            aryParam.Add(New ReportParameter("GRID_HEADER_MIN_KOLICINA", str_frmPrintA4_GRID_HEADER_MIN_STANJE_NA_SKLAD, True))

            'SET footer text
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                aryParam.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            myReport.SetParameters(aryParam)

        Catch ex As Exception

            ' This code differs from the purchase routine's code, so log entries can be traced
            ' back to this routine.
            mod_log_ErrorFileWrite("744449" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#End Region

End Module
