' Fills a Microsoft ReportViewer LocalReport for two A4 reports that compare ordered article
' quantities and amounts with those on issued receipts over a time period, one summarised and one
' detailed. Each method takes an already computed result object, binds one of its data views as
' the only data source, and sends header, logo, label, column-header and total parameters in a
' single SetParameters call. Everything else is read from module-wide configuration and localized
' string variables, which must be loaded before either method runs. Neither method computes
' figures itself; totals and sort text come from the result object.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4


#Region "NARUDZBE"

#Region "1 - GRUPNO - MANAG_NARUDZBE_UTROSAK_ARTIKALA (SUMA)"

    ''' <summary>
    ''' Builds the summary difference report into the caller's LocalReport, using the object's
    ''' summary view and totals; the caller renders or prints the report afterwards.
    ''' </summary>
    Public Sub CreateListReport_MANAG_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, ByVal tobj_Narudzbe_UtrosakArtikala As cls_man_NARUDZBA_Utrosak_Artikala_Razlika)

        ' Any exception is logged and swallowed, so the caller gets back a report that may be only
        ' partly set up, with no error raised.
        Try

            ' The yyyyMMdd format gives eight plain digits per date, so the default export file
            ' name holds no dots or slashes and sorts by period start.
            myReport.DisplayName = "Narudzbe_UtrosakArtikala_" & tobj_Narudzbe_UtrosakArtikala.var_UseTime_Start.ToString("yyyyMMdd") & " - " & tobj_Narudzbe_UtrosakArtikala.var_UseTime_end.ToString("yyyyMMdd")

            ' The resource name is the project prefix plus the rdlc file name, and it has to match
            ' a report embedded in the assembly exactly.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Naruzbe_ProdaniArtikli_Razlika.rdlc"

            Dim rptdsInvoiceLineItems As New Microsoft.Reporting.WinForms.ReportDataSource

            ' This name has to equal the dataset name declared inside the rdlc; with any other
            ' name the report table gets no rows.
            rptdsInvoiceLineItems.Name = "ds_manag_Narudzbe_ProdaniArtikli_Razlika_dt_manag_Narudzbe_ProdaniArtikli_Razlika"
            ' The summary view is bound here and counted again for GRID_COUNT, so the printed row
            ' count matches the rows shown.
            rptdsInvoiceLineItems.Value = tobj_Narudzbe_UtrosakArtikala.Result_DView_FULL


            ' Clearing first stops a data source from an earlier call on the same LocalReport from
            ' being left in place next to the new one.
            myReport.DataSources.Clear()

            myReport.DataSources.Add(rptdsInvoiceLineItems)


            'deklarisi listu parametara
            Dim listaParametaraREPORT As New List(Of ReportParameter)

            'sad kreiramo proiizvoljne parametre
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then

                'ako postoji slika logotipa
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    ' The Boolean is passed as the text value, so the report gets "False" here and
                    ' "True" in both hide branches.
                    listaParametaraREPORT.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The logo goes in as JPEG bytes turned into Base64 text, because a report
                    ' parameter carries strings. LOGO_IMAGE is set only on this branch, so when
                    ' the logo is hidden the report uses its own default for it.
                    listaParametaraREPORT.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else

                    ' The logo is turned on in configuration but no bitmap is loaded, so it is
                    ' hidden instead of sending an empty image.
                    listaParametaraREPORT.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else

                'ako ne zelimo logo na ispisu
                listaParametaraREPORT.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            ' Header block: company and object details come from the licence configuration, and
            ' the two multiline helpers build the address and company text.
            listaParametaraREPORT.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            listaParametaraREPORT.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            listaParametaraREPORT.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            listaParametaraREPORT.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            listaParametaraREPORT.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            'ispisi drama
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then

                ' The time is taken from the local clock when the report is built, not from the
                ' reported period.
                listaParametaraREPORT.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else

                ' An empty string is sent rather than leaving the parameter out, so PRINT_TIME is
                ' always set.
                listaParametaraREPORT.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' The first title is shared by both reports; the second line tells the summary report
            ' apart from the detailed one.
            listaParametaraREPORT.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_NARUDZBE_UTROSAK_ARTIKALA, True))
            listaParametaraREPORT.Add(New ReportParameter("MAIN_LABEL_2", str_frmPrintA4_MAIN_STRING_MANAG_RAZLIKA_NARUDZBI_I_IZDANIH_RACUNA, True))

            'uvedi i naziv sustava
            If Not var_Print_SYSTEM_NAME = "" Then
                ' Added only when a system name exists; if it is empty the parameter is not sent
                ' and the report falls back to its default.
                listaParametaraREPORT.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            'uvedi i naziv kase
            If Not varConfig_KASA_INFO.Kasa_Name = "" Then
                ' Same rule as SYSTEM_NAME: the cash register line is left out completely when the
                ' register has no name.
                listaParametaraREPORT.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            ' The period is shown as dd.MM.yyyy, with dots, unlike the digits-only form used in
            ' the display name.
            listaParametaraREPORT.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Narudzbe_UtrosakArtikala.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_Narudzbe_UtrosakArtikala.var_UseTime_end.ToString("dd.MM.yyyy"), True))
            ' The sort description comes ready-made from the result object, so the report only
            ' shows it and does not sort anything.
            listaParametaraREPORT.Add(New ReportParameter("GRID_SORT_BY", tobj_Narudzbe_UtrosakArtikala.SortBy_Description, True))

            ' Count is joined to the label as text, for example a label followed by a space and 42
            ' for a view holding 42 rows.
            listaParametaraREPORT.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Narudzbe_UtrosakArtikala.Result_DView_FULL.Count, True))

            ' Column captions come from localized string variables, so the rdlc holds no fixed
            ' header text.
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_KOLICINA_NARUDZBE", str_frmPrintA4_GRID_HEADER_KOLICINA_NARUDZBE, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_KOLICINA_RACUNI", str_frmPrintA4_GRID_HEADER_KOLICINA_RACUNI, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_KOLICINA_RAZLIKA", str_frmPrintA4_GRID_HEADER_KOLICINA_RAZLIKA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_UKUPNO_NARUDZBE", str_frmPrintA4_GRID_HEADER_UKUPNO_NARUDZBE, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_UKUPNO_RACUNI", str_frmPrintA4_GRID_HEADER_UKUPNO_RACUNI, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_UKUPNO_RAZLIKA", str_frmPrintA4_GRID_HEADER_UKUPNO_RAZLIKA, True))

            'statistika
            listaParametaraREPORT.Add(New ReportParameter("STAT_UKUPNO_NARUDZBE", str_PRINT_UKUPNO_NARUDZBE, True))
            ' The format "####,##0.00" groups thousands and always shows two decimals with at
            ' least one integer digit; 1234.5 becomes "1,234.50" under a culture with comma
            ' grouping, and zero becomes "0.00". Separators follow the current culture.
            listaParametaraREPORT.Add(New ReportParameter("UKUPNO_NARUDZBE", tobj_Narudzbe_UtrosakArtikala.TOT_Total_NARUDZBE.ToString("####,##0.00"), True))
            listaParametaraREPORT.Add(New ReportParameter("STAT_UKUPNO_RACUNI", str_PRINT_UKUPNO_RACUNI, True))
            listaParametaraREPORT.Add(New ReportParameter("UKUPNO_RACUNI", tobj_Narudzbe_UtrosakArtikala.TOT_Total_RACUNI.ToString("####,##0.00"), True))
            listaParametaraREPORT.Add(New ReportParameter("STAT_RAZLIKA", str_PRINT_RAZLIKA, True))
            ' The difference total is read as computed by the result object and is not worked out
            ' here from the other two totals.
            listaParametaraREPORT.Add(New ReportParameter("RAZLIKA", tobj_Narudzbe_UtrosakArtikala.TOT_Total_RAZLIKA.ToString("####,##0.00"), True))


            ' The footer text is the last parameter added; order in the list does not matter, only
            ' the names.
            listaParametaraREPORT.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters go over in one call, after the data source is in place; any exception
            ' it throws ends up in the Catch below.
            myReport.SetParameters(listaParametaraREPORT)

        Catch ex As Exception

            ' The numeric prefix marks this method in the error log file; the full exception text
            ' follows on the next line.
            mod_log_ErrorFileWrite("74410912" & vbNewLine & ex.ToString)

        End Try
    End Sub

