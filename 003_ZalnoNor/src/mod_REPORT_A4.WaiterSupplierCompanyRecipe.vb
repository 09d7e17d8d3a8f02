' Fills a Microsoft Reporting LocalReport for A4 printing. There are three list reports (waiters,
' suppliers and companies) and one report of an article's normative, the ingredients it is made
' from. Every method follows the same sequence: it names the report, picks the embedded RDLC,
' replaces the data sources with a single table, and builds one list of ReportParameter objects.
' That list draws on the shared global configuration, the language strings and the passed list
' object, and the methods only read that global state. The parameters are applied in one
' SetParameters call at the end. Any exception is caught and logged with a per-method numeric
' code, so the caller receives no error and the report may be left only partly configured.
Imports System.Drawing.Printing
Imports BarcodeControl
Imports Microsoft.Reporting.WinForms
Imports System.Drawing
Imports System.Drawing.Imaging
Imports Gma.QrCodeNet.Encoding

Partial Public Module mod_REPORT_A4

    '==========================================================================================================================================================================
    '==========================================================================================================================================================================
    '==========================================================================================================================================================================

#Region "LISTE - POSTAVKE - OSNOVNO"

    ''' <summary>
    ''' Prepares the waiter list report from the given list object. The caller passes the
    ''' LocalReport, usually a viewer's LocalReport, and renders it after this returns.
    ''' </summary>
    Public Sub CreateListReport_OSNOVNO_KONOBARI(ByRef myReport As LocalReport, ByVal tobj_Osn_List As cls_osn_KONOBAR_List)
        Try
            ' The display name becomes the default file name on export: the prefix plus the
            ' current date as eight digits, year then month then day.
            myReport.DisplayName = "ListaKonobara_" & System.DateTime.Now.ToString("yyyyMMdd")
            ' The RDLC must be chosen before SetParameters, because the parameter names added
            ' below are checked against the parameters this report definition declares.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_osn_Konobari_list.rdlc"

            Dim datasource_0 As New ReportDataSource
            ' This name must match the dataset name declared inside the RDLC, otherwise the
            ' report's table finds no data.
            datasource_0.Name = "ds_osn_Konobari_list_dt_osn_Konobari_list"
            datasource_0.Value = tobj_Osn_List.Lista_DView

            ' Clearing first matters because the report is passed ByRef and may be reused from an
            ' earlier print, which would otherwise keep a second, stale source.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource_0)

            Dim list As New List(Of ReportParameter)

            'PAR_EXTRA_SLIKA_LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is shown only when the setting is on and a logo bitmap is loaded. It is
                ' sent as Base64 text of its JPEG bytes because report parameters carry strings.
                If varConfig_COMP_LOGO_BMP Is Nothing = False Then
                    ' The Boolean is converted to the string "False" when passed to the
                    ' string-valued ReportParameter constructor. The third argument marks the
                    ' parameter as visible.
                    list.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    list.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    ' The setting is on but no bitmap is loaded, so the logo is hidden and
                    ' LOGO_IMAGE is not sent at all.
                    list.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ' The logo setting is off, so the image is hidden whether or not a bitmap exists.
                list.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            list.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            list.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            list.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            list.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            list.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            'PAR_MAIN_TEXT
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The text is the localised label, a space, then the time as two-digit
                ' day.month.four-digit year and 24-hour hours:minutes.
                list.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & System.DateTime.Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' An empty value is still sent so that PRINT_TIME always has a value, even when
                ' the print time is switched off.
                list.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            list.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_OSN_KONOBARI, True))

            ' SYSTEM_NAME and KASA_NAME are added only when their text is non-empty. When they are
            ' left out, the report falls back to whatever the RDLC defines for them.
            If var_Print_SYSTEM_NAME <> "" Then list.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then list.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            ' The search line appears only when the list was filtered by a search text. It is the
            ' localised label, a space and the text.
            If tobj_Osn_List.Filter_Search_Text <> "" Then list.Add(New ReportParameter("SEARCH_TEXT", str_frmPrintA4_lbl_SEARCH_TEXT & " " & tobj_Osn_List.Filter_Search_Text, True))

            list.Add(New ReportParameter("GRID_SORT_BY", tobj_Osn_List.SortBy_Description, True))
            ' The count comes from the bound view's row count. With 12 rows, the label is followed
            ' by " 12".
            list.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_KONOBARI & " " & tobj_Osn_List.Lista_DView.Count, True))
            ' Of the three list reports, only the waiter list sends a GRID_FILTER parameter.
            list.Add(New ReportParameter("GRID_FILTER", str_frmPrintA4_lbl_FILTER & " " & tobj_Osn_List.Filter_Main_Description, True))


            ' The column headers are localised strings. Each name must exist in
            ' Rep_osn_Konobari_list.rdlc, or SetParameters throws and the error is only logged.
            list.Add(New ReportParameter("GRID_HEADER_NAZIV", str_frmPrintA4_GRID_HEADER_KONOBAR, True))
            list.Add(New ReportParameter("GRID_HEADER_OZNAKA", str_frmPrintA4_GRID_HEADER_OZNAKA, True))
            list.Add(New ReportParameter("GRID_HEADER_OIB", str_frmPrintA4_GRID_HEADER_OIB, True))
            list.Add(New ReportParameter("GRID_HEADER_ADRESA", str_frmPrintA4_GRID_HEADER_ADRESA, True))
            list.Add(New ReportParameter("GRID_HEADER_MJESTO", str_frmPrintA4_GRID_HEADER_MJESTO, True))
            list.Add(New ReportParameter("GRID_HEADER_TEL", str_frmPrintA4_GRID_HEADER_TEL, True))
            list.Add(New ReportParameter("GRID_HEADER_MOB", str_frmPrintA4_GRID_HEADER_MOB, True))
            list.Add(New ReportParameter("GRID_HEADER_STATUS", str_frmPrintA4_GRID_HEADER_STATUS, True))


            'FOOTER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer is added only when its setting is on. With no else branch, the report
                ' otherwise uses its own default for FOOTER_TEXT.
                list.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            'SET params
            myReport.SetParameters(list)

        Catch ex As Exception
            ' The exception is swallowed after logging. The code 744012 identifies this method in
            ' the error file.
            mod_log_ErrorFileWrite("744012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the supplier list the same way as the waiter list. It sends no GRID_FILTER
    ''' parameter and uses a different set of column headers.
    ''' </summary>
    Public Sub CreateListReport_OSNOVNO_DOBAVLJACI(ByRef myReport As LocalReport, ByVal tobj_Osn_List As cls_osn_DOBAVLJAC_List)
        Try
            ' The display name is built from the prefix plus the eight-digit current date, as in
            ' the waiter list.
            myReport.DisplayName = "ListaDobavljaca_" & System.DateTime.Now.ToString("yyyyMMdd")
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_osn_Dobavljaci_list.rdlc"

            Dim datasource_0 As New ReportDataSource
            ' This name must match the dataset declared in Rep_osn_Dobavljaci_list.rdlc.
            datasource_0.Name = "ds_osn_Dobavljaci_list_dt_osn_Dobavljaci_list"
            datasource_0.Value = tobj_Osn_List.Lista_DView

            ' The report object may be reused, so its sources are cleared before the new one is
            ' added.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource_0)

            Dim list As New List(Of ReportParameter)

            'PAR_EXTRA_SLIKA_LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo rule is the same as in the other reports: it is shown only with the
                ' setting on and a bitmap loaded.
                If varConfig_COMP_LOGO_BMP Is Nothing = False Then
                    list.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    list.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    list.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                list.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            list.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            list.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            list.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            list.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            list.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            'PAR_MAIN_TEXT
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses the same day.month.year hours:minutes format as the other
                ' reports.
                list.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & System.DateTime.Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                list.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            list.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_OSN_DOBAVLJACI, True))

            ' These optional parameters are skipped when their text is empty.
            If var_Print_SYSTEM_NAME <> "" Then list.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then list.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            If tobj_Osn_List.Filter_Search_Text <> "" Then list.Add(New ReportParameter("SEARCH_TEXT", str_frmPrintA4_lbl_SEARCH_TEXT & " " & tobj_Osn_List.Filter_Search_Text, True))

            list.Add(New ReportParameter("GRID_SORT_BY", tobj_Osn_List.SortBy_Description, True))
            ' The count uses the supplier view's row count, appended after the localised label.
            list.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_DOBAVLJACI & " " & tobj_Osn_List.Lista_DView.Count, True))

            ' The column headers must match the parameters declared in the supplier RDLC.
            list.Add(New ReportParameter("GRID_HEADER_NAZIV", str_frmPrintA4_GRID_HEADER_NAZIV_DOBAVLJACA, True))
            list.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA, True))
            list.Add(New ReportParameter("GRID_HEADER_ADRESA", str_frmPrintA4_GRID_HEADER_ADRESA, True))
            list.Add(New ReportParameter("GRID_HEADER_MJESTO", str_frmPrintA4_GRID_HEADER_MJESTO, True))
            list.Add(New ReportParameter("GRID_HEADER_MB", str_frmPrintA4_GRID_HEADER_MB, True))
            list.Add(New ReportParameter("GRID_HEADER_OIB", str_frmPrintA4_GRID_HEADER_OIB, True))
            list.Add(New ReportParameter("GRID_HEADER_TEL", str_frmPrintA4_GRID_HEADER_TEL, True))


            'FOOTER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer is sent only when its setting is enabled.
                list.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            'SET params
            myReport.SetParameters(list)

        Catch ex As Exception
            ' The log code 744013 marks a failure in this method.
            mod_log_ErrorFileWrite("744013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the company list in the same way as the other lists. It adds column headers for a
    ''' number and a post office.
    ''' </summary>
    Public Sub CreateListReport_OSNOVNO_TVRTKE(ByRef myReport As LocalReport, ByVal tobj_Osn_List As cls_osn_TVRTKA_List)
        Try
            ' The display name is the prefix plus the eight-digit current date.
            myReport.DisplayName = "ListaTvrtki_" & System.DateTime.Now.ToString("yyyyMMdd")
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_osn_Tvrtke_list.rdlc"

            Dim datasource_0 As New ReportDataSource
            ' This name must match the dataset declared in Rep_osn_Tvrtke_list.rdlc.
            datasource_0.Name = "ds_osn_Tvrtke_list_dt_osn_Tvrtke_list"
            datasource_0.Value = tobj_Osn_List.Lista_DView

            ' The sources are cleared before adding, so a reused report holds only the company
            ' view.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource_0)

            Dim list As New List(Of ReportParameter)

            'PAR_EXTRA_SLIKA_LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is included only when the setting is on and a bitmap is loaded.
                If varConfig_COMP_LOGO_BMP Is Nothing = False Then
                    list.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    list.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    list.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                list.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            list.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            list.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            list.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            list.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            list.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            'PAR_MAIN_TEXT
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The timestamp format matches that of the other reports.
                list.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & System.DateTime.Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                list.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            list.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_OSN_TVRTKE, True))

            ' These optional parameters are omitted when empty.
            If var_Print_SYSTEM_NAME <> "" Then list.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then list.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            If tobj_Osn_List.Filter_Search_Text <> "" Then list.Add(New ReportParameter("SEARCH_TEXT", str_frmPrintA4_lbl_SEARCH_TEXT & " " & tobj_Osn_List.Filter_Search_Text, True))

            list.Add(New ReportParameter("GRID_SORT_BY", tobj_Osn_List.SortBy_Description, True))
            ' The count comes from the company view's row count.
            list.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_TVRTKE & " " & tobj_Osn_List.Lista_DView.Count, True))

            list.Add(New ReportParameter("GRID_HEADER_NAZIV", str_frmPrintA4_GRID_HEADER_NAZIV_TVRTKE, True))
            list.Add(New ReportParameter("GRID_HEADER_BROJ", str_frmPrintA4_GRID_HEADER_BROJ, True))
            list.Add(New ReportParameter("GRID_HEADER_ADRESA", str_frmPrintA4_GRID_HEADER_ADRESA, True))
            list.Add(New ReportParameter("GRID_HEADER_MJESTO", str_frmPrintA4_GRID_HEADER_MJESTO, True))
            ' This header string is qualified with mod_LANGUAGE_NEW, while the neighbouring
            ' headers use unqualified names.
            list.Add(New ReportParameter("GRID_HEADER_POSTA", mod_LANGUAGE_NEW.str_frmPrintA4_GRID_HEADER_POSTA, True))
            list.Add(New ReportParameter("GRID_HEADER_MB", str_frmPrintA4_GRID_HEADER_MB, True))
            list.Add(New ReportParameter("GRID_HEADER_OIB", str_frmPrintA4_GRID_HEADER_OIB, True))
            list.Add(New ReportParameter("GRID_HEADER_TEL", str_frmPrintA4_GRID_HEADER_TEL, True))


            'FOOTER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer appears only when its setting is enabled.
                list.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            'SET params
            myReport.SetParameters(list)

        Catch ex As Exception
            ' The log code 744014 marks a failure in this method.
            mod_log_ErrorFileWrite("744014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    '==========================================================================================================================================================================
    '==========================================================================================================================================================================
    '==========================================================================================================================================================================

    Public Sub CreateListReport_ARTIKAL_NORMATIV(ByRef myReport As LocalReport, ByVal tobj_ArtikalNormativ As cls_osn_ARTIKAL_Normativ)
        ' Prepares the normative report for one article. Unlike the lists, it binds a DataTable
        ' rather than a view and sends no search, sort or count parameters.
        Try
            ' The display name uses the article name rather than a date, so an empty article name
            ' leaves just the prefix and underscore.
            myReport.DisplayName = "NormativZaArtikal_" & tobj_ArtikalNormativ.Article_Name
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_osn_Artikal_Normativ.rdlc"

            Dim datasource_0 As New ReportDataSource
            datasource_0.Name = "ds_osn_Artikal_Normativ_dt_osn_Artikal_Normativ"
            ' The article's normative DataTable supplies the rows for the report's table.
            datasource_0.Value = tobj_ArtikalNormativ.Article_Normativ_DTable

            ' The sources are cleared first so that only this article's table is bound.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource_0)

            Dim list As New List(Of ReportParameter)

            'PAR_EXTRA_SLIKA_LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo rule is the same as in the list reports.
                If varConfig_COMP_LOGO_BMP Is Nothing = False Then
                    list.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    list.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    list.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                list.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            list.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            list.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            list.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            list.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            list.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            'PAR_MAIN_TEXT
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The timestamp is built the same way as in the list reports.
                list.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & System.DateTime.Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                list.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            list.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_OSN_NORMATIV_ZA_ARTIKAL, True))

            ' These parameters are skipped when their text is empty.
            If var_Print_SYSTEM_NAME <> "" Then list.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then list.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            ' The static caption and the article's name are sent separately, presumably for the
            ' RDLC to place side by side.
            list.Add(New ReportParameter("ARTIKAL_NAME_STATIC", str_frmPrintA4_lbl_ARTIKAL, True))
            list.Add(New ReportParameter("ARTIKAL_NAME", tobj_ArtikalNormativ.Article_Name, True))

            ' There are three column headers: raw material name, unit of measure and quantity.
            list.Add(New ReportParameter("GRID_HEADER_NAZIV", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            list.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            list.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))

            'FOOTER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer is sent only when its setting is enabled.
                list.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            'SET params
            myReport.SetParameters(list)

        Catch ex As Exception
            ' This method logs with code 798014, which differs from the 7440xx codes used by the
            ' list reports.
            mod_log_ErrorFileWrite("798014" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
