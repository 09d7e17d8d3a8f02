' Prepares a LocalReport to print one goods receipt on A4, using the receipt object passed in. It
' picks the embedded report definition and binds the receipt's item view as the only data source.
' It then fills a list of report parameters from global configuration, localized label strings and
' the receipt's own fields, and applies them with one SetParameters call at the end. Optional
' parts such as the logo, print time, remark and footer are decided by configuration flags, or by
' whether a value is empty or an unset date.
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

    ' skladiste
    ' primka
    Public Sub CreateListReport_SKLADISTE_PRIMKA_ITEM(ByRef myReport As LocalReport, _
                                                      tobj_Sklad_PrimkaObj As cls_sklad_PRIMKA_MAIN_Item)
        Try

            ' Concatenation with & turns Broj into text, so a receipt with Broj 15 gets the
            ' display name Primka_15.
            myReport.DisplayName = "Primka_" & tobj_Sklad_PrimkaObj.Broj
            ' The project prefix plus the file name forms the manifest resource name, which must
            ' match the embedded definition's full name exactly or the report cannot be loaded.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_Primka.rdlc"
            Dim mySource As New ReportDataSource
            ''''''''''''''''''''
            '' DATA SET
            mySource.Name = "ds_sklad_Primka_dt_sklad_Primka"
            ' The name set above must equal the dataset name declared in the definition. The same
            ' view is counted again for GRID_COUNT, so the printed row count matches the rows
            ' bound here.
            mySource.Value = tobj_Sklad_PrimkaObj.SirovineList_DView
            ' Clearing first leaves exactly one source bound, even when the same LocalReport was
            ' already used for an earlier report.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(mySource)
            ''''''''''''''''''''''''''
            ''' PARAMETRI ZA PRINT
            Dim myPrintParameterList As New List(Of ReportParameter)


            ' The logo is shown only when the configuration flag is on and a company bitmap
            ' exists. Every other case sets LOGO_HIDDEN to True.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then

                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' The third argument of each ReportParameter marks it visible. The Boolean
                    ' value goes to a constructor that takes a string, so it arrives as the text
                    ' "False".
                    myPrintParameterList.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Report parameters carry strings, so the bitmap is saved as JPEG bytes and
                    ' then encoded as Base64 text.
                    myPrintParameterList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    myPrintParameterList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If

            Else
                myPrintParameterList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            Dim COMPANY_NAME As String = varConfig_LICENCE_WORK.str_CONFIG_CompanyName
            myPrintParameterList.Add(New ReportParameter("COMPANY_NAME", COMPANY_NAME, True))
            Dim COMPANY_DATA As String = Get_CompanyData_MultilineString()
            myPrintParameterList.Add(New ReportParameter("COMPANY_DATA", COMPANY_DATA, True))
            Dim OBJECT_TYPE As String = varConfig_LICENCE_WORK.str_CONFIG_ObjectType
            myPrintParameterList.Add(New ReportParameter("OBJECT_TYPE", OBJECT_TYPE, True))
            Dim OBJECT_NAME As String = varConfig_LICENCE_WORK.str_CONFIG_ObjectName
            myPrintParameterList.Add(New ReportParameter("OBJECT_NAME", OBJECT_NAME, True))
            Dim OBJECT_ADDRESS As String = Get_ObjectAddress_MultilineString()
            myPrintParameterList.Add(New ReportParameter("OBJECT_ADDRESS", OBJECT_ADDRESS, True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The time comes from the local clock and uses day.month.year with 24-hour hours
                ' and minutes, after the localized caption and one space.
                Dim PRINT_TIME As String = str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm")
                myPrintParameterList.Add(New ReportParameter("PRINT_TIME", PRINT_TIME, True))
            Else
                ' PRINT_TIME is always supplied, even when empty, while SYSTEM_NAME and KASA_NAME
                ' below are left out entirely when their source text is empty.
                myPrintParameterList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            myPrintParameterList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_PRIMKA, True))
            If var_Print_SYSTEM_NAME <> "" Then myPrintParameterList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then myPrintParameterList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            myPrintParameterList.Add(New ReportParameter("STAT_BROJ_PRIMKE", str_frmPrintA4_lbl_BROJ_PRIMKE, True))
            ' The document number and the system sequence number are passed as separate values,
            ' each with its own caption parameter.
            myPrintParameterList.Add(New ReportParameter("BROJ_PRIMKE", tobj_Sklad_PrimkaObj.Broj, True))

            myPrintParameterList.Add(New ReportParameter("STAT_SISTEMSKI_BROJ_PRIMKE", str_frmPrintA4_lbl_SISTEMSKI_BROJ, True))
            myPrintParameterList.Add(New ReportParameter("SISTEMSKI_BROJ_PRIMKE", tobj_Sklad_PrimkaObj.RedniBrojUSistemu, True))


            ' A DateTime built with New has its minimum value, and the code treats that as "no
            ' date". It then prints "-" and uses a different caption string, while the two dates
            ' below keep the same caption in both branches.
            If tobj_Sklad_PrimkaObj.Time <> New DateTime Then
                myPrintParameterList.Add(New ReportParameter("STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
                myPrintParameterList.Add(New ReportParameter("NADNEVAK", tobj_Sklad_PrimkaObj.Time.ToString("dd.MM.yyyy"), True))
            Else
                myPrintParameterList.Add(New ReportParameter("STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK_PRIMKE, True))
                myPrintParameterList.Add(New ReportParameter("NADNEVAK", "-", True))
            End If

            If tobj_Sklad_PrimkaObj.Time_Knjizenja <> New DateTime Then
                myPrintParameterList.Add(New ReportParameter("STAT_VRIJEME_KNJIZENJA", str_frmPrintA4_lbl_VRIJEME_KNJIZENJA, True))
                myPrintParameterList.Add(New ReportParameter("VRIJEME_KNJIZENJA", tobj_Sklad_PrimkaObj.Time_Knjizenja.ToString("dd.MM.yyyy"), True))
            Else
                myPrintParameterList.Add(New ReportParameter("STAT_VRIJEME_KNJIZENJA", str_frmPrintA4_lbl_VRIJEME_KNJIZENJA, True))
                myPrintParameterList.Add(New ReportParameter("VRIJEME_KNJIZENJA", "-", True))
            End If

            If tobj_Sklad_PrimkaObj.Time_Dospijece <> New DateTime Then
                myPrintParameterList.Add(New ReportParameter("STAT_VRIJEME_DOSPIJECA", str_frmPrintA4_lbl_VRIJEME_DOSPIJECA, True))
                myPrintParameterList.Add(New ReportParameter("VRIJEME_DOSPIJECA", tobj_Sklad_PrimkaObj.Time_Dospijece.ToString("dd.MM.yyyy"), True))
            Else
                myPrintParameterList.Add(New ReportParameter("STAT_VRIJEME_DOSPIJECA", str_frmPrintA4_lbl_VRIJEME_DOSPIJECA, True))
                myPrintParameterList.Add(New ReportParameter("VRIJEME_DOSPIJECA", "-", True))
            End If

            myPrintParameterList.Add(New ReportParameter("STAT_DOBAVLJAC", str_frmPrintA4_lbl_DOBAVLJAC, True))
            ' The supplier object is turned into a multi-line block of text by the helper and
            ' printed as one parameter.
            Dim kupac_data As String = Get_DobavljacData_MultilineString(tobj_Sklad_PrimkaObj.Dobavljac)
            myPrintParameterList.Add(New ReportParameter("DOBAVLJAC", kupac_data, True))

            myPrintParameterList.Add(New ReportParameter("STAT_UKUPNI_RABAT", str_frmPrintA4_lbl_UKUPNI_RABAT, True))
            ' The pattern "####,##0.00" groups thousands and always shows two decimals with at
            ' least one integer digit. For example 1234.5 becomes 1,234.50 and 0 becomes 0.00,
            ' with separators following the current culture.
            myPrintParameterList.Add(New ReportParameter("UKUPNI_RABAT", tobj_Sklad_PrimkaObj.Iznos_Count_Rabat.ToString("####,##0.00"), True))

            ' The remark caption and text are added only when the remark is non-empty, so
            ' otherwise neither parameter is supplied.
            If tobj_Sklad_PrimkaObj.Napomena.ToString <> "" Then
                myPrintParameterList.Add(New ReportParameter("STAT_NAPOMENA", str_frmPrintA4_lbl_NAPOMENA, True))
                myPrintParameterList.Add(New ReportParameter("NAPOMENA", tobj_Sklad_PrimkaObj.Napomena, True))
            End If

            ' Captions for the four totals rows. Their values follow, formatted the same way as
            ' the discount.
            myPrintParameterList.Add(New ReportParameter("STAT_POVRATNA_NAKNADA", str_frmPrintA4_lbl_POVRATNA_NAKNADA, True))
            myPrintParameterList.Add(New ReportParameter("STAT_IZNOS_BEZ_PDV", str_frmPrintA4_lbl_OSNOVICA, True))
            myPrintParameterList.Add(New ReportParameter("STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            myPrintParameterList.Add(New ReportParameter("STAT_IZNOS_SA_PDV", str_frmPrintA4_lbl_UKUPNO, True))

            myPrintParameterList.Add(New ReportParameter("POVRATNA_NAKNADA", tobj_Sklad_PrimkaObj.Iznos_PovratnaNaknada.ToString("####,##0.00"), True))
            myPrintParameterList.Add(New ReportParameter("IZNOS_BEZ_PDV", tobj_Sklad_PrimkaObj.Iznos_Netto.ToString("####,##0.00"), True))
            myPrintParameterList.Add(New ReportParameter("PDV", tobj_Sklad_PrimkaObj.Iznos_PDV.ToString("####,##0.00"), True))
            myPrintParameterList.Add(New ReportParameter("IZNOS_SA_PDV", tobj_Sklad_PrimkaObj.Iznos_Total.ToString("####,##0.00"), True))


            ' Each of the four totals has a Count amount and an Offset amount. When the Offset is
            ' non-zero, both are printed, with the Offset in parentheses. An Offset of 0.5 gives
            ' "(0.50)" and -0.5 gives "(-0.50)", because the format has no separate negative
            ' section. A zero Offset sends empty strings for both.
            If Not tobj_Sklad_PrimkaObj.Iznos_Offset_PovratnaNaknada = 0 Then
                myPrintParameterList.Add(New ReportParameter("POVRATNA_NAKNADA_COUNT", tobj_Sklad_PrimkaObj.Iznos_Count_PovratnaNaknada.ToString("####,##0.00"), True))
                myPrintParameterList.Add(New ReportParameter("POVRATNA_NAKNADA_DIFF", "(" & tobj_Sklad_PrimkaObj.Iznos_Offset_PovratnaNaknada.ToString("####,##0.00") & ")", True))
            Else
                myPrintParameterList.Add(New ReportParameter("POVRATNA_NAKNADA_COUNT", "", True))
                myPrintParameterList.Add(New ReportParameter("POVRATNA_NAKNADA_DIFF", "", True))
            End If

            ' Same rule for the net amount.
            If Not tobj_Sklad_PrimkaObj.Iznos_Offset_Netto = 0 Then
                myPrintParameterList.Add(New ReportParameter("IZNOS_BEZ_PDV_COUNT", tobj_Sklad_PrimkaObj.Iznos_Count_Netto.ToString("####,##0.00"), True))
                myPrintParameterList.Add(New ReportParameter("IZNOS_BEZ_PDV_DIFF", "(" & tobj_Sklad_PrimkaObj.Iznos_Offset_Netto.ToString("####,##0.00") & ")", True))
            Else
                myPrintParameterList.Add(New ReportParameter("IZNOS_BEZ_PDV_COUNT", "", True))
                myPrintParameterList.Add(New ReportParameter("IZNOS_BEZ_PDV_DIFF", "", True))
            End If

            ' Same rule for the tax amount.
            If Not tobj_Sklad_PrimkaObj.Iznos_Offset_PDV = 0 Then
                myPrintParameterList.Add(New ReportParameter("PDV_COUNT", tobj_Sklad_PrimkaObj.Iznos_Count_PDV.ToString("####,##0.00"), True))
                myPrintParameterList.Add(New ReportParameter("PDV_DIFF", "(" & tobj_Sklad_PrimkaObj.Iznos_Offset_PDV.ToString("####,##0.00") & ")", True))
            Else
                myPrintParameterList.Add(New ReportParameter("PDV_COUNT", "", True))
                myPrintParameterList.Add(New ReportParameter("PDV_DIFF", "", True))
            End If
            ' Same rule for the grand total.
            If Not tobj_Sklad_PrimkaObj.Iznos_Offset_Total = 0 Then
                myPrintParameterList.Add(New ReportParameter("IZNOS_SA_PDV_COUNT", tobj_Sklad_PrimkaObj.Iznos_Count_Total.ToString("####,##0.00"), True))
                myPrintParameterList.Add(New ReportParameter("IZNOS_SA_PDV_DIFF", "(" & tobj_Sklad_PrimkaObj.Iznos_Offset_Total.ToString("####,##0.00") & ")", True))
            Else
                myPrintParameterList.Add(New ReportParameter("IZNOS_SA_PDV_COUNT", "", True))
                myPrintParameterList.Add(New ReportParameter("IZNOS_SA_PDV_DIFF", "", True))
            End If

            ' The caption, a space and the number of rows in the bound view, for example the label
            ' followed by " 12" for twelve items.
            myPrintParameterList.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_Sklad_PrimkaObj.SirovineList_DView.Count, True))
            ' The receipt's own text describing the current sort order is printed as given.
            myPrintParameterList.Add(New ReportParameter("SORT_BY", tobj_Sklad_PrimkaObj.SortBy_Description, True))
            ' Column headers come from localized strings rather than the report definition, so
            ' changing the language needs no change to the definition.
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_SIROVINA, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_NAB_CIJENA", str_frmPrintA4_GRID_HEADER_NAB_CIJENA, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_RABAT", str_frmPrintA4_GRID_HEADER_RABAT, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_OSN_CIJENA", str_frmPrintA4_GRID_HEADER_OSN_CIJENA, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_NAB_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_POV_NAK", str_frmPrintA4_GRID_HEADER_POV_NAK, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            myPrintParameterList.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ''''''''''' PRINT FOOTER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                myPrintParameterList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            ' All parameters are applied in one call. Each name used above must be declared in the
            ' report definition, otherwise this call fails and the handler below logs the error.
            myReport.SetParameters(myPrintParameterList)

        Catch ex As Exception
            ' Every failure is logged with code 744041 and passed on to the caller.
            ' If it fails after the data source is added, the report may hold the new data without
            ' these parameters.
            mod_log_ErrorFileWrite("744041" & vbNewLine & ex.ToString)
            ' A bare Throw re-raises the same exception with its original stack trace.
            Throw
        End Try
    End Sub

End Module
