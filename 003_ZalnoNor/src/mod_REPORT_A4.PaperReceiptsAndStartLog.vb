' Configures a ReportViewer LocalReport for three A4 printouts: a list of paragon receipts, a list
' of subsequently signed receipts (both using the same RDLC layout), and a log of program starts.
' Each method points the report at an embedded RDLC file and replaces its data sources with one
' ReportDataSource bound to a view held by the passed query object. It then builds a parameter
' list from global configuration, the loaded logo bitmap and localized label strings, and applies
' the list in a single SetParameters call at the end. Any exception is caught and written to the
' error log under a numeric tag. The caller therefore gets a report that may be only partly
' configured, rather than an exception.
Imports Microsoft.Reporting.WinForms

Partial Module mod_REPORT_A4

#Region "CREATE_REPORTS REPORTS LISTS PREGLEDI"


    ''' <summary>
    ''' Fills the caller's LocalReport for the paragon receipt list, using the rows and totals
    ''' already loaded into the passed list object. The caller must load that object's view, period
    ''' and total before calling, because this method only reads them.
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI(ByRef myReport As LocalReport,
                                                                        ByVal tobj_Preg_ListaRacuna_ParagonRacuni As cls_preg_Racuni_FISK_PARAGON_List)
        Try

            'set report name
            myReport.DisplayName = "ListaRacuna_Paragon"

            'set datasource
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            Dim MReportDataResource As New ReportDataSource
            ' The data source name has to match the dataset name declared in the RDLC. Otherwise
            ' the report finds no data for its table.
            MReportDataResource.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            MReportDataResource.Value = tobj_Preg_ListaRacuna_ParagonRacuni.ListaRacuna_DView
            ' Existing data sources are cleared first, so a LocalReport reused from an earlier
            ' printout does not keep a stale binding.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(MReportDataResource)

            'set header parameters
            Dim MReportParams As New List(Of ReportParameter)

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is shown only when the config flag is on and a bitmap is loaded. In
                ' every other case LOGO_HIDDEN is set to True and LOGO_IMAGE is never added, so
                ' the layout falls back to its own default for that parameter.
                If Not varConfig_COMP_LOGO_BMP Is Nothing Then
                    'set report params
                    MReportParams.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is encoded as JPEG bytes and then as Base64 text, because report
                    ' parameter values travel as strings. The Boolean False in the line above is
                    ' likewise passed on as the text "False".
                    MReportParams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else 'dont show no logo at all atachet to receipt /do not show/
                    MReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                'set report params
                MReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' The company and object header values come from the licence configuration and shared
            ' helper functions. They are identical across all three methods in this module.
            MReportParams.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            MReportParams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            MReportParams.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            MReportParams.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            MReportParams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))


            'print time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' Print time uses the current local clock, as two-digit day and month, four-digit
                ' year, and 24-hour hours and minutes, prefixed by the localized label.
                MReportParams.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' PRINT_TIME is still sent as an empty string when hidden, so the layout always
                ' receives a value for it. SYSTEM_NAME and KASA_NAME below are different: they are
                ' simply not added when empty.
                MReportParams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            MReportParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_PARAGON, True))

            'USTANOVA
            If var_Print_SYSTEM_NAME <> "" Then
                ' The system name is added only when it is non-empty, which keeps a bare label
                ' without a value off the header.
                MReportParams.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            'KASA 
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                MReportParams.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' The period line is built from the object's selected start and end days, formatted as
            ' dates only, for example "label dd.MM.yyyy - dd.MM.yyyy".
            MReportParams.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacuna_ParagonRacuni.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & tobj_Preg_ListaRacuna_ParagonRacuni.Selected_Day_END.ToString("dd.MM.yyyy"), True))

            MReportParams.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacuna_ParagonRacuni.SortBy_Description, True))
            ' The count comes from the same view that is bound as the data source, so the header
            ' count matches the number of rows the table prints.
            MReportParams.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & tobj_Preg_ListaRacuna_ParagonRacuni.ListaRacuna_DView.Count, True))

            'HEADER NAZIVI KOLUMNI
            MReportParams.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            ' Column headers are passed as localized strings rather than fixed in the layout. Each
            ' parameter name must exist in the RDLC, because SetParameters rejects unknown names.
            MReportParams.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))

            MReportParams.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))

            MReportParams.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))


            MReportParams.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))

            'FOOTER labels
            MReportParams.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The custom format groups thousands and keeps two decimals, so 1234567.5 prints as
            ' 1,234,567.50. The actual group and decimal separators follow the current culture.
            MReportParams.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacuna_ParagonRacuni.TOT_Total.ToString("####,##0.00"), True))

            ' PDV_HIDDEN is the inverse of the show-taxes option: showing taxes sends False,
            ' hiding them sends True.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                MReportParams.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                MReportParams.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            ' The footer text is always added here. The start-log method below adds it only under
            ' a separate flag.
            MReportParams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            'NA KRAJU SETTATI SVE REPORT PARAMETARE
            MReportParams.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))
            ' All parameters are applied in one call. If any name is missing from the RDLC, the
            ' call throws, and the report is left with its data source but none of these
            ' parameters.
            myReport.SetParameters(MReportParams)

        Catch ex As Exception
            ' Each method logs a distinct numeric tag ahead of the exception text, so the log
            ' shows which printout failed.
            mod_log_ErrorFileWrite("743727" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the subsequently signed receipt list. It is the same as the paragon method except for
    ''' the display name, the source object, the main label and the log tag, so any change to the
    ''' shared RDLC parameters must be made in both methods.
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI(ByRef myReport As LocalReport,
                                                                        ByVal tobj_Preg_ListaRacuna_NaknadnoPotpisani As cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List)
        Try

            'set report name
            myReport.DisplayName = "ListaRacuna_NaknadnoPotpisani"

            'set datasource
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            Dim MReportDataResource As New ReportDataSource
            MReportDataResource.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            ' This binds to the same dataset name as the paragon list, because both methods use
            ' the same layout file.
            MReportDataResource.Value = tobj_Preg_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(MReportDataResource)

            'set header parameters
            Dim MReportParams As New List(Of ReportParameter)

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If Not varConfig_COMP_LOGO_BMP Is Nothing Then
                    'set report params
                    MReportParams.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Same logo rule as the paragon list: the image is sent only when the flag is
                    ' on and a bitmap is loaded, encoded as JPEG and then Base64.
                    MReportParams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else 'dont show no logo at all atachet to receipt /do not show/
                    MReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                'set report params
                MReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            MReportParams.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            MReportParams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            MReportParams.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            MReportParams.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            MReportParams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))


            'print time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                MReportParams.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                MReportParams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' The main label is the only header text that tells this printout apart from the
            ' paragon list on paper.
            MReportParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_NAKNADNO_POTPISANI, True))

            'USTANOVA
            If var_Print_SYSTEM_NAME <> "" Then
                MReportParams.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            'KASA 
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                MReportParams.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            MReportParams.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacuna_NaknadnoPotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & tobj_Preg_ListaRacuna_NaknadnoPotpisani.Selected_Day_END.ToString("dd.MM.yyyy"), True))

            MReportParams.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacuna_NaknadnoPotpisani.SortBy_Description, True))
            ' The count comes from the bound view, so it equals the number of printed rows.
            MReportParams.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & tobj_Preg_ListaRacuna_NaknadnoPotpisani.ListaRacuna_DView.Count, True))

            'HEADER NAZIVI KOLUMNI
            MReportParams.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))

            MReportParams.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))

            MReportParams.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))


            MReportParams.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            MReportParams.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))

            'FOOTER labels
            MReportParams.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The total uses the same grouped two-decimal format as the paragon list.
            MReportParams.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacuna_NaknadnoPotpisani.TOT_Total.ToString("####,##0.00"), True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                MReportParams.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                MReportParams.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            MReportParams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            'NA KRAJU SETTATI SVE REPORT PARAMETARE
            MReportParams.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))
            ' Parameters are applied once at the end. An unknown name throws, and the failure is
            ' logged below with this method's tag.
            myReport.SetParameters(MReportParams)

        Catch ex As Exception
            ' This tag differs from the paragon list's tag, which keeps the two otherwise
            ' identical methods apart in the error log.
            mod_log_ErrorFileWrite("743427" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the program start log report. Its DisplayName, which ReportViewer uses as the default
    ''' export name, embeds the selected start and end days as compact year-month-day digits.
    ''' </summary>
    Public Sub CreateListReport_MANAG_START_LOG(ByRef myReport As LocalReport,
                                                 ByVal tobj_Man_PokretanjePrograma As cls_ser_POKRETANJE_PROGRAMA)

        Try

            'set report name
            myReport.DisplayName = "PokretanjePrograma_" & tobj_Man_PokretanjePrograma.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Man_PokretanjePrograma.Selected_Day_End.ToString("yyyyMMdd")

            'set datasource
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_PokretanjePrograma.rdlc"

            Dim MReportDataResource As New ReportDataSource
            ' This dataset name must match the one declared in the start-log RDLC, which is a
            ' different layout from the receipt lists.
            MReportDataResource.Name = "ds_manag_PokretanjePrograma_dt_manag_PokretanjePrograma"
            ' The rows come from the object's ResultDView. The count further down reads from the
            ' same view.
            MReportDataResource.Value = tobj_Man_PokretanjePrograma.ResultDView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(MReportDataResource)

            'set header parameters
            Dim MReportParams As New List(Of ReportParameter)

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If Not varConfig_COMP_LOGO_BMP Is Nothing Then
                    'set report params
                    MReportParams.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The logo handling is the same as in the receipt lists: the image is added
                    ' only when the flag is set and a bitmap exists.
                    MReportParams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else 'dont show no logo at all atachet to receipt /do not show/
                    MReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                'set report params
                MReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            MReportParams.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            MReportParams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            MReportParams.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            MReportParams.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            MReportParams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))


            'print time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' Print time follows the same show-or-empty rule as the receipt lists.
                MReportParams.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                MReportParams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' The main label is the localized title for the start log.
            MReportParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_POKRETANJE_PROGRAMA, True))

            'USTANOVA
            If var_Print_SYSTEM_NAME <> "" Then
                MReportParams.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            'KASA 
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ' The register name is added only when configured, as in the other methods.
                MReportParams.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' The period is sent as TIME_INTERVAL, not ADDITIONAL_DESCRIPTION, because this layout
            ' declares a different parameter name, and it uses a different label string.
            MReportParams.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Man_PokretanjePrograma.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Man_PokretanjePrograma.Selected_Day_End.ToString("dd.MM.yyyy"), True))

            MReportParams.Add(New ReportParameter("GRID_SORT_BY", tobj_Man_PokretanjePrograma.SortBy_Description, True))
            ' Rows are counted with the row-count label rather than the receipt-count label used
            ' by the receipt lists.
            MReportParams.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Man_PokretanjePrograma.ResultDView.Count, True))

            ' These three grid headers are the only column labels this layout takes. There are no
            ' tax, total or SHOW_TIME_FORMAT parameters here.
            MReportParams.Add(New ReportParameter("GRID_HEADER_NADNEVAK", str_frmPrintA4_GRID_HEADER_NADNEVAK, True))
            MReportParams.Add(New ReportParameter("GRID_HEADER_START_LOG_DATE", str_frmPrintA4_GRID_HEADER_START_LOG_DATE, True))
            MReportParams.Add(New ReportParameter("GRID_HEADER_START_LOG_TIME", str_frmPrintA4_GRID_HEADER_START_LOG_TIME, True))

            ' FOOTER_TEXT is added only under this appearance flag. When the flag is off, the
            ' layout uses its own default for the footer.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                MReportParams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            ' All parameters are applied in one call, so an unknown name throws here and the
            ' parameters are left unset.
            myReport.SetParameters(MReportParams)

        Catch ex As Exception
            ' This log tag identifies failures in the start-log printout.
            mod_log_ErrorFileWrite("744037" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Module
