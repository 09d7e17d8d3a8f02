' Configures Microsoft Report Viewer LocalReport objects for two A4 list reports. The first is an
' M2Pay transaction list for a query date range, and the second is an article list with KPD codes.
' Each report routine selects an embedded RDLC and swaps in a single data source. It then builds
' one parameter list from global configuration, localized label strings and totals on the list
' object, and applies it in a single SetParameters call. The string helpers build the multi-line
' header blocks passed as COMPANY_DATA and OBJECT_ADDRESS, plus buyer and single-line company
' address text. Every routine catches and logs its own exceptions with a numeric tag, so callers
' never see a failure; the string helpers return an empty string in that case.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.DataTable

Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Reporting.WinForms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree

Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel

Partial Module mod_REPORT_A4


    ''' <summary>
    ''' Prepares myReport for the M2Pay transaction list; tobj_M2Pay_Transakcije must already hold
    ''' its query dates, bound view, sort description and totals, because they are only read here.
    ''' </summary>
    Public Sub CreateListReport_M2PAY_TRANSAKCIJE(ByRef myReport As LocalReport, tobj_M2Pay_Transakcije As cls_M2PAY_TRANSAKCIJE_List)

        Try

            ' The same start and end dates are used twice, once as yyyyMMdd here for the report
            ' name and once as dd.MM.yyyy in TIME_INTERVAL.
            myReport.DisplayName = "M2Pay_Transakcije_" & tobj_M2Pay_Transakcije.QueryObj.Query_m2pay_vrijeme_start.ToString("yyyyMMdd") & " - " & tobj_M2Pay_Transakcije.QueryObj.Query_m2pay_vrijeme_end.ToString("yyyyMMdd")
            ' The RDLC is loaded as an embedded resource, so the ReportPath_ProjectName prefix
            ' plus file name must match the resource name compiled into the assembly.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_X_Cust_M2PAY_Transakcije.rdlc"

            Dim reportDataSource_1 As New ReportDataSource
            ' This name must equal the dataset name declared inside the RDLC, otherwise the table
            ' in the report has nothing to bind to.
            reportDataSource_1.Name = "ds_x_cust_M2PAY_Transakcije_dt_x_cust_M2PAY_Transakcije"
            reportDataSource_1.Value = tobj_M2Pay_Transakcije.ResList_Dview
            ' Clearing first matters when the same LocalReport is reused for another report;
            ' otherwise an earlier data source would stay attached next to this one.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportDataSource_1)

            ' Every name added below must be declared in the RDLC. An unknown name makes
            ' SetParameters throw, and the Catch then leaves the report without any of these
            ' parameters.
            Dim ListOfParams As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            ' LOGO_HIDDEN is "False" only when the logo option is on and a bitmap is loaded. In
            ' every other case it is "True" and LOGO_IMAGE is not supplied at all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' The Boolean is passed to the string-valued constructor and converted to the
                    ' text "False"; the third argument marks the parameter as visible.
                    ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", False, True)) '' CASE 1 PRIKAZ LOGO IMAGE, LABEL TEXT SAKRI
                    ' Report parameters carry text, so the bitmap is re-encoded as JPEG bytes and
                    ' passed as a Base64 string for the RDLC to decode.
                    ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))


            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' PRINT_TIME is always supplied, empty when the option is off, so the RDLC parameter
            ' never lacks a value.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now().ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", "", True))
            End If

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_M2PAY_TRANSAKCIJE, True))

            ' SYSTEM_NAME and KASA_NAME are added only when there is text to show; when skipped,
            ' the RDLC falls back to its own default for them.
            If var_Print_SYSTEM_NAME <> "" Then
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_M2Pay_Transakcije.QueryObj.Query_m2pay_vrijeme_start.ToString("dd.MM.yyyy") & " - " & tobj_M2Pay_Transakcije.QueryObj.Query_m2pay_vrijeme_end.ToString("dd.MM.yyyy"), True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_SORT_BY", tobj_M2Pay_Transakcije.SortBy_Description, True))
            ' The row count comes from the same view bound as the data source, so the printed
            ' count matches the rows actually listed.
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_M2Pay_Transakcije.ResList_Dview.Count, True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_VRIJEME", str_frmPrintA4_GRID_HEADER_VRIJEME, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_TRANSAKCIJSKI_ID", str_frmPrintA4_GRID_HEADER_TRANSAKCIJSKI_ID, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_BROJ_RACUNA", str_frmPrintA4_GRID_HEADER_BROJ_RACUNA, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_STATUS", str_frmPrintA4_GRID_HEADER_STATUS, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_NAPOJNICA", str_frmPrintA4_GRID_HEADER_NAPOJNICA, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_TIP", str_frmPrintA4_GRID_HEADER_TIP, True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_IZNOS", str_frmPrintA4_lbl_IZNOS, True))
            ' The "####,##0.00" format always yields two decimals with group separators from the
            ' current culture. For example 1234.5 becomes "1,234.50", 0 becomes "0.00" and -5
            ' becomes "-5.00".
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("IZNOS", tobj_M2Pay_Transakcije.IZNOS.ToString("####,##0.00"), True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_NAPOJNICE", str_frmPrintA4_lbl_NAPOJNICE, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("NAPOJNICE", tobj_M2Pay_Transakcije.NAPOJNICE.ToString("####,##0.00"), True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("UKUPNO", tobj_M2Pay_Transakcije.UKUPNO.ToString("####,##0.00"), True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters are applied in one call after the list is complete; nothing is sent
            ' to the report before this point.
            myReport.SetParameters(ListOfParams)

        Catch ex As Exception
            ' The numeric prefix tags this call site in the error log. The exception is not
            ' rethrown, so the caller may go on with a report whose source or parameters are only
            ' partly set.
            mod_log_ErrorFileWrite("744185566" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Prepares myReport for the article list with KPD codes, following the same sequence as the
    ''' transaction report but with a fixed display name and no date range.
    ''' </summary>
    Public Sub CreateListReport_REST_KPD_SIFRARNIK_ARTIKLI(ByRef myReport As LocalReport, tobj_Rest_Artikli_KPD As cls_osn_ARTIKAL_KPD_List)

        Try

            myReport.DisplayName = "KPD_Sifrarnik"
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_Rest_KPD_Sifrarnik_Artikli.rdlc"

            Dim reportDataSource_1 As New ReportDataSource
            reportDataSource_1.Name = "ds_rest_kpd_sifrarnik_artikli_dt_rest_kpd_sifrarnik_artikli"
            ' Artikli_KPD_Sifre_DView is both the bound data and the source of GRID_COUNT further
            ' down.
            reportDataSource_1.Value = tobj_Rest_Artikli_KPD.Artikli_KPD_Sifre_DView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportDataSource_1)

            Dim ListOfParams As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", False, True)) '' CASE 1 PRIKAZ LOGO IMAGE, LABEL TEXT SAKRI
                    ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now().ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("PRINT_TIME", "", True))
            End If

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_REST_KPD_SIFRARNIK, True))

            If var_Print_SYSTEM_NAME <> "" Then
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' The two counters are read from the list object as already computed; this method does
            ' not recount them from the view.
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_COUNT_SA_KPD_SIFROM", str_frmPrintA4_BR_ARTIKALA_SA_KPD_SIFROM & " " & tobj_Rest_Artikli_KPD.Var_Count_ARTIKLI_Sa_KPD_Sifrom, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LBL_COUNT_BEZ_KPD_SIFRE", str_frmPrintA4_BR_ARTIKALA_BEZ_KPD_SIFRE & " " & tobj_Rest_Artikli_KPD.Var_Count_ARTIKLI_Bez_KPD_Sifre, True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_SORT_BY", tobj_Rest_Artikli_KPD.SortBy_Description, True))
            ' Because this counts the bound view, it can differ from the sum of the two counters
            ' above whenever the view shows only part of the articles.
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Rest_Artikli_KPD.Artikli_KPD_Sifre_DView.Count, True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_KPD_SIFRA", str_frmPrintA4_GRID_HEADER_KPD_SIFRA, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_KPD_OPIS", str_frmPrintA4_GRID_HEADER_KPD_OPIS, True))
            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_KPD_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KPD_KATEGORIJA, True))

            ListOfParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            myReport.SetParameters(ListOfParams)

        Catch ex As Exception
            ' Logged with its own tag; as above, the error is swallowed and the caller is not
            ' informed.
            mod_log_ErrorFileWrite("744105464" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Builds the buyer block from an archived receipt. The label comes first, then the optional
    ''' company name, then an address line that is always added, then the optional country, OIB and
    ''' tax number, each on its own line.
    ''' </summary>
    Public Function Get_Kupac_MultilineString_RacunArchive(inObj As cls_main_RACUN) As String
        Try
            Dim var_Return_String As String = str_frmPrintA4_lbl_KUPAC
            If inObj.Racun_Tvrtka_Name <> "" Then
                var_Return_String &= vbNewLine & inObj.Racun_Tvrtka_Name
            End If
            ' This line is appended even when all address fields are empty, producing " , ". With
            ' street "A", number "1", postal code "P" and place "M" it yields "A 1, P M".
            var_Return_String &= vbNewLine & inObj.Racun_Tvrtka_Address_Name & " " & inObj.Racun_Tvrtka_Address_Number & ", " & inObj.Racun_Tvrtka_Mjesto_PostanskiBroj & " " & inObj.Racun_Tvrtka_Mjesto_Name
            If inObj.Racun_Tvrtka_Drzava <> "" Then
                var_Return_String &= vbNewLine & inObj.Racun_Tvrtka_Drzava
            End If

            If inObj.Racun_Tvrtka_OIB <> "" Then
                var_Return_String &= vbNewLine & str_frmPrintA4_OIB & " " & inObj.Racun_Tvrtka_OIB
            End If

            If inObj.Racun_Tvrtka_PorezniBroj <> "" Then
                var_Return_String &= vbNewLine & str_PRINT_POREZNI_BROJ & " " & inObj.Racun_Tvrtka_PorezniBroj
            End If

            Return var_Return_String
        Catch ex As Exception
            mod_log_ErrorFileWrite("992005" & vbNewLine & ex.ToString)
            ' On failure the whole block is dropped rather than returning the part built so far.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds the company header block. Each present item is prefixed with vbNewLine rather than
    ''' followed by one, so only the first line starts with a break, and the final Trim removes it.
    ''' </summary>
    Public Function Get_CompanyData_MultilineString() As String
        Try
            Dim Var_Return_String As String = ""

            ' With a street, the result is street plus number, followed by ", postal code place"
            ' when a place is set. Without a street, only "postal code place" is written, and only
            ' when the place is set.
            If varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name <> "" Then
                Var_Return_String &= vbNewLine
                Var_Return_String &= varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name <> "" Then
                    Var_Return_String &= ", " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name
                End If
            Else
                ' If neither street nor place name is set, no address line appears at all, even
                ' when a postal code is configured.
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name <> "" Then
                    Var_Return_String &= vbNewLine
                    Var_Return_String &= varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name
                End If
            End If

            If varConfig_LICENCE_WORK.str_CONFIG_CompanyTel <> "" Then
                Var_Return_String &= vbNewLine
                Var_Return_String &= str_frmPrintA4_TEL & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyTel
            End If

            If varConfig_LICENCE_WORK.str_CONFIG_CompanyFax <> "" Then
                Var_Return_String &= vbNewLine
                Var_Return_String &= str_frmPrintA4_FAX & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyFax
            End If

            If varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB <> "" Then
                Var_Return_String &= vbNewLine
                Var_Return_String &= str_frmPrintA4_OIB & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB
            End If

            ' The owner line needs both the layout flag and a non-empty name.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_VLASNIK = True Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector <> "" Then
                    Var_Return_String &= vbNewLine
                    Var_Return_String &= str_frmPrintA4_VLASNIK & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyDirector
                End If
            End If

            If varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN <> "" Then
                Var_Return_String &= vbNewLine
                Var_Return_String &= str_frmPrintA4_IBAN & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN
            End If

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_TEL = True Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyTel <> "" Then
                    Var_Return_String &= vbNewLine
                    Var_Return_String &= str_frmPrintA4_TEL & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyTel
                End If
            End If

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_HEADER_SHOW_COMPANY_FAX = True Then
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyFax <> "" Then
                    Var_Return_String &= vbNewLine
                    Var_Return_String &= str_frmPrintA4_FAX & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyFax
                End If
            End If

            ' The two free header texts from the print options come last, in fixed order, and are
            ' skipped when empty.
            If varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_1 <> "" Then
                Var_Return_String &= vbNewLine
                Var_Return_String &= varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_1
            End If

            If varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_2 <> "" Then
                Var_Return_String &= vbNewLine
                Var_Return_String &= varConfig_PRINT_OPTIONS.Config_TEXT_ZAGLAVLJE_2
            End If

            ' Trim removes the leading vbNewLine. For example, if only the OIB is set, the result
            ' is the OIB label, a space and the number, with no blank first line. If nothing is
            ' set, the result is "".
            Return Var_Return_String.Trim
        Catch ex As Exception
            mod_log_ErrorFileWrite("744005" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Single-line company address using the same street and place rules as the multi-line block,
    ''' but with no line breaks, so it can sit inside running text.
    ''' </summary>
    Public Function Get_CompanyAddress_String() As String
        Try
            Dim Var_Return_String As String = ""

            If varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name <> "" Then
                Var_Return_String &= varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name <> "" Then
                    Var_Return_String &= ", " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name
                End If
            Else
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name <> "" Then
                    Var_Return_String &= varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name
                End If
            End If

            ' Trim here mainly removes a leading space that appears when only the place name is
            ' set and the postal code is empty.
            Return Var_Return_String.Trim
        Catch ex As Exception
            mod_log_ErrorFileWrite("744005" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds the two-line object address: street plus number on the first line, then postal code
    ''' and place name on the next. For example "S", "2", "P", "M" becomes "S 2", a line break, then
    ''' "P M"; with no street it is just "P M".
    ''' </summary>
    Public Function Get_ObjectAddress_MultilineString() As String
        Try
            Dim Var_Return_String As String = ""

            If varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Name <> "" Then
                Var_Return_String &= varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Broj
                If varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_Name <> "" Then
                    Var_Return_String &= vbNewLine & varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_Name
                End If
                ' Both branches end with a line break after the address; it does not reach the
                ' caller because of the Trim below.
                Var_Return_String &= vbNewLine
            Else
                If varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_Name <> "" Then
                    Var_Return_String &= varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_Name
                    Var_Return_String &= vbNewLine
                End If
            End If

            ' Trim removes that trailing break, so an address with neither street nor place
            ' returns "" and a full one returns exactly two lines.
            Return Var_Return_String.Trim
        Catch ex As Exception
            mod_log_ErrorFileWrite("744885" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

End Module
