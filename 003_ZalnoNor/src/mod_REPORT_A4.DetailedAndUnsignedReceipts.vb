' Fills a caller-supplied ReportViewer LocalReport for two A4 receipt-list printouts. The first is
' a detailed list whose file name, heading and interval line depend on the period type. The second
' lists unsigned receipts over a date range. Each method picks an embedded RDLC template, binds
' data views from the passed list object to the dataset names the template declares, and builds
' one list of text parameters from global configuration, layout flags and the str_frmPrintA4 label
' strings. That list is applied with a single SetParameters call, after the template is assigned,
' so the names are checked against that template. Any exception is written to the error log and
' swallowed, so the caller gets no failure signal.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Data.SqlClient

Imports Microsoft.Reporting.WinForms

Partial Module mod_REPORT_A4

#Region "Pregledi"

#Region "Pregledi - Lista računa"

    'lista računa - Detaljna
    Public Sub CreateListReport_PREGLEDI_LISTA_RACUNA_DETALJNO(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, ByVal tobj_Preg_ListaRacunaDetails As cls_preg_Racuni_DETALJNA_List)
        ' Fills the report for the detailed receipt list. The caller owns the LocalReport and
        ' renders it afterwards; this method only configures it. Steps run in a fixed order:
        ' display name, template, data sources, then parameters. An exception partway leaves the
        ' earlier steps applied, for example the template and data sources set but no parameters.
        Try
            ' DisplayName becomes the suggested file name when the report is exported. Only the
            ' four listed period types are handled; any other value leaves whatever name the
            ' report already had.
            Select Case tobj_Preg_ListaRacunaDetails.enum_PeriodType
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
                    myReport.DisplayName = "ListaRacuna_Detaljna_" & tobj_Preg_ListaRacunaDetails.Selected_Day.ToString("yyyyMMdd")
                Case mod_CONSTANTS.Enum_Period_Type.PERIOD
                    ' PERIOD stamps start and end as eight-digit year-month-day values joined by a
                    ' dash. VRIJEME below uses the same prefix but twelve-digit stamps that add
                    ' hours and minutes, so the two names differ only in stamp length.
                    myReport.DisplayName = "ListaRacuna_Periodicna_" & tobj_Preg_ListaRacunaDetails.Selected_Day_START.ToString("yyyyMMdd") & "-" & tobj_Preg_ListaRacunaDetails.Selected_Day_END.ToString("yyyyMMdd")
                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
                    myReport.DisplayName = "ListaRacuna_Periodicna_" & tobj_Preg_ListaRacunaDetails.Selected_Day_START.ToString("yyyyMMddHHmm") & "-" & tobj_Preg_ListaRacunaDetails.Selected_Day_END.ToString("yyyyMMddHHmm")
                Case mod_CONSTANTS.Enum_Period_Type.BROJEVI
                    ' Receipt-number ranges use the start and end numbers through their default
                    ' ToString instead of dates. For example, start 100 and end 250 give the
                    ' prefix followed by 100-250.
                    myReport.DisplayName = "ListaRacuna_Brojevi_" & tobj_Preg_ListaRacunaDetails.BrRacuna_START.ToString & "-" & tobj_Preg_ListaRacunaDetails.BrRacuna_END.ToString
            End Select

            ' Only PrintOption 1 picks the template without item rows; every other value picks the
            ' template with items. The item-specific parameters further down are added only for
            ' value 2, so a value such as 3 gets the item template without those parameters.
            If tobj_Preg_ListaRacunaDetails.PrintOption = 1 Then
                myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list_Details_BezStavki.rdlc"
            Else
                myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list_Details_SaStavkama.rdlc"
            End If

            ' Both a header source and an item-detail source are created and bound on every call,
            ' even when PrintOption 1 selects the template without items.
            Dim rdatasource_MAIN As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim rdatasource_DETAILS As New Microsoft.Reporting.WinForms.ReportDataSource
            ' These Name values must equal the dataset names declared inside the RDLC. Otherwise
            ' the report cannot match its data when it is processed.
            rdatasource_MAIN.Name = "ds_preg_Racuni_lista_details_dt_preg_Racuni_lista"
            rdatasource_DETAILS.Name = "ds_preg_Racuni_lista_details_dt_preg_Racuni_lista_details"

            rdatasource_MAIN.Value = tobj_Preg_ListaRacunaDetails.ListaRacuna_Zaglavlje_DView
            rdatasource_DETAILS.Value = tobj_Preg_ListaRacunaDetails.ListaRacuna_StavkeDetails_Dview

            ' The LocalReport is passed in and can be reused across printouts. Clearing first
            ' drops data sources left by an earlier report, so only these two remain attached to
            ' this template.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rdatasource_MAIN)
            myReport.DataSources.Add(rdatasource_DETAILS)

            'report parameters
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Company Logo
            Dim rprtParam_List As New List(Of ReportParameter)
            ' The logo is shown only when the layout option is on and a logo bitmap is loaded. In
            ' both other cases LOGO_HIDDEN is sent as True and no LOGO_IMAGE parameter is sent at
            ' all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' ReportParameter takes its value as text, so Visual Basic converts the
                    ' Boolean False here to its string form. The third argument marks the
                    ' parameter as visible.
                    rprtParam_List.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Parameters carry only text, so the bitmap is encoded as JPEG bytes and then
                    ' as a Base64 string for the template to use.
                    rprtParam_List.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    rprtParam_List.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                rprtParam_List.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            'Company Name & Data
            rprtParam_List.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company and object details come from helper functions that return multi-line text.
            ' The template therefore receives each block as one parameter rather than one field
            ' per line.
            rprtParam_List.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Object Type & Name
            rprtParam_List.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            rprtParam_List.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            'Object Address
            rprtParam_List.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Print Time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The print time is taken with Now when the parameters are built, as dotted
                ' day-month-year and 24-hour minutes. When the option is off, PRINT_TIME is still
                ' sent, as empty text.
                rprtParam_List.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                rprtParam_List.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'System_NAME PRINT ONLY FOR PRINT_A4
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME and KASA_NAME are skipped entirely when their source text is empty,
                ' unlike PRINT_TIME, which is sent blank.
                rprtParam_List.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                rprtParam_List.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            Select Case tobj_Preg_ListaRacunaDetails.enum_PeriodType
                ' This second switch on period type supplies the heading and the interval line,
                ' with readable formats instead of the compact file-name stamps. An unlisted
                ' period type adds neither MAIN_LABEL nor TIME_INTERVAL.
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
                    rprtParam_List.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_DETAILS_DNEVNO, True))
                    rprtParam_List.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Preg_ListaRacunaDetails.Selected_Day.ToString("dd.MM.yyyy"), True))
                Case mod_CONSTANTS.Enum_Period_Type.PERIOD
                    rprtParam_List.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_DETAILS_PERIOD, True))
                    ' Dates here are dotted day-month-year with a bare dash between start and end.
                    ' The unsigned list further down puts spaces around its dash.
                    rprtParam_List.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacunaDetails.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & tobj_Preg_ListaRacunaDetails.Selected_Day_END.ToString("dd.MM.yyyy"), True))
                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
                    rprtParam_List.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_DETAILS_PERIOD_VRIJEME, True))
                    ' VRIJEME adds hours and minutes to both ends, matching the twelve-digit
                    ' stamps used for its display name.
                    rprtParam_List.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacunaDetails.Selected_Day_START.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Preg_ListaRacunaDetails.Selected_Day_END.ToString("dd.MM.yyyy HH:mm"), True))
                Case mod_CONSTANTS.Enum_Period_Type.BROJEVI
                    rprtParam_List.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_DETAILS_PERIOD_BROJEVI, True))
                    ' For receipt-number ranges, the interval line shows the two numbers after the
                    ' interval label instead of dates.
                    rprtParam_List.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_INTERVAL_BROJEVA_RACUNA & " " & tobj_Preg_ListaRacunaDetails.BrRacuna_START.ToString & "-" & tobj_Preg_ListaRacunaDetails.BrRacuna_END.ToString, True))
            End Select

            'sortirano po
            rprtParam_List.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacunaDetails.SortBy_Description, True))
            'count
            rprtParam_List.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & tobj_Preg_ListaRacunaDetails.ListaRacuna_DSet.Tables(0).Rows.Count, True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'GRID CAPTION
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            ' Every column caption comes from a str_frmPrintA4 label variable, so the captions
            ' change with those strings without touching the template.
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            ' The three payment captions are sent only when PrintOption is exactly 2. The same
            ' condition guards the undiscounted-amount caption and the item grid headers further
            ' down.
            If tobj_Preg_ListaRacunaDetails.PrintOption = 2 Then
                rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PLACANJE_1", str_frmPrintA4_lbl_PLACANJE_1, True))
                rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PLACANJE_2", str_frmPrintA4_lbl_PLACANJE_2, True))
                rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PLACANJE_3", str_frmPrintA4_lbl_PLACANJE_3, True))
            End If
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))
            If tobj_Preg_ListaRacunaDetails.PrintOption = 2 Then rprtParam_List.Add(New ReportParameter("LBL_STAT_IZNOS_BEZ_POPUSTA", str_frmPrintA4_lbl_IZNOS_BEZ_POPUSTA, True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'GRID TOTAL CAPTION
            rprtParam_List.Add(New ReportParameter("LBL_STAT_TOT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            ' The total row reuses the PNP and UKUPNO labels that also serve as column captions.
            ' The totals themselves are precomputed on the list object, not summed here.
            rprtParam_List.Add(New ReportParameter("LBL_STAT_TOT_PNP", str_frmPrintA4_lbl_PNP, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_TOT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            'TOTAL VALUES
            rprtParam_List.Add(New ReportParameter("LBL_TOT_OSNOVICA", tobj_Preg_ListaRacunaDetails.TOT_Osnovica.ToString("####,##0.00"), True))
            ' Totals are formatted here, not in the template, with "####,##0.00": digits grouped
            ' in threes and always two decimals, using the current culture's separators. For
            ' example, 1234567.5 prints as 1,234,567.50 where comma groups and dot marks decimals,
            ' and as 1.234.567,50 where the two are swapped.
            rprtParam_List.Add(New ReportParameter("LBL_TOT_PNP", tobj_Preg_ListaRacunaDetails.TOT_Total_PNP.ToString("####,##0.00"), True))
            rprtParam_List.Add(New ReportParameter("LBL_TOT_TOTAL", tobj_Preg_ListaRacunaDetails.TOT_Total.ToString("####,##0.00"), True))
            ' When taxes are hidden, the PDV total caption and value are sent as empty text rather
            ' than omitted, so the totals area prints blanks there. PDV_HIDDEN below follows the
            ' same option for the column.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                rprtParam_List.Add(New ReportParameter("LBL_STAT_TOT_PDV", str_frmPrintA4_lbl_PDV, True))
                rprtParam_List.Add(New ReportParameter("LBL_TOT_PDV", tobj_Preg_ListaRacunaDetails.TOT_Total_PDV.ToString("####,##0.00"), True))
            Else
                rprtParam_List.Add(New ReportParameter("LBL_STAT_TOT_PDV", "", True))
                rprtParam_List.Add(New ReportParameter("LBL_TOT_PDV", "", True))
            End If
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Time format for all times written on page!
            rprtParam_List.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'PDV HIDDEN/VISIBLE
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' PDV_HIDDEN is the inverse of the show-taxes option, passed as Boolean text like
                ' LOGO_HIDDEN.
                rprtParam_List.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                rprtParam_List.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'FOOTER TEKST - legislativa text NA DNU RACUNA
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then rprtParam_List.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'STAVKE GRID CAPTION
            If tobj_Preg_ListaRacunaDetails.PrintOption = 2 Then
                ' The item grid headers are sent only for PrintOption 2. The FOOTER_TEXT above is
                ' added only when its info option is on, whereas the unsigned list always adds it.
                rprtParam_List.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
                rprtParam_List.Add(New ReportParameter("GRID_HEADER_CIJENA_BEZ_POPUSTA", str_frmPrintA4_GRID_HEADER_CIJ_BEZ_POP, True))
                rprtParam_List.Add(New ReportParameter("GRID_HEADER_POPUST", str_frmPrintA4_GRID_HEADER_POPUST, True))
                rprtParam_List.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOL, True))
                rprtParam_List.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
                rprtParam_List.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            End If
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            myReport.SetParameters(rprtParam_List)

        Catch ex As Exception
            ' The log entry is a fixed code string, a line break, then the full exception text.
            ' The exception is not rethrown, so a wrong template name or a parameter the template
            ' does not declare shows up only in the log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744034" & vbCrLf & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Fills the report for the list of unsigned receipts over a date range. It uses the shared
    ''' list template with a single data source and a fixed display name. Its parameter set is
    ''' shorter than the detailed list's: no print option, no period-type switch and only one total.
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, ByVal tobj_Preg_ListaRacuna_Nepotpisani As cls_preg_Racuni_FISK_NEPOTPISANI_List)
        Try
            ' The display name carries no date stamp, so every export of this list suggests the
            ' same file name whatever range was chosen.
            myReport.DisplayName = "ListaRacuna_Nepotpisani"
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            Dim rdatasource_MAIN As New Microsoft.Reporting.WinForms.ReportDataSource
            rdatasource_MAIN.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            ' Only one data source is bound. Its Name must match the dataset name declared in the
            ' list template.
            rdatasource_MAIN.Value = tobj_Preg_ListaRacuna_Nepotpisani.ListaRacuna_DView

            ' Clearing first keeps data sources from an earlier call, such as the two from the
            ' detailed list, from staying attached to this template.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rdatasource_MAIN)

            'report parameters
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Company Logo
            Dim rprtParam_List As New List(Of ReportParameter)
            ' The same logo rule as in the detailed list applies: it is shown only with the option
            ' on and a bitmap loaded.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    rprtParam_List.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    rprtParam_List.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    rprtParam_List.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                rprtParam_List.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            'Company Name & Data
            rprtParam_List.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            rprtParam_List.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Object Type & Name
            rprtParam_List.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            rprtParam_List.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            'Object Address
            rprtParam_List.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Print Time
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' PRINT_TIME is always sent, blank when the option is off, as in the detailed
                ' list.
                rprtParam_List.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                rprtParam_List.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Main LABEL
            rprtParam_List.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_NEPOTPISANI, True))
            'System_NAME PRINT ONLY FOR PRINT_A4
            If var_Print_SYSTEM_NAME <> "" Then
                ' The optional system line is omitted when the system name is empty.
                rprtParam_List.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            ' KASA_NAME is omitted when the register has no name. The period line that follows
            ' prints start and end as dates only, even if they carry a time of day, joined by a
            ' dash with spaces.
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                rprtParam_List.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            'ADDITIONAL DESCRIPTION (RAZMAK - datuM)
            rprtParam_List.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacuna_Nepotpisani.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & tobj_Preg_ListaRacuna_Nepotpisani.Selected_Day_END.ToString("dd.MM.yyyy"), True))
            'sortirano po
            rprtParam_List.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacuna_Nepotpisani.SortBy_Description, True))
            'count
            rprtParam_List.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & tobj_Preg_ListaRacuna_Nepotpisani.ListaRacuna_DView.Count, True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'GRID CAPTION
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            ' These captions match the detailed list's, without the payment and
            ' undiscounted-amount entries. GRID_COUNT above uses the view's Count, which counts
            ' only the rows the view exposes, so a row filter on it changes the printed count.
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            rprtParam_List.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'GRID TOTAL CAPTION
            rprtParam_List.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'GRID TOTALS
            rprtParam_List.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacuna_Nepotpisani.TOT_Total.ToString("####,##0.00"), True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'PDV GRID COLUMN VISIBLE/HIDDEN
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' Only TOTAL is formatted above, with the same grouped two-decimal pattern. No PDV
                ' total is sent here, so the show-taxes option drives only this column flag.
                ' FOOTER_TEXT below is sent whatever the info option says.
                rprtParam_List.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                rprtParam_List.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'FOOTER TEKST - legislativa text NA DNU RACUNA
            rprtParam_List.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            'Time format for all times written on page!
            rprtParam_List.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            '------------------------------------------------------------------------------
            myReport.SetParameters(rprtParam_List)

        Catch ex As Exception
            ' This uses the same logging as the detailed list, with its own code string, and the
            ' exception is likewise swallowed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("745227" & vbCrLf & ex.ToString)
        End Try
    End Sub


#End Region

#End Region

End Module