#End Region

#Region "1 - GRUPNO - MANAG_NARUDZBE_UTROSAK_ARTIKALA_FULL (DETALJNO)"

    ''' <summary>
    ''' Detailed variant: it is the same as the summary method except for the rdlc file, the dataset
    ''' name, the bound DETAILS view and the second title string.
    ''' </summary>
    Public Sub CreateListReport_MANAG_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_DETALJNO(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, ByVal tobj_Narudzbe_UtrosakArtikala As cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full)

        Try

            ' The display name is built exactly as in the summary method, so both reports export
            ' under the same default name for the same period.
            myReport.DisplayName = "Narudzbe_UtrosakArtikala_" & tobj_Narudzbe_UtrosakArtikala.var_UseTime_Start.ToString("yyyyMMdd") & " - " & tobj_Narudzbe_UtrosakArtikala.var_UseTime_end.ToString("yyyyMMdd")

            ' This points at the Full rdlc, whose dataset name below has to match it.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Naruzbe_ProdaniArtikli_Razlika_Full.rdlc"

            Dim rptdsInvoiceLineItems As New Microsoft.Reporting.WinForms.ReportDataSource

            ' This has to match the dataset declared in the Full rdlc, not the summary one.
            rptdsInvoiceLineItems.Name = "ds_manag_Narudzbe_ProdaniArtikli_Razlika_Full_dt_manag_Narudzbe_ProdaniArtikli_Razlika_Full"
            ' The detailed view is bound here, and it is the same view counted for GRID_COUNT
            ' further down.
            rptdsInvoiceLineItems.Value = tobj_Narudzbe_UtrosakArtikala.Result_DView_DETAILS


            ' This clears any earlier source, for example from the summary method run on the same
            ' LocalReport, before the detailed view is added.
            myReport.DataSources.Clear()

            myReport.DataSources.Add(rptdsInvoiceLineItems)


            'deklarisi listu parametara
            Dim listaParametaraREPORT As New List(Of ReportParameter)

            'sad kreiramo proiizvoljne parametre
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then

                'ako postoji slika logotipa
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    listaParametaraREPORT.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The logo is encoded the same way as in the summary report: JPEG bytes to
                    ' Base64 text.
                    listaParametaraREPORT.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else

                    listaParametaraREPORT.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else

                'ako ne zelimo logo na ispisu
                listaParametaraREPORT.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            listaParametaraREPORT.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            listaParametaraREPORT.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            listaParametaraREPORT.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            listaParametaraREPORT.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            listaParametaraREPORT.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            'ispisi drama
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then

                listaParametaraREPORT.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else

                listaParametaraREPORT.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            listaParametaraREPORT.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_NARUDZBE_UTROSAK_ARTIKALA, True))
            ' Only this second title differs from the summary report's parameters, and it marks
            ' the printout as detailed.
            listaParametaraREPORT.Add(New ReportParameter("MAIN_LABEL_2", str_frmPrintA4_MAIN_STRING_MANAG_RAZLIKA_NARUDZBI_I_IZDANIH_RACUNA_DETALJNO, True))

            'uvedi i naziv sustava
            If Not var_Print_SYSTEM_NAME = "" Then
                listaParametaraREPORT.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            'uvedi i naziv kase
            If Not varConfig_KASA_INFO.Kasa_Name = "" Then
                listaParametaraREPORT.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            listaParametaraREPORT.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Narudzbe_UtrosakArtikala.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_Narudzbe_UtrosakArtikala.var_UseTime_end.ToString("dd.MM.yyyy"), True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_SORT_BY", tobj_Narudzbe_UtrosakArtikala.SortBy_Description, True))

            ' This counts the rows of the detailed view, so it can be larger than the summary
            ' report's count for the same period.
            listaParametaraREPORT.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Narudzbe_UtrosakArtikala.Result_DView_DETAILS.Count, True))

            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_KOLICINA_NARUDZBE", str_frmPrintA4_GRID_HEADER_KOLICINA_NARUDZBE, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_KOLICINA_RACUNI", str_frmPrintA4_GRID_HEADER_KOLICINA_RACUNI, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_KOLICINA_RAZLIKA", str_frmPrintA4_GRID_HEADER_KOLICINA_RAZLIKA, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_UKUPNO_NARUDZBE", str_frmPrintA4_GRID_HEADER_UKUPNO_NARUDZBE, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_UKUPNO_RACUNI", str_frmPrintA4_GRID_HEADER_UKUPNO_RACUNI, True))
            listaParametaraREPORT.Add(New ReportParameter("GRID_HEADER_UKUPNO_RAZLIKA", str_frmPrintA4_GRID_HEADER_UKUPNO_RAZLIKA, True))

            'statistika
            listaParametaraREPORT.Add(New ReportParameter("STAT_UKUPNO_NARUDZBE", str_PRINT_UKUPNO_NARUDZBE, True))
            ' The totals come from the detailed result object and use the same two-decimal grouped
            ' format as the summary report.
            listaParametaraREPORT.Add(New ReportParameter("UKUPNO_NARUDZBE", tobj_Narudzbe_UtrosakArtikala.TOT_Total_NARUDZBE.ToString("####,##0.00"), True))
            listaParametaraREPORT.Add(New ReportParameter("STAT_UKUPNO_RACUNI", str_PRINT_UKUPNO_RACUNI, True))
            listaParametaraREPORT.Add(New ReportParameter("UKUPNO_RACUNI", tobj_Narudzbe_UtrosakArtikala.TOT_Total_RACUNI.ToString("####,##0.00"), True))
            listaParametaraREPORT.Add(New ReportParameter("STAT_RAZLIKA", str_PRINT_RAZLIKA, True))
            listaParametaraREPORT.Add(New ReportParameter("RAZLIKA", tobj_Narudzbe_UtrosakArtikala.TOT_Total_RAZLIKA.ToString("####,##0.00"), True))


            listaParametaraREPORT.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters are sent at once; a name that the Full rdlc does not declare makes
            ' this fail into the Catch.
            myReport.SetParameters(listaParametaraREPORT)

        Catch ex As Exception

            ' This log prefix is different from the summary method's, so log entries show which
            ' report failed; nothing is rethrown.
            mod_log_ErrorFileWrite("744876712" & vbNewLine & ex.ToString)

        End Try
    End Sub

#End Region

#End Region

End Module
