' Fills a Reporting Services LocalReport for two A4 management reports on raw material used by
' orders: a plain consumption list, and a comparison of order quantities with quantities on issued
' bills. Each Sub takes a result object already filled by its query class. It binds one of that
' object's DataViews as the only data source of a named embedded RDLC, then builds string
' parameters from global configuration, localized label strings and the object's filter values,
' and passes them all to SetParameters in one call. Both read shared module-level configuration
' and language variables, so those must be loaded before either is called. Any exception is
' written to the error log instead of reaching the caller.
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_LANGUAGE_NEW
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_PUBLIC_FUNCTIONS
Imports BluePOS.mod_PUBLIC_VARIABLES
Imports BluePOS.mod_INVENTORY
Imports BluePOS.mod_IZUZECA
Imports BluePOS.mod_SINCRONIZACIJA
Imports BluePOS.mod_CUSTOMERS
Imports BluePOS.PrinterModule
Imports BluePOS.PrinterModulePayment
Imports Microsoft.Reporting.WinForms
Imports System.IO.Path
Imports Ionic.Zip
Imports BluePOS.mod_LANGUAGE_TRANSLATE

Partial Public Module mod_REPORT_A4


    'Public Variable for print

    ''' <summary>
    ''' Report of raw material consumption by orders
    ''' </summary>
    Public Sub CreateListReport_MANAG_NARUDZBE_UTROSAK_SIROVINA(ByRef myReport As LocalReport, ByVal tobj_Narudzbe_UtrosakSirovine As cls_man_NARUDZBA_Utrosak_Sirovina)

        ' Everything runs in one Try, so a failure partway leaves myReport partly set up, for
        ' example with the data source bound but no parameters applied, and the caller gets no
        ' exception.
        Try

            ' The period is formatted as yyyyMMdd so the display name has no separators that could
            ' upset a file name. LocalReport uses DisplayName as the default name when the report
            ' is exported.
            myReport.DisplayName = "Narudzbe_UtrosakSirovina_" & tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseTime_Start.ToString("yyyyMMdd") & " - " & tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseTime_end.ToString("yyyyMMdd")

            ' The RDLC is read from the assembly's embedded resources, so ReportPath_ProjectName
            ' must hold the resource namespace prefix for the resulting name to resolve.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Naruzbe_UtrosakSirovine.rdlc"

            Dim rds_1 As New ReportDataSource()

            ' This name must match the dataset name declared inside the RDLC, or the report's
            ' tables find no data.
            rds_1.Name = "ds_manag_Narudzbe_UtrosakSirovine_dt_manag_Narudzbe_UtrosakSirovine"

            ' The DataView is bound as it stands, so any sort or row filter already applied to it
            ' decides the row order and content in the printout.
            rds_1.Value = tobj_Narudzbe_UtrosakSirovine.Result_DView

            ' Clearing first means only this dataset is bound, even when the caller reuses a
            ' LocalReport that earlier held another report.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_1)

            'Set parametars
            Dim reportParameters As New List(Of ReportParameter)()

            'LOGO IMAGE
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then

                ' A logo is shown only if the print layout option is on and a bitmap is actually
                ' loaded. Every other case sets LOGO_HIDDEN to True.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    ' The Boolean is converted to its string form, "False", because report
                    ' parameter values are strings.
                    reportParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is re-encoded as JPEG and sent as Base64 text, since a parameter
                    ' can only carry a string and not binary image data.
                    reportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_PUBLIC_FUNCTIONS.mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))

                Else

                    reportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))

                End If
            Else

                reportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))

            End If

            'Company info top
            reportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' The company and object address blocks come from shared helpers that build multi-line
            ' strings, so every A4 report shows the same header.
            reportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            reportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            reportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            reportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            'If options print time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time is formatted with the current local clock at the moment the
                ' report is built, not when it is later printed or exported.
                reportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' An empty string is still passed when the option is off, so the parameter always
                ' has a value.
                reportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            'Label
            reportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_NARUDZBE_UTROSAK_SIROVINA, True))

            'SYSTEM NAME
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME is added only when a name is set. Otherwise it is left out, and the
                ' RDLC's own default for it applies.
                reportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            ' KASA_NAME follows the same rule: it is left out entirely when no register name is
            ' configured.
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                reportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' The period is shown as dd.MM.yyyy here, unlike the compact form used in the display
            ' name.
            reportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseTime_end.ToString("dd.MM.yyyy"), True))

            'Search titles
            reportParameters.Add(New ReportParameter("STAT_SEARCH_SIROVINA_KATEGORIJA", str_frmPrintA4_lbl_SIR_KAT, True))
            ' These are only the localized captions for the filter rows. The values they label are
            ' added below.
            reportParameters.Add(New ReportParameter("STAT_SEARCH_SIROVINA_GRUPA", str_frmPrintA4_lbl_SIR_GRUPA, True))
            reportParameters.Add(New ReportParameter("STAT_SEARCH_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            reportParameters.Add(New ReportParameter("STAT_SEARCH_STOL", str_frmPrintA4_lbl_STOL, True))
            reportParameters.Add(New ReportParameter("STAT_SEARCH_KASA", str_frmPrintA4_lbl_KASA, True))
            reportParameters.Add(New ReportParameter("STAT_SEARCH_AKCIJA", str_frmPrintA4_lbl_AKCIJA, True))

            'Search info AKCIJE
            If tobj_Narudzbe_UtrosakSirovine.QueryObj.var_Akcija_Name = "" Then
                ' An empty action name means no action filter was chosen, and "-" is printed in
                ' its place.
                reportParameters.Add(New ReportParameter("SEARCH_AKCIJA", "-", True))
            Else
                reportParameters.Add(New ReportParameter("SEARCH_AKCIJA", tobj_Narudzbe_UtrosakSirovine.QueryObj.var_Akcija_Name, True))
            End If

            ' An ID of -1 marks a filter that is not set. In that case "-" is printed and the
            ' matching name is ignored, so an unset category never shows a stale name.
            If tobj_Narudzbe_UtrosakSirovine.QueryObj.var_Sirovina_Kategorija_ID = -1 Then
                reportParameters.Add(New ReportParameter("SEARCH_SIROVINA_KATEGORIJA", "-", True))
            Else
                ' When the ID is set, the printed value is the stored name and not the ID.
                reportParameters.Add(New ReportParameter("SEARCH_SIROVINA_KATEGORIJA", tobj_Narudzbe_UtrosakSirovine.QueryObj.var_Sirovina_Kategorija_Name, True))
            End If

            ' Same -1 rule for the raw material group filter.
            If tobj_Narudzbe_UtrosakSirovine.QueryObj.var_Sirovina_Grupa_ID = -1 Then
                reportParameters.Add(New ReportParameter("SEARCH_SIROVINA_GRUPA", "-", True))
            Else
                reportParameters.Add(New ReportParameter("SEARCH_SIROVINA_GRUPA", tobj_Narudzbe_UtrosakSirovine.QueryObj.var_Sirovina_Grupa_Name, True))
            End If

            ' Same -1 rule for the waiter filter.
            If tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseKonobar_ID = -1 Then
                reportParameters.Add(New ReportParameter("SEARCH_KONOBAR", "-", True))
            Else
                reportParameters.Add(New ReportParameter("SEARCH_KONOBAR", tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseKonobar_Name, True))
            End If

            ' Same -1 rule for the table filter.
            If tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseStol_ID = -1 Then
                reportParameters.Add(New ReportParameter("SEARCH_STOL", "-", True))
            Else
                reportParameters.Add(New ReportParameter("SEARCH_STOL", tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseStol_Name, True))
            End If

            ' Same -1 rule for the register filter. This is the query filter and is separate from
            ' the KASA_NAME of the current register above.
            If tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseKasa_ID = -1 Then
                reportParameters.Add(New ReportParameter("SEARCH_KASA", "-", True))
            Else
                reportParameters.Add(New ReportParameter("SEARCH_KASA", tobj_Narudzbe_UtrosakSirovine.QueryObj.var_UseKasa_Name, True))
            End If

            'Grid options
            'SortBy
            reportParameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Narudzbe_UtrosakSirovine.SortBy_Description, True))

            'Count
            reportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Narudzbe_UtrosakSirovine.Result_DView.Count, True))

            'Grid header
            reportParameters.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            ' Column captions are passed as parameters so the RDLC text follows the active
            ' language strings.
            reportParameters.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            reportParameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            reportParameters.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            reportParameters.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA, True))

            'Footer
            reportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters are applied in a single call after the list is complete, so none
            ' reaches the report before the rest are built.
            myReport.SetParameters(reportParameters)

            ' Leaves right after a successful setup. The Catch below runs only on failure.
            Exit Sub

        Catch ex As Exception
            ' The exception text is prefixed with a fixed numeric tag so its source can be found
            ' in the error log file.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("74410912" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Report of the difference between raw material used by orders and by issued bills
    ''' </summary>
    Public Sub CreateListReport_MANAG_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA(ByRef myReport As LocalReport, ByVal tobj_Narudzbe_UtrosakSirovine As cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika)

        ' Same single Try as the first report: a failure is logged, and myReport may be left
        ' partly configured.
        Try

            ' The period is read from the result object itself rather than from a separate query
            ' object. The name prefix matches the consumption report, so both exports get the same
            ' default file name pattern.
            myReport.DisplayName = "Narudzbe_UtrosakSirovina_" & tobj_Narudzbe_UtrosakSirovine.var_UseTime_Start.ToString("yyyyMMdd") & " - " & tobj_Narudzbe_UtrosakSirovine.var_UseTime_end.ToString("yyyyMMdd")

            ' A separate RDLC lays out the three-quantity comparison.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Naruzbe_UtrosakSirovine_Razlika.rdlc"

            Dim rds_1 As New ReportDataSource()

            ' Must match the dataset name declared in the Razlika RDLC.
            rds_1.Name = "ds_manag_Narudzbe_UtrosakSirovine_Razlika_dt_manag_Narudzbe_UtrosakSirovine_Razlika"

            ' The FULL view is bound, and the row count below uses the same view, so the count
            ' printed always matches the rows shown.
            rds_1.Value = tobj_Narudzbe_UtrosakSirovine.Result_DView_FULL

            ' Clears any previously bound dataset before binding this one, as in the first report.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_1)

            'Set parametars
            Dim reportParameters As New List(Of ReportParameter)()

            'LOGO IMAGE
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then

                ' Same logo rule: shown only when the option is on and a bitmap exists.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    ' The Boolean is sent as its string form, as above.
                    reportParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' JPEG bytes are Base64 encoded so the image can travel in a string parameter.
                    reportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_PUBLIC_FUNCTIONS.mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))

                Else

                    ' Hidden because no logo bitmap is loaded.
                    reportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))

                End If
            Else

                ' Hidden because the logo option is switched off.
                reportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))

            End If

            'Company info top
            reportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Same shared header helpers as the consumption report.
            reportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            reportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            reportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            reportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            'If options print time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' Uses the current local time when the report is built.
                reportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' An empty value keeps the parameter defined when the print time is not shown.
                reportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            'Label
            reportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_NARUDZBE_UTROSAK_SIROVINA, True))
            ' A second title line describes the comparison. The first title is the same one the
            ' consumption report uses.
            reportParameters.Add(New ReportParameter("MAIN_LABEL_2", str_frmPrintA4_MAIN_STRING_MANAG_RAZLIKA_NARUDZBI_I_IZDANIH_RACUNA, True))

            'SYSTEM NAME
            If var_Print_SYSTEM_NAME <> "" Then
                ' Left out when no system name is set.
                reportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            ' Left out when no register name is configured.
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                reportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' This report sends no filter parameters; only the period describes how its data was
            ' selected.
            reportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Narudzbe_UtrosakSirovine.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_Narudzbe_UtrosakSirovine.var_UseTime_end.ToString("dd.MM.yyyy"), True))

            'Grid options
            'SortBy
            reportParameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Narudzbe_UtrosakSirovine.SortBy_Description, True))

            'Count
            reportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Narudzbe_UtrosakSirovine.Result_DView_FULL.Count, True))

            'Grid header
            reportParameters.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            ' The header set differs from the consumption report: there is no group column, and
            ' three quantity columns replace the single quantity.
            reportParameters.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            reportParameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            ' Column captions for the order quantity, the bill quantity and their difference.
            reportParameters.Add(New ReportParameter("GRID_HEADER_KOLICINA_NARUDZBE", str_frmPrintA4_GRID_HEADER_KOLICINA_NARUDZBE, True))
            reportParameters.Add(New ReportParameter("GRID_HEADER_KOLICINA_RACUNI", str_frmPrintA4_GRID_HEADER_KOLICINA_RACUNI, True))
            reportParameters.Add(New ReportParameter("GRID_HEADER_KOLICINA_RAZLIKA", str_frmPrintA4_GRID_HEADER_KOLICINA_RAZLIKA, True))

            'Footer
            reportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' Applies every parameter at once after the list is complete.
            myReport.SetParameters(reportParameters)

            ' Leaves right after a successful setup.
            Exit Sub

        Catch ex As Exception
            ' Logged with the same numeric tag as the consumption report, so the log text alone
            ' does not show which of the two reports failed.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("74410912" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Module
