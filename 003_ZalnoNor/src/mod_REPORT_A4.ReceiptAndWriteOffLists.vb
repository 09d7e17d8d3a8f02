' Fills a caller-supplied LocalReport so it can render one of two A4 document lists, one for each
' procedure. Each picks an embedded RDLC definition, binds the list object's data view as the only
' data source, and builds a parameter list from global configuration, localized captions and the
' list object's filters and totals. Parameters are applied in a single SetParameters call at the
' very end. Any exception is written to the error log under a fixed numeric code and is not
' rethrown, so the caller receives no signal that setup failed.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Ionic.Zip
Imports Microsoft.Reporting.WinForms
Imports BluePOS.DB_result
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' Configures myReport in place: the display name comes from the query dates, the data comes
    ''' from PrimkeDView, and header, filter, caption and total parameters come from the list object
    ''' and global settings. The caller is expected to render or print the report afterwards.
    ''' </summary>
    Sub CreateListReport_SKLADISTE_PRIMKA_LISTA(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, tobj_Sklad_ListaPrimka As cls_sklad_PRIMKA_MAIN_List)
        Try
            ' A DateStart with year 1 is the DateTime default, which is taken to mean no date
            ' filter and gives the "_Sve" name. Otherwise each date is written as eight digits
            ' (yyyyMMdd) and the two are joined by a hyphen. The printed period further down is
            ' decided by Is_All, not by this check.
            If tobj_Sklad_ListaPrimka.QueryObj.DateStart.Year = 1 Then
                myReport.DisplayName = "ListaPrimki_Sve"
            Else
                myReport.DisplayName = "ListaPrimki_" & tobj_Sklad_ListaPrimka.QueryObj.DateStart.ToString("yyyyMMdd") & "-" & tobj_Sklad_ListaPrimka.QueryObj.DateEnd.ToString("yyyyMMdd")
            End If
            ' The resource name is the project prefix joined to the RDLC file name, so the
            ' definition has to be embedded under exactly that name.
            myReport.ReportEmbeddedResource = String.Concat(ReportPath_ProjectName, "Rep_sklad_Lista_Primke.rdlc")
            Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource()
            ' ReportViewer matches a data source to a report dataset by name, so this string must
            ' equal the dataset name declared in the RDLC or the table has no data.
            ReportDataSource1.Name = "ds_sklad_Primke_list_dt_sklad_Primke_list"
            ReportDataSource1.Value = tobj_Sklad_ListaPrimka.PrimkeDView
            ' Clearing first means a LocalReport reused from an earlier report does not keep a
            ' stale data source next to the new one.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource1)
            ' Pass required parameters into the report
            Dim paramList As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            ' LOGO_HIDDEN is False only when the logo option is on and a bitmap is loaded. In
            ' every other case only LOGO_HIDDEN=True is sent and LOGO_IMAGE is left unset. The
            ' image travels as a Base64 JPEG string because report parameter values are strings,
            ' and the Boolean is passed in its string form.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then 'OPTION....SHOW LOGO
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then 'logo is defined
                    paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", False, True))
                    paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' These company and location header lines come straight from the licence
            ' configuration. The two helper calls return multi-line text.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))
            ' When the option is off, an empty string is still passed, so PRINT_TIME always
            ' receives a value.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then '-----> OPTION SHOW VREMEI ISPISA
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", "", True))
            End If
            ' The main title caption is the only header text that differs between the two lists.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_LISTA_PRIMKI, True))

            ' SYSTEM_NAME and KASA_NAME are added only when their source text is non-empty. When
            ' skipped, the report definition alone decides their value.
            If var_Print_SYSTEM_NAME <> "" Then
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            ' A filtered list prints "label dd.MM.yyyy-dd.MM.yyyy". An unfiltered list prints the
            ' all-documents caption instead.
            If tobj_Sklad_ListaPrimka.QueryObj.Is_All = False Then '---> print date INTERVAL 
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Sklad_ListaPrimka.QueryObj.DateStart.ToString("dd.MM.yyyy") & "-" & tobj_Sklad_ListaPrimka.QueryObj.DateEnd.ToString("dd.MM.yyyy"), True))
            Else
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_SVI_DOKUMENTI, True))
            End If
            'Dobavljac:
            If tobj_Sklad_ListaPrimka.QueryObj.Dobavljac_ID <> -1 Then
                ' A Dobavljac_ID of -1 marks the absence of a supplier filter, and the parameter
                ' is then sent as an empty string.
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("DOBAVLJAC", str_frmPrintA4_lbl_DOBAVLJAC & " " & tobj_Sklad_ListaPrimka.QueryObj.Dobavljac_Name, True))
            Else
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("DOBAVLJAC", "", True))
            End If
            ' GRID_COUNT uses the Count of the same view that is bound as data, so the printed
            ' count describes the rows handed to the report.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_SORT_BY", tobj_Sklad_ListaPrimka.SortBy_Description, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_COUNT", str_frmPrintA4_BR_PRIMKE & " " & tobj_Sklad_ListaPrimka.PrimkeDView.Count, True))

            ' Every column header is a localized caption supplied from code, so changing a heading
            ' means changing these strings rather than the RDLC.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_BROJ_SYSTEM", str_frmPrintA4_GRID_HEADER_BROJ_SYSTEM, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_BROJ", str_frmPrintA4_GRID_HEADER_BROJ, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_DATUM", str_frmPrintA4_GRID_HEADER_NADNEVAK, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_DOBAVLJAC", str_frmPrintA4_GRID_HEADER_DOBAVLJAC, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_DATUM_KNJIZENJA", str_frmPrintA4_GRID_HEADER_DATUM_KNJIZENJA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_DATUM_DOSPIJECA", str_frmPrintA4_GRID_HEADER_DATUM_DOSPIJECA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_POV_NAK", str_frmPrintA4_GRID_HEADER_POV_NAK, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ' The TOT_STAT_* parameters carry the captions for the totals block, and the TOT_*
            ' parameters carry the formatted amounts.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_STAT_POVRATNA_NAKNADA", str_frmPrintA4_lbl_POVRATNA_NAKNADA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            ' "####,##0.00" groups thousands and always shows two decimals. For example, 1234.5
            ' becomes 1,234.50 and 0 becomes 0.00, with separators taken from the current culture.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_POVRATNA_NAKNADA", tobj_Sklad_ListaPrimka.Total_POVRATNA_NAKNADA.ToString("####,##0.00"), True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_OSNOVICA", tobj_Sklad_ListaPrimka.Total_OSNOVICA.ToString("####,##0.00"), True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_PDV", tobj_Sklad_ListaPrimka.Total_PDV.ToString("####,##0.00"), True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_UKUPNO", tobj_Sklad_ListaPrimka.Total_UKUPNO.ToString("####,##0.00"), True))
            ' The item count is sent as a plain integer string with no grouping.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_UKUPNO_STAVKE_COUNT", tobj_Sklad_ListaPrimka.Total_STAVKE_Count.ToString(), True))

            ' FOOTER_TEXT is only sent when the option is on, and otherwise falls to the report
            ' definition.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If
            ' All parameters are applied together here. If an exception occurs earlier, the report
            ' keeps its new resource and data source but receives none of these parameters.
            myReport.SetParameters(paramList)
        Catch ex As Exception
            ' The code "744044" identifies this procedure in the log. The exception is swallowed,
            ' so the caller continues with a partly configured report.
            mod_log_ErrorFileWrite("744044" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same sequence as the receipt list, with these differences: the dates and the
    ''' all-flag are read directly from the list object; there is no supplier filter and no
    ''' system-number column; a PDV_HIDDEN switch is sent; totals come from the count_* members; and
    ''' no item count is passed.
    ''' </summary>
    Sub CreateListReport_SKLADISTE_OTPIS_LISTA(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, tobj_Sklad_ListaOtpis As cls_sklad_OTPIS_List)
        Try
            ' The year-1 check again selects the "_Sve" display name. Otherwise the name uses two
            ' yyyyMMdd dates joined by a hyphen.
            If tobj_Sklad_ListaOtpis.DateStart.Year = 1 Then
                myReport.DisplayName = "ListaOtpisa_Sve"
            Else
                myReport.DisplayName = "ListaOtpisa_" & tobj_Sklad_ListaOtpis.DateStart.ToString("yyyyMMdd") & "-" & tobj_Sklad_ListaOtpis.DateEnd.ToString("yyyyMMdd")
            End If
            ' This uses a separate RDLC definition, so any parameter added here must also be
            ' declared in that file.
            myReport.ReportEmbeddedResource = String.Concat(ReportPath_ProjectName, "Rep_sklad_Lista_Otpis.rdlc")
            Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource()
            ' This name must match the dataset name inside Rep_sklad_Lista_Otpis.rdlc.
            ReportDataSource1.Name = "ds_sklad_Otpisi_list_dt_sklad_Otpisi_list"
            ReportDataSource1.Value = tobj_Sklad_ListaOtpis.OtpisDView
            ' The report's data sources are cleared before the single write-off view is added, so
            ' no earlier binding remains.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource1)
            ' Pass required parameters into the report
            Dim paramList As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            ' The logo rule is the same as in the receipt list: the image is sent only when the
            ' option is on and a bitmap exists.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then 'OPTION....SHOW LOGO
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then 'logo is defined
                    paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", False, True))
                    paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
            End If

            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))
            ' An empty PRINT_TIME is sent when the option is off, so the parameter always has a
            ' value.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then '-----> OPTION SHOW VREMEI ISPISA
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", "", True))
            End If
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_LISTA_OTPISA, True))

            If var_Print_SYSTEM_NAME <> "" Then
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            ' IsAll alone decides between the period text and the all-documents caption. It is
            ' evaluated independently of the DateStart year check used for the display name.
            If tobj_Sklad_ListaOtpis.IsAll = False Then '---> print date INTERVAL 
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Sklad_ListaOtpis.DateStart.ToString("dd.MM.yyyy") & "-" & tobj_Sklad_ListaOtpis.DateEnd.ToString("dd.MM.yyyy"), True))
            Else
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_SVI_DOKUMENTI, True))
            End If
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_SORT_BY", tobj_Sklad_ListaOtpis.SortBy_Description, True))

            ' The count shown is the Count of OtpisDView, the same view bound as the report's
            ' data.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_COUNT", str_frmPrintA4_BR_OTPIS & " " & tobj_Sklad_ListaOtpis.OtpisDView.Count, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_BROJ", str_frmPrintA4_GRID_HEADER_BROJ, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_DATUM", str_frmPrintA4_GRID_HEADER_NADNEVAK, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_OPIS", str_frmPrintA4_GRID_HEADER_OPIS, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_NAPOMENA", str_frmPrintA4_GRID_HEADER_NAPOMENA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_POV_NAK", str_frmPrintA4_GRID_HEADER_POV_NAK, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            ' PDV_HIDDEN follows the tax-display option: False shows the tax column and True hides
            ' it. The report definition is expected to use it for visibility.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV_HIDDEN", False, True))
            Else
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV_HIDDEN", True, True))
            End If

            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_STAT_POVRATNA_NAKNADA", str_frmPrintA4_lbl_POVRATNA_NAKNADA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            ' The totals use the same "####,##0.00" pattern as the receipt list. For example, 0.5
            ' prints as 0.50.
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_POVRATNA_NAKNADA", tobj_Sklad_ListaOtpis.count_POVRATNA_NAKNADA.ToString("####,##0.00"), True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_OSNOVICA", tobj_Sklad_ListaOtpis.count_OSNOVICA.ToString("####,##0.00"), True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_PDV", tobj_Sklad_ListaOtpis.count_PDV.ToString("####,##0.00"), True))
            paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TOT_UKUPNO", tobj_Sklad_ListaOtpis.count_UKUPNO.ToString("####,##0.00"), True))

            ' As in the receipt list, the footer parameter is added only when the option is
            ' enabled.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                paramList.Add(New Microsoft.Reporting.WinForms.ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If
            ' Parameters are applied in one call, so a failure before this point leaves them all
            ' unset.
            myReport.SetParameters(paramList)
        Catch ex As Exception
            ' The code "744045" distinguishes this procedure's log entries from those of the
            ' receipt list. The error is logged and not rethrown.
            mod_log_ErrorFileWrite("744045" & vbCrLf & ex.ToString)
        End Try
    End Sub


End Module
