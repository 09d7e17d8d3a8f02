' Prepares a caller-supplied LocalReport to print one of three A4 lists: articles, articles with
' image and icon columns, or raw materials. Each method follows the same steps. It names the
' report with today's date and picks an embedded RDLC. It binds the list object's Lista_DView as
' the only data source. It then collects ReportParameter values from global configuration and from
' the list's sort, filter and count, and applies them in one SetParameters call. Nothing is kept
' between calls. Any exception is logged, and the report keeps whatever was set before the
' failure.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Partial Public Module mod_REPORT_A4

#Region "OSNOVNI PODACI"


    ''' <summary>
    ''' Configures myReport for the plain article list. The column captions it sends include the two
    ''' tax-group headers, which the image variant below replaces with image and icon captions.
    ''' </summary>
    Public Sub CreateListReport_OSNOVNO_ARTIKLI(ByRef myReport As LocalReport, tobj_Osn_List As cls_osn_ARTIKAL_List)
        Try
            ' The yyyyMMdd suffix appends an eight-digit year, month and day, so report names from
            ' different days sort in date order.
            myReport.DisplayName = "ListaArtikala_" & Now.ToString("yyyyMMdd")
            ' ReportPath_ProjectName is a prefix joined directly to the file name. The combined
            ' string has to match the full name of the embedded RDLC resource, or the report
            ' cannot be loaded when it is rendered.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_osn_Artikli_list.rdlc"


            'glavni datasource                                    
            Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
            ' The name has to equal the dataset name declared inside the RDLC. A different name
            ' leaves the report's table without data at render time.
            reportDataSource.Name = "ds_osn_Artikli_list_dt_osn_Artikli_list"
            ' The same Lista_DView object also supplies the count sent as GRID_COUNT, so the
            ' printed total and the bound rows come from one source.
            reportDataSource.Value = tobj_Osn_List.Lista_DView

            ' Clearing first matters when a LocalReport is reused for another list. Without it,
            ' sources from an earlier call would stay next to the new one.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportDataSource)


            'eventualni parametri za report
            Dim paramListaReport As New List(Of ReportParameter)


            'LOGO da li da prikazem uopce sliku logo - nakon toga ide ostalih 5 parametara
            'SLIKA
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is shown only when the option is on and a bitmap is loaded. In that
                ' case LOGO_HIDDEN is "False" and LOGO_IMAGE is added. In both other cases only
                ' LOGO_HIDDEN "True" is sent and LOGO_IMAGE is left out entirely.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' The constructor used takes a string value, so the Boolean is converted to
                    ' the text "False". The third argument True marks the parameter as visible.
                    paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Parameter values are text, so the bitmap is first encoded as JPEG bytes and
                    ' then as a Base64 string. The RDLC image has to decode it from that form.
                    paramListaReport.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String((mod_PUBLIC_FUNCTIONS.mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg))), True))
                Else
                    paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ' With the logo option off, the result is identical to the missing-bitmap branch
                ' above: a single LOGO_HIDDEN parameter set to "True".
                paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' COMPANY_NAME, OBJECT_TYPE and OBJECT_NAME are taken straight from the licence
            ' configuration. They are sent whether or not they are empty.
            paramListaReport.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' The company and object-address texts come from helper functions that return several
            ' lines in one string.
            paramListaReport.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            paramListaReport.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramListaReport.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            paramListaReport.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))


            'OSNOVNI PODACI
            'na vrhu iznad velikog naziva
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The stamp is the print-time label, a space, then two-digit day and month, a
                ' four-digit year and 24-hour hours and minutes, separated by dots and a colon.
                paramListaReport.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Date.Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' When the option is off, PRINT_TIME is still sent, as an empty string.
                ' SYSTEM_NAME and KASA_NAME below are instead left out altogether when they are
                ' blank.
                paramListaReport.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            paramListaReport.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_OSN_LISTA_ARTIKALA, True))
            ' In Visual Basic, a Nothing string compares equal to "", so an unset system name also
            ' skips SYSTEM_NAME.
            If var_Print_SYSTEM_NAME <> "" Then
                paramListaReport.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If


            ' KASA_NAME follows the same rule: it is added only for a non-empty name, prefixed by
            ' its label.
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                paramListaReport.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If


            ' SortBy_Description is passed as is, with no label, unlike the count and filter
            ' lines.
            paramListaReport.Add(New ReportParameter("GRID_SORT_BY", tobj_Osn_List.SortBy_Description, True))
            ' The & operator turns the row count into text. For a view with 37 rows the value is
            ' the count label, a space and "37".
            paramListaReport.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Osn_List.Lista_DView.Count, True))
            ' The filter label is always sent. When Filter_Main_Description is empty, the report
            ' shows the label followed by a space and nothing else.
            paramListaReport.Add(New ReportParameter("GRID_FILTER", str_frmPrintA4_lbl_FILTER & " " & tobj_Osn_List.Filter_Main_Description, True))


            'HEADER
            paramListaReport.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            ' Column captions are supplied as parameters from string variables rather than fixed
            ' in the RDLC. Each name has to exist as a parameter in that RDLC.
            paramListaReport.Add(New ReportParameter("GRID_HEADER_NAZIV", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_CIJENA_POPUST", str_frmPrintA4_GRID_HEADER_CIJENA_POPUST, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_GRUPA_ARTIKALA", str_frmPrintA4_GRID_HEADER_GRUPA_ARTIKALA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_PDV_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_PDV, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_PNP_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_PNP, True))

            ' FOOTER_TEXT is added only when this option is on. Otherwise the parameter is not
            ' sent at all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                paramListaReport.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If


            'snimi parametre
            myReport.SetParameters(paramListaReport)

        Catch ex As Exception
            ' Any exception, whether from the image conversion or from SetParameters, is written
            ' to the error log with its numeric code and full text. The sub then returns normally,
            ' so the caller gets no signal that the setup failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744010" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Configures myReport for the article list with image information. It takes the same steps and
    ''' reads the same list type as the plain article list. It differs in its RDLC, its data source
    ''' name and the last two header captions, and it logs errors under the same code.
    ''' </summary>
    Public Sub CreateListReport_OSNOVNO_ARTIKLI_IMAGE_INFO(ByRef myReport As LocalReport, tobj_Osn_List As cls_osn_ARTIKAL_List)
        Try
            myReport.DisplayName = "ListaArtikala_ImageInfo_" & Now.ToString("yyyyMMdd")
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_osn_Artikli_list_ImageInfo.rdlc"


            'glavni datasource                                    
            Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
            ' The data source name differs from the plain list because it has to match the dataset
            ' declared in the ImageInfo RDLC.
            reportDataSource.Name = "ds_osn_Artikli_list_ImageInfo_dt_osn_Artikli_list_ImageInfo"
            reportDataSource.Value = tobj_Osn_List.Lista_DView

            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportDataSource)


            'eventualni parametri za report
            Dim paramListaReport As New List(Of ReportParameter)


            'LOGO da li da prikazem uopce sliku logo - nakon toga ide ostalih 5 parametara
            'SLIKA
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    paramListaReport.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String((mod_PUBLIC_FUNCTIONS.mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg))), True))
                Else
                    paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            paramListaReport.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            paramListaReport.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            paramListaReport.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramListaReport.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            paramListaReport.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))


            'OSNOVNI PODACI
            'na vrhu iznad velikog naziva
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                paramListaReport.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Date.Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                paramListaReport.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            paramListaReport.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_OSN_LISTA_ARTIKALA, True))
            If var_Print_SYSTEM_NAME <> "" Then
                paramListaReport.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If


            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                paramListaReport.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If


            paramListaReport.Add(New ReportParameter("GRID_SORT_BY", tobj_Osn_List.SortBy_Description, True))
            ' The count is again taken from the bound Lista_DView, so it matches the rows the
            ' report receives.
            paramListaReport.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Osn_List.Lista_DView.Count, True))
            paramListaReport.Add(New ReportParameter("GRID_FILTER", str_frmPrintA4_lbl_FILTER & " " & tobj_Osn_List.Filter_Main_Description, True))


            'HEADER
            paramListaReport.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_NAZIV", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_CIJENA_POPUST", str_frmPrintA4_GRID_HEADER_CIJENA_POPUST, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_GRUPA_ARTIKALA", str_frmPrintA4_GRID_HEADER_GRUPA_ARTIKALA, True))
            ' These two captions take the place of the tax-group headers sent by the plain article
            ' list.
            paramListaReport.Add(New ReportParameter("GRID_HEADER_IMG_SLIKA", str_frmPrintA4_GRID_HEADER_SLIKA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_IMG_IKONA", str_frmPrintA4_GRID_HEADER_IKONA, True))


            ' As in the other lists, the footer is sent only when the option is enabled.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                paramListaReport.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If


            'snimi parametre
            myReport.SetParameters(paramListaReport)

        Catch ex As Exception
            ' The log code is the same one the plain article list uses, so log entries from the
            ' two article reports share it.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744010" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Configures myReport for the raw-material list, which uses its own list type and RDLC.
    ''' Besides different header captions, it is the only method here that can send SEARCH_TEXT.
    ''' </summary>
    Public Sub CreateListReport_OSNOVNO_SIROVINE(ByRef myReport As LocalReport, tobj_Osn_List As cls_osn_SIROVINA_List)
        Try
            ' The display name uses the same eight-digit date suffix as the article reports.
            myReport.DisplayName = "ListaSirovina_" & Now.ToString("yyyyMMdd")
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_osn_Sirovine_list.rdlc"


            'glavni datasource                                    
            Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
            ' The name has to match the dataset declared in Rep_osn_Sirovine_list.rdlc.
            reportDataSource.Name = "ds_osn_Sirovine_list_dt_osn_Sirovine_list"
            reportDataSource.Value = tobj_Osn_List.Lista_DView

            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportDataSource)


            'eventualni parametri za report
            Dim paramListaReport As New List(Of ReportParameter)


            'LOGO da li da prikazem uopce sliku logo - nakon toga ide ostalih 5 parametara
            'SLIKA
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    paramListaReport.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String((mod_PUBLIC_FUNCTIONS.mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg))), True))
                Else
                    paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                paramListaReport.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            paramListaReport.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            paramListaReport.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            paramListaReport.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramListaReport.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            paramListaReport.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))


            'OSNOVNI PODACI
            'na vrhu iznad velikog naziva
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                paramListaReport.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Date.Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                paramListaReport.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            paramListaReport.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_OSN_LISTA_SIROVINA, True))
            If var_Print_SYSTEM_NAME <> "" Then
                paramListaReport.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If


            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                paramListaReport.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' SEARCH_TEXT is sent only when a search text is set, prefixed with its label. An
            ' empty or Nothing value skips it.
            If tobj_Osn_List.Filter_Search_Text <> "" Then
                paramListaReport.Add(New ReportParameter("SEARCH_TEXT", str_frmPrintA4_lbl_SEARCH_TEXT & " " & tobj_Osn_List.Filter_Search_Text, True))
            End If

            paramListaReport.Add(New ReportParameter("GRID_SORT_BY", tobj_Osn_List.SortBy_Description, True))
            ' The count label here is the raw-material one, but the number again comes from the
            ' bound view's Count.
            paramListaReport.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_Osn_List.Lista_DView.Count, True))
            paramListaReport.Add(New ReportParameter("GRID_FILTER", str_frmPrintA4_lbl_FILTER & " " & tobj_Osn_List.Filter_Main_Description, True))


            'HEADER
            paramListaReport.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_NAZIV", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_PDV_GRUPA", str_frmPrintA4_GRID_HEADER_PDV_GRUPA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_SIROVINA, True))
            ' The last three captions cover columns that only the raw-material report has.
            paramListaReport.Add(New ReportParameter("GRID_HEADER_POVRATNA_NAKNADA", str_frmPrintA4_GRID_HEADER_POVRATNA_NAKNADA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_MINIMALNA_KOLICINA", str_frmPrintA4_GRID_HEADER_MIN_KOLICINA, True))
            paramListaReport.Add(New ReportParameter("GRID_HEADER_KALO", str_frmPrintA4_GRID_HEADER_KALO, True))

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                paramListaReport.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If


            'snimi parametre
            myReport.SetParameters(paramListaReport)

        Catch ex As Exception
            ' This log code differs from the one used by the two article reports, which tells
            ' raw-material failures apart in the log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744011" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region '/ OSNOVNI PODACI

End Module
