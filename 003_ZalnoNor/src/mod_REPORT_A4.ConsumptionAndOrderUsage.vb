' Builds three A4 management reports on a Microsoft Reporting LocalReport that the caller passes
' in. Each builder sets the report's display name from the query period, picks an embedded RDLC
' definition, binds one result view as the only data source and then gathers every parameter into
' one list. The shared page header covers the logo, company, object, print time, system, cash
' register and period. The report-specific column headers, filter values and totals follow, and
' everything is applied with one SetParameters call at the end. Any exception is caught and
' logged, so a failure part-way leaves the report with a data source but without parameters.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging

Partial Public Module mod_REPORT_A4


#Region "PRINT SETTINGS"
#End Region

#Region "REPORT - MANAG_KONZUMACIJE_UTROSAK_ARTIKALA"


    ''' <summary>
    ''' Fills a report of articles consumed, reading the period, sort description, rows and grand
    ''' total from the consumption object. The caller must have run that object's query first,
    ''' because only its stored results are read here.
    ''' </summary>
    Public Sub CreateListReport_MANAG_KONZUMACIJA_UTROSAK_ARTIKALA(ByRef myReport As LocalReport, ByVal tobj_Konzumacije_UtrosakArtikala As cls_man_KONZUMACIJA_Utrosak_Artikala)
        Try
            ' Both ends of the period go into the display name as eight-digit yyyyMMdd text, so
            ' reports for different periods get distinct names.
            myReport.DisplayName = "Konzumacije_UtrosakArtikala_" & tobj_Konzumacije_UtrosakArtikala.var_UseTime_Start.ToString("yyyyMMdd") & " - " & tobj_Konzumacije_UtrosakArtikala.var_UseTime_end.ToString("yyyyMMdd")
            ' The resource name must match an RDLC compiled into the assembly exactly, including
            ' the ProdaniArtikli part as it stands. Otherwise loading the definition fails and the
            ' exception ends up in the log below.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Konzumacije_ProdaniArtikli.rdlc"


            Dim dataSource2 As New ReportDataSource()
            ' This name must equal the dataset name inside the RDLC, written as dataset and table
            ' joined by an underscore. A mismatch leaves the table without data.
            dataSource2.Name = "ds_manag_Konzumacije_ProdaniArtikli_dt_manag_Konzumacije_ProdaniArtikli"
            dataSource2.Value = tobj_Konzumacije_UtrosakArtikala.Result_DView

            ' The caller's report object may already hold sources from an earlier report, so
            ' clearing first keeps this view as the only one.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(dataSource2)

            '###########################################################
            Dim ReportParameters As New List(Of ReportParameter)
            'Company LOGO
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO) Then
                ' LOGO_HIDDEN becomes "False" only when the setting is on and a bitmap is loaded.
                ' In both other cases it becomes "True", and LOGO_IMAGE is not supplied at all.
                If (varConfig_COMP_LOGO_BMP IsNot Nothing) Then
                    ' CStr turns the Boolean into the text "True" or "False", since report
                    ' parameter values are strings. The third argument marks every parameter in
                    ' this file as visible.
                    ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    ' The bitmap is encoded as JPEG bytes and then as Base64 text, because an
                    ' image can only travel through a string parameter.
                    ReportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If
            'Company Name
            ReportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            'Company DATA
            ReportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            'Object Data
            ReportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ' Both address and company data come from shared helpers that return multiline text,
            ' so all three reports print the same header block.
            ReportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))
            'print time
            If (varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA) Then
                ' Adds a label plus the current local time as dd.MM.yyyy HH:mm, for example ending
                ' in "14:05". When the option is off, an empty string is still supplied so the
                ' parameter always has a value.
                ReportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ReportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            'Main Label
            ReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_KONZUMACIJE_UTROSAK_ARTIKALA, True))
            'SYSTEM NAME
            If var_Print_SYSTEM_NAME <> "" Then
                ' In VB a Nothing string compares equal to "", so both an empty and an unset
                ' system name skip this parameter. No value is then supplied for it from here.
                ReportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            'KASA name
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ' The cash register name follows the same rule: it is added with its label only
                ' when the name is not empty.
                ReportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            'TIME INTERVAL
            ReportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Konzumacije_UtrosakArtikala.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_Konzumacije_UtrosakArtikala.var_UseTime_end.ToString("dd.MM.yyyy"), True))

            ' The sort description is taken as stored on the query object, so it reflects whatever
            ' sort the caller last applied.
            ReportParameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Konzumacije_UtrosakArtikala.SortBy_Description, True))
            'TABLE TOP LABELS AND VALUES

            ReportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Konzumacije_UtrosakArtikala.Result_DView.Count, True))
            ' Column headers are passed as parameters from the shared label strings instead of
            ' being fixed in the RDLC. Each name must exist in the definition, or SetParameters
            ' throws.
            ReportParameters.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ReportParameters.Add(New ReportParameter("STAT_UKUPNO", str_PRINT_UKUPNO, True))
            ' "####,##0.00" gives digit grouping and exactly two decimals, so 1234.5 becomes
            ' "1,234.50" and 0 becomes "0.00". The separators follow the current culture.
            ReportParameters.Add(New ReportParameter("UKUPNO", tobj_Konzumacije_UtrosakArtikala.TOT_Total.ToString("####,##0.00"), True))

            ReportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters are applied in one call. If any name is unknown to the RDLC, none
            ' take effect and control jumps to the log.
            myReport.SetParameters(ReportParameters)
        Catch ex As Exception
            ' The same log code is used in all three builders, so the stack trace text is what
            ' identifies the failing report.
            mod_log_ErrorFileWrite("74410912" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "REPORT - MANAG_KONZUMACIJE_UTROSAK_SIROVINA"

    ''' <summary>
    ''' Fills a report of raw materials consumed, with the same header as the articles report. It
    ''' has its own RDLC and dataset, columns for name, unit, category and quantity, and no total
    ''' line.
    ''' </summary>
    Public Sub CreateListReport_MANAG_KONZUMACIJA_UTROSAK_SIROVINA(ByRef myReport As LocalReport, ByVal tobj_Konzumacije_UtrosakSirovine As cls_man_KONZUMACIJA_Utrosak_Sirovina)
        Try
            myReport.DisplayName = "Konzumacija_UtrosakSirovina_" & tobj_Konzumacije_UtrosakSirovine.var_UseTime_Start.ToString("yyyyMMdd") & " - " & tobj_Konzumacije_UtrosakSirovine.var_UseTime_end.ToString("yyyyMMdd")
            ' This resource name must likewise match an embedded RDLC, and it differs from the
            ' articles report only in the UtrosakSirovine part.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Konzumacije_UtrosakSirovine.rdlc"

            Dim dataSource2 As New ReportDataSource()
            ' This dataset name has to match the one defined inside the raw materials RDLC.
            dataSource2.Name = "ds_manag_Konzumacije_UtrosakSirovine_dt_manag_Konzumacije_UtrosakSirovine"
            dataSource2.Value = tobj_Konzumacije_UtrosakSirovine.Result_DView

            ' Clearing again matters here, because the same LocalReport may have carried the
            ' articles source just before.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(dataSource2)

            '###########################################################
            Dim ReportParameters As New List(Of ReportParameter)
            'Company LOGO
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO) Then
                If (varConfig_COMP_LOGO_BMP IsNot Nothing) Then
                    ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    ReportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If
            'Company Name
            ReportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            'Company DATA
            ReportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            'Object Data
            ReportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))
            'print time
            If (varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA) Then
                ReportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ReportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            'main LABEL
            ReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_KONZUMACIJE_UTROSAK_SIROVINA, True))
            'SYSTEM NAME
            If var_Print_SYSTEM_NAME <> "" Then
                ReportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            'KASA name
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ReportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            'TIME INTERVAL
            ReportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Konzumacije_UtrosakSirovine.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_Konzumacije_UtrosakSirovine.var_UseTime_end.ToString("dd.MM.yyyy"), True))
            ' The sort description is read from the raw materials object and printed above the
            ' grid.
            ReportParameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Konzumacije_UtrosakSirovine.SortBy_Description, True))
            'TABLE TOP LABELS AND VALUES

            ReportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Konzumacije_UtrosakSirovine.Result_DView.Count, True))
            ' Only four column headers are sent, matching the columns of this report; nothing here
            ' supplies a price or total header.
            ReportParameters.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))

            ReportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' This report passes no UKUPNO parameter, so the parameter list ends with the footer
            ' before being applied.
            myReport.SetParameters(ReportParameters)
        Catch ex As Exception
            ' Failures are logged with the same code as the other two builders.
            mod_log_ErrorFileWrite("74410912" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "REPORT - MANAG_NARUDZBE_UTROSAK_ARTIKALA"


    ''' <summary>
    ''' Fills the report of ordered articles. Unlike the consumption reports, the period and all
    ''' filter values come from the nested QueryObj, while the rows, sort and total come from the
    ''' outer object. The report adds a block showing each filter that was applied.
    ''' </summary>
    Public Sub CreateListReport_MANAG_NARUDZBE_UTROSAK_ARTIKALA(ByRef myReport As LocalReport, ByVal tobj_Narudzbe_UtrosakArtikala As cls_man_NARUDZBA_Utrosak_Artikala)
        Try
            myReport.DisplayName = "Narudzbe_UtrosakArtikala_" & tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseTime_Start.ToString("yyyyMMdd") & " - " & tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseTime_end.ToString("yyyyMMdd")
            ' The resource name is used exactly as spelled, Naruzbe without the d, and must match
            ' the embedded RDLC.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Naruzbe_ProdaniArtikli.rdlc"


            Dim dataSource2 As New ReportDataSource()
            dataSource2.Name = "ds_manag_Narudzbe_ProdaniArtikli_dt_manag_Narudzbe_ProdaniArtikli"
            ' The FULL view is bound here and is also counted further down, so the row count
            ' matches what is printed.
            dataSource2.Value = tobj_Narudzbe_UtrosakArtikala.Result_DView_FULL

            myReport.DataSources.Clear()
            myReport.DataSources.Add(dataSource2)

            '###########################################################
            Dim ReportParameters As New List(Of ReportParameter)
            'Company LOGO
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO) Then
                If (varConfig_COMP_LOGO_BMP IsNot Nothing) Then
                    ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    ReportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If
            'Company Name
            ReportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            'Company DATA
            ReportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            'Object Data
            ReportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))
            'print time
            If (varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA) Then
                ReportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ReportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            'Main Label
            ReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_NARUDZBE_UTROSAK_ARTIKALA, True))
            'SYSTEM NAME
            If var_Print_SYSTEM_NAME <> "" Then
                ReportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            'KASA name
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ReportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            'TIME INTERVAL
            ReportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseTime_end.ToString("dd.MM.yyyy"), True))
            'SEARCH TOP LABELS AND VALUES
            ReportParameters.Add(New ReportParameter("STAT_SEARCH_ARTIKAL_KATEGORIJA", str_frmPrintA4_lbl_ART_KAT, True))
            ' These labels name the filter fields shown above the grid; their values are set in
            ' the blocks that follow.
            ReportParameters.Add(New ReportParameter("STAT_SEARCH_ARTIKAL_GRUPA", str_frmPrintA4_lbl_ART_GRUPA, True))
            ReportParameters.Add(New ReportParameter("STAT_SEARCH_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            ReportParameters.Add(New ReportParameter("STAT_SEARCH_STOL", str_frmPrintA4_lbl_STOL, True))
            ReportParameters.Add(New ReportParameter("STAT_SEARCH_KASA", str_frmPrintA4_lbl_KASA, True))
            ReportParameters.Add(New ReportParameter("STAT_SEARCH_AKCIJA", str_frmPrintA4_lbl_AKCIJA, True))

            ' An empty or unset action name, since Nothing equals "" in VB, prints "-" instead of
            ' a blank.
            If tobj_Narudzbe_UtrosakArtikala.QueryObj.var_Akcija_Name = "" Then
                ReportParameters.Add(New ReportParameter("SEARCH_AKCIJA", "-", True))
            Else
                ReportParameters.Add(New ReportParameter("SEARCH_AKCIJA", tobj_Narudzbe_UtrosakArtikala.QueryObj.var_Akcija_Name, True))
            End If

            ' An ID of -1 marks a filter that was not used, so "-" is printed. Any other ID prints
            ' the stored name, which is assumed to be set alongside that ID.
            If tobj_Narudzbe_UtrosakArtikala.QueryObj.var_Artikal_Kategorija_ID = -1 Then
                ReportParameters.Add(New ReportParameter("SEARCH_ARTIKAL_KATEGORIJA", "-", True))
            Else
                ReportParameters.Add(New ReportParameter("SEARCH_ARTIKAL_KATEGORIJA", tobj_Narudzbe_UtrosakArtikala.QueryObj.var_Artikal_Kategorija_Name, True))
            End If

            ' The article group filter follows the same rule: -1 prints "-", any other ID prints
            ' the group name.
            If tobj_Narudzbe_UtrosakArtikala.QueryObj.var_Artikal_Grupa_ID = -1 Then
                ReportParameters.Add(New ReportParameter("SEARCH_ARTIKAL_GRUPA", "-", True))
            Else
                ReportParameters.Add(New ReportParameter("SEARCH_ARTIKAL_GRUPA", tobj_Narudzbe_UtrosakArtikala.QueryObj.var_Artikal_Grupa_Name, True))
            End If
            ' The waiter filter follows the same -1 rule.
            If tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseKonobar_ID = -1 Then
                ReportParameters.Add(New ReportParameter("SEARCH_KONOBAR", "-", True))
            Else
                ReportParameters.Add(New ReportParameter("SEARCH_KONOBAR", tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseKonobar_Name, True))
            End If
            ' The table filter follows the same -1 rule.
            If tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseStol_ID = -1 Then
                ReportParameters.Add(New ReportParameter("SEARCH_STOL", "-", True))
            Else
                ReportParameters.Add(New ReportParameter("SEARCH_STOL", tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseStol_Name, True))
            End If
            ' The cash register filter follows the same -1 rule. It is independent of KASA_NAME in
            ' the header, which comes from this machine's configuration.
            If tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseKasa_ID = -1 Then
                ReportParameters.Add(New ReportParameter("SEARCH_KASA", "-", True))
            Else
                ReportParameters.Add(New ReportParameter("SEARCH_KASA", tobj_Narudzbe_UtrosakArtikala.QueryObj.var_UseKasa_Name, True))
            End If
            ' The sort description comes from the outer object, not from QueryObj.
            ReportParameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Narudzbe_UtrosakArtikala.SortBy_Description, True))
            'TABLE TOP LABELS AND VALUES

            ReportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Narudzbe_UtrosakArtikala.Result_DView_FULL.Count, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            ' This report adds a group column header that the consumption articles report does not
            ' have.
            ReportParameters.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ReportParameters.Add(New ReportParameter("STAT_UKUPNO_NARUDZBE", str_PRINT_UKUPNO_NARUDZBE, True))
            ' The order total uses the same format as the consumption total, so a total of 50
            ' prints as "50.00".
            ReportParameters.Add(New ReportParameter("UKUPNO_NARUDZBE", tobj_Narudzbe_UtrosakArtikala.Ukupno.ToString("####,##0.00"), True))

            ReportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' One SetParameters call applies the filter block together with the header, so a
            ' missing parameter name in the RDLC drops all of them.
            myReport.SetParameters(ReportParameters)
        Catch ex As Exception
            ' The log entry carries the same code as the other reports, followed by the full
            ' exception text.
            mod_log_ErrorFileWrite("74410912" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Module
