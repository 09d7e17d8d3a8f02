' Sets up a ReportViewer LocalReport for three A4 printouts: the item lines of a purchase order, a
' single consumption with its totals, and a list of consumptions over a date range. Each builder
' follows the same order. It picks the embedded RDLC, replaces the data source, builds a parameter
' list (logo, company and object header, localized labels, grid headers, footer) and passes it in
' one SetParameters call. All three read shared configuration globals and label strings from other
' modules. Any exception is caught and written to the error log, so callers never see a failure
' and the report may be left partly set up.
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms
Imports BluePOS.mod_LANGUAGE

Partial Module mod_REPORT_A4

    ''' <summary>
    ''' Configures the passed-in report for one purchase order, binding its item view as the single
    ''' data source and filling the header, counters and column titles from configuration and
    ''' localized strings.
    ''' </summary>
    Public Sub CreateListReport_MANAG_NABAVNI_NALOG(ByRef myReport As LocalReport, ByVal tobj_NabavniNalog As cls_man_NABAVNI_NALOG_Item)
        Try
            ' The viewer uses DisplayName as the default name when the report is exported, so the
            ' order number ends up in the file name.
            myReport.DisplayName = "NabavniNalog_" & tobj_NabavniNalog.Broj
            ' The resource name is the project prefix plus the RDLC file name and must match the
            ' embedded resource exactly, or the report cannot load its definition.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_NabavniNalog.rdlc"

            Dim rptDataSource As ReportDataSource = New ReportDataSource
            ' This name must equal the dataset name declared inside the RDLC; a mismatch leaves
            ' the table without data and rendering reports a missing data source.
            rptDataSource.Name = "ds_manag_NabavniNalog_dt_manag_NabavniNalog"
            rptDataSource.Value = tobj_NabavniNalog.Stavke_DView
            ' Clearing first keeps a data source from an earlier report off this one when the same
            ' LocalReport object is reused.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rptDataSource)

            Dim rparams As New List(Of ReportParameter)

            ' LOGO_HIDDEN is True when the logo option is off or no logo bitmap is loaded.
            ' LOGO_IMAGE is added only when a bitmap exists. The bitmap is encoded as JPEG bytes
            ' and then Base64, because report parameters carry only text.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then 'Ako nema logo u config.
                    ' The constructor takes (name, text value, visible). VB turns the Boolean
                    ' False into the text "False", which the report reads back.
                    rparams.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    rparams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    rparams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                rparams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            rparams.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            rparams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            rparams.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            rparams.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            rparams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))
            ' PRINT_TIME is always supplied and is an empty string when the option is off, so the
            ' report always receives a value. The format gives day.month.year with 24-hour time.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                rparams.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                rparams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            rparams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_NABAVNI_NALOG & ": " & tobj_NabavniNalog.Broj, True))


            ' SYSTEM_NAME and KASA_NAME are added only when their text is non-empty, so the report
            ' definition has to cope with them being absent (for example through a default value).
            If var_Print_SYSTEM_NAME <> "" Then rparams.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then rparams.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            ' The count comes from the same view that is bound as the data source, so the printed
            ' number matches the rows in the table.
            rparams.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_NabavniNalog.Stavke_DView.Count, True))

            rparams.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            rparams.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            rparams.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            rparams.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_SIROVINA, True))
            rparams.Add(New ReportParameter("GRID_HEADER_KOL_NA_SKLADISTU", str_frmPrintA4_GRID_HEADER_KOLICINA_NA_SKLADISTU, True))
            rparams.Add(New ReportParameter("GRID_HEADER_KOLICINA_ZA_NABAVU", str_frmPrintA4_GRID_HEADER_KOLICINA_ZA_NABAVU, True))


            ' Here the footer depends on the logo-info option, while both consumption reports
            ' always send FOOTER_TEXT.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then rparams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))


            ' All parameters are applied in one call after the list is complete. A name the RDLC
            ' does not declare makes this call throw, which lands in the catch below.
            myReport.SetParameters(rparams)
        Catch ex As Exception
            ' The numeric tag identifies this method in the error log; the exception is swallowed
            ' here.
            mod_log_ErrorFileWrite("744449" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Configures the report for one consumption document: its item lines, header data, linked
    ''' table, waiter, cash register, orderer and receipt, the discount, PNP and grand totals, and a
    ''' not-fiscalized notice.
    ''' </summary>
    Public Sub CreateListReport_MANAG_KONZUMACIJA(ByRef myReport As LocalReport, ByVal InObj As cls_man_KONZUMACIJA_Item)
        Try
            ' Of the three builders, only this one enables external images for the report.
            myReport.EnableExternalImages = True

            myReport.DisplayName = "Konzumacija_" & InObj.Broj_Full
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Konzumacija.rdlc"

            Dim rptDataSource As ReportDataSource = New ReportDataSource
            rptDataSource.Name = "ds_manag_Konzumacija_dt_manag_Konzumacija"
            rptDataSource.Value = InObj.StavkeDView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rptDataSource)

            Dim rparams As New List(Of ReportParameter)

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then 'Ako nema logo u config.
                    rparams.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    rparams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    rparams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                rparams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            rparams.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))

            ' Company data gets an extra IBAN line, but only when an IBAN is configured; the other
            ' two reports use the plain company block.
            Dim tstrCompanyData As String = Get_CompanyData_MultilineString()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN <> "" Then
                tstrCompanyData &= vbNewLine & str_PRINT_IBAN & ": " & varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN
            End If

            rparams.Add(New ReportParameter("COMPANY_DATA", tstrCompanyData, True))
            rparams.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            rparams.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            rparams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            rparams.Add(New ReportParameter("BROJ_KONZUMACIJE", str_frmPrintA4_lbl_BROJ_KONZUMACIJE & " " & InObj.Broj_Full, True))

            ' An ID of -1 means no linked record, and in that case the matching parameter is left
            ' out. The customer is printed as the label, a line break, then the company name.
            If InObj.Tvrtka_ID <> -1 Then
                Dim tstrKupac As String = str_frmPrintA4_lbl_KUPAC
                tstrKupac &= vbCrLf & InObj.Tvrtka_Name
                rparams.Add(New ReportParameter("TVRTKA", tstrKupac, True))
            End If

            ' STOL and BROJ_DNEVNI both depend on Stol_ID, so the daily number appears only when a
            ' table is linked, even if the object holds one.
            If InObj.Stol_ID <> -1 Then rparams.Add(New ReportParameter("STOL", str_frmPrintA4_lbl_STOL & " " & InObj.Stol_Name, True))
            If InObj.Stol_ID <> -1 Then rparams.Add(New ReportParameter("BROJ_DNEVNI", str_frmPrintA4_lbl_DNEVNI_BROJ & " " & InObj.Broj_Dnevni, True))

            ' The time always appears, with the same day.month.year hour:minute pattern as the
            ' print time.
            rparams.Add(New ReportParameter("VRIJEME", str_frmPrintA4_lbl_VRIJEME & " " & InObj.Vrijeme.ToString("dd.MM.yyyy HH:mm"), True))

            If InObj.Konobar_ID <> -1 Then rparams.Add(New ReportParameter("KONOBAR", str_frmPrintA4_lbl_KONOBAR & " " & InObj.Konobar_Name, True))
            If InObj.Kasa_ID <> -1 Then rparams.Add(New ReportParameter("KASA", str_frmPrintA4_lbl_KASA & " " & InObj.Kasa_Name, True))
            If InObj.Narucitelj_ID <> -1 Then rparams.Add(New ReportParameter("OSOBA", str_frmPrintA4_lbl_NARUCITELJ & " " & InObj.Narucitelj_Name, True))

            ' The receipt number is shown only when a receipt is linked (Racun_ID not -1).
            If InObj.Racun_ID <> -1 Then rparams.Add(New ReportParameter("RACUN", str_frmPrintA4_lbl_BROJ_RACUNA & " " & InObj.Racun_Broj_Full, True))

            rparams.Add(New ReportParameter("NAPOMENA", InObj.Napomena, True))


            ' The discount block (two labels and two values) is sent only for a non-zero
            ' percentage. Amounts use the "####,##0.00" pattern with the current culture's
            ' separators, so 12.5 prints as "12.50%" with a point decimal separator or "12,50%"
            ' with a comma.
            If InObj.Total_Popust_Postotak <> 0 Then
                rparams.Add(New ReportParameter("STAT_POPUST", str_frmPrintA4_lbl_POPUST, True))
                rparams.Add(New ReportParameter("STAT_IZNOS_BEZ_POPUSTA", str_frmPrintA4_lbl_IZNOS_BEZ_POPUSTA, True))
                rparams.Add(New ReportParameter("POPUST", InObj.Total_Popust_Postotak.ToString("####,##0.00") & "%", True))
                rparams.Add(New ReportParameter("IZNOS_BEZ_POPUSTA", InObj.Total_Bez_Popusta.ToString("####,##0.00"), True))
            End If

            ' VAT label and value are sent empty, and PDV_HIDDEN is True further down, so this
            ' printout shows no VAT section. Only PNP and the grand total are shown.
            rparams.Add(New ReportParameter("STAT_PDV", "", True))
            rparams.Add(New ReportParameter("PDV", "", True))
            rparams.Add(New ReportParameter("STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            rparams.Add(New ReportParameter("PNP", InObj.Total_PNP.ToString("####,##0.00"), True))
            rparams.Add(New ReportParameter("STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            rparams.Add(New ReportParameter("UKUPNO", InObj.Total_Ukupno.ToString("####,##0.00"), True))

            rparams.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            rparams.Add(New ReportParameter("GRID_HEADER_POPUST", str_frmPrintA4_GRID_HEADER_POPUST, True))
            rparams.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            rparams.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            rparams.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))

            rparams.Add(New ReportParameter("PDV_HIDDEN", True, True))
            ' A notice stating that this is not a fiscalized receipt is always passed to the
            ' report.
            rparams.Add(New ReportParameter("STAT_OVO_NIJE_FISK_RACUN", str_PRINT_OVO_NIJE_FISKALIZIRANI_RACUN, True))
            rparams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' Every parameter that is present goes in one call; the optional ones (customer,
            ' table, waiter, discount and so on) depend on the checks above.
            myReport.SetParameters(rparams)
        Catch ex As Exception
            ' The exception is logged under this method's own tag and not rethrown.
            mod_log_ErrorFileWrite("664523546562" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Configures the report for a filtered list of consumptions. The query object supplies the
    ''' date range, filter text and search criteria, and the list supplies the sort description, row
    ''' view and overall total.
    ''' </summary>
    Public Sub CreateListReport_MANAG_KONZUMACIJE_LISTA(ByRef myReport As LocalReport, ByVal tobj_KonzumacijeList As cls_man_KONZUMACIJA_List)
        Try
            ' The display name holds both range ends as yyyyMMdd joined by a hyphen, giving an
            ' export name of the form ListaKonzumacija_yyyyMMdd-yyyyMMdd.
            myReport.DisplayName = "ListaKonzumacija_" & tobj_KonzumacijeList.QueryObj.var_UseTime_Start.ToString("yyyyMMdd") & "-" & tobj_KonzumacijeList.QueryObj.var_UseTime_End.ToString("yyyyMMdd")
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Konzumacije_List.rdlc"

            Dim rptDataSource As ReportDataSource = New ReportDataSource
            ' Must match the dataset name in Rep_manag_Konzumacije_List.rdlc, the same way as in
            ' the other builders.
            rptDataSource.Name = "ds_manag_Konzumacije_List_dt_manag_Konzumacije_List"
            rptDataSource.Value = tobj_KonzumacijeList.Konzumacije_DView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rptDataSource)

            Dim rparams As New List(Of ReportParameter)

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then 'Ako nema logo u config.
                    rparams.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    rparams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    rparams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                rparams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            rparams.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            rparams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            rparams.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            rparams.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            rparams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            rparams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_KONZUMACIJE_LISTA, True))
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                rparams.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                rparams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' The period is printed with dates only (dd.MM.yyyy), without the time part held in
            ' the query's start and end values.
            rparams.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_KonzumacijeList.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_KonzumacijeList.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy"), True))


            If var_Print_SYSTEM_NAME <> "" Then rparams.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then rparams.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))


            rparams.Add(New ReportParameter("GRID_SORT_BY", tobj_KonzumacijeList.SortBy_Description, True))
            ' The count is taken from the bound view, so it matches the number of listed
            ' consumptions.
            rparams.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_KONZUMACIJA & " " & tobj_KonzumacijeList.Konzumacije_DView.Count, True))
            rparams.Add(New ReportParameter("FILTER", str_frmPrintA4_lbl_FILTER & " " & tobj_KonzumacijeList.QueryObj.var_Filter_Description, True))

            ' The search labels are always sent. Their values below come straight from the query
            ' object, whatever text it holds for fields that were not used as filters.
            rparams.Add(New ReportParameter("SEARCH_STAT_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            rparams.Add(New ReportParameter("SEARCH_STAT_STOL", str_frmPrintA4_lbl_STOL, True))
            rparams.Add(New ReportParameter("SEARCH_STAT_KASA", str_frmPrintA4_lbl_KASA, True))
            rparams.Add(New ReportParameter("SEARCH_STAT_NARUCITELJ", str_frmPrintA4_lbl_NARUCITELJ, True))
            rparams.Add(New ReportParameter("SEARCH_STAT_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))

            rparams.Add(New ReportParameter("SEARCH_KONOBAR", tobj_KonzumacijeList.QueryObj.var_UseKonobar_Name, True))
            rparams.Add(New ReportParameter("SEARCH_STOL", tobj_KonzumacijeList.QueryObj.var_UseStol_Name, True))
            rparams.Add(New ReportParameter("SEARCH_KASA", tobj_KonzumacijeList.QueryObj.var_UseKasa_Name, True))
            rparams.Add(New ReportParameter("SEARCH_NARUCITELJ", tobj_KonzumacijeList.QueryObj.var_UseNarucitelj_Name, True))
            rparams.Add(New ReportParameter("SEARCH_TVRTKA", tobj_KonzumacijeList.QueryObj.var_UseTvrtka_Name, True))

            rparams.Add(New ReportParameter("GRID_HEADER_VRIJEME", str_frmPrintA4_GRID_HEADER_VRIJEME, True))
            rparams.Add(New ReportParameter("GRID_HEADER_BROJ_DNEVNI", str_frmPrintA4_GRID_HEADER_BROJ_DNEVNI, True))
            rparams.Add(New ReportParameter("GRID_HEADER_BROJ_FULL", str_frmPrintA4_GRID_HEADER_BROJ, True))
            rparams.Add(New ReportParameter("GRID_HEADER_KONOBAR", str_frmPrintA4_GRID_HEADER_KONOBAR, True))
            rparams.Add(New ReportParameter("GRID_HEADER_STOL", str_frmPrintA4_GRID_HEADER_STOL, True))
            rparams.Add(New ReportParameter("GRID_HEADER_OSOBA", str_frmPrintA4_GRID_HEADER_OSOBA, True))
            rparams.Add(New ReportParameter("GRID_HEADER_RACUN", str_frmPrintA4_GRID_HEADER_RACUN, True))
            rparams.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            rparams.Add(New ReportParameter("STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            ' The total comes from the list object rather than being summed here, with the same
            ' number pattern as the single consumption report.
            rparams.Add(New ReportParameter("UKUPNO", tobj_KonzumacijeList.Total_Ukupno.ToString("####,##0.00"), True))

            ' Unlike the purchase order report, the footer is sent without checking the logo-info
            ' option.
            rparams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            myReport.SetParameters(rparams)
        Catch ex As Exception
            ' The exception is logged under this method's own tag; the report may keep the
            ' resource and data source set above without parameters.
            mod_log_ErrorFileWrite("987986546354" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
