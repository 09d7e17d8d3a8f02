' Fills a ReportViewer LocalReport for three A4 printouts: two list reports and one single-item
' report. Each method runs the same sequence on the report passed in. It sets a display name and
' an embedded RDLC resource, then replaces the data sources with exactly one named source. It then
' builds one list of string parameters from global configuration and localized label strings and
' applies it with a single SetParameters call. Any exception is swallowed and written to the error
' log with a method-specific code, so callers get no failure signal.
Imports Microsoft.Reporting.WinForms


Partial Public Module mod_REPORT_A4

#Region "Report Folders"

#Region "Sklad"

    ''' <summary>
    ''' Prepares the report for the InventuraList_DView of the given list object, with date, posting
    ''' and note column headers and a row count. The caller renders or prints myReport afterwards;
    ''' this method only configures it.
    ''' </summary>
    Public Sub CreateListReport_SKLADISTE_INVENTURA_LISTA(ByRef myReport As LocalReport, ByVal tobj_Sklad_InventuraListObj As cls_sklad_INVENTURA_List)
        ' An exception at any step leaves myReport partly configured, for example with the data
        ' source set but no parameters applied.
        Try
            'report settings
            myReport.DisplayName = "ListaInventura" + Now.ToString("yyyyMMdd")

            'define report path
            myReport.ReportEmbeddedResource = ReportPath_ProjectName + "Rep_sklad_Lista_Inventura.rdlc"

            'define report data source
            Dim rds As New ReportDataSource()
            ' The ReportDataSource name must equal the dataset name defined inside the RDLC, or
            ' rendering fails to find data; keep it in step with Rep_sklad_Lista_Inventura.rdlc.
            rds.Name = "ds_sklad_Inventura_list_dt_sklad_Inventura_list"
            rds.Value = tobj_Sklad_InventuraListObj.InventuraList_DView

            ' Clearing first keeps the report at one data source when the same LocalReport
            ' instance is reused for another printout.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds)

            'report parameters
            Dim paramsList As New List(Of ReportParameter) 'Of type ReportParameter, not ReportParameterInfo

            '========================== SHOW COMPANY LOGO ===============================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then 'show logo
                ' The logo is shown only when the config flag is on and a bitmap is loaded.
                ' Otherwise LOGO_HIDDEN is set to True and LOGO_IMAGE is never added, so the
                ' RDLC's own value for it applies.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    ' The Boolean is implicitly converted to the string "False". The third
                    ' constructor argument is the parameter's visibility flag, not its value.
                    paramsList.Add(New ReportParameter("LOGO_HIDDEN", False, True))

                    ' Report parameters carry text, so the bitmap is encoded to JPEG bytes and
                    ' then to a Base64 string for the layout to consume.
                    paramsList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    ' Logo enabled but no bitmap loaded: hide it rather than pass an empty image.
                    paramsList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                'ne pokazuj logo
                paramsList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            'company info
            'must make separate LOGO, COMPANY_INFO and OBJECT_INFO because 3,4,5 columns
            paramsList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company name and the multiline company details go in separate parameters so the
            ' layout can place them in different header columns.
            paramsList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            'pos name
            paramsList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramsList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ' Object address comes from a helper as one multiline string, like the company data
            ' above.
            paramsList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))


            '========================== DATE AND TIME ON PRINT ===============================================================
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' Print time uses day.month.year and a 24-hour clock, taken from the local clock
                ' at the moment the report is prepared, not when it is printed.
                paramsList.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"), True))

            Else
                ' PRINT_TIME is always supplied, as an empty string when disabled, so the layout
                ' never depends on a default for it.
                paramsList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If


            'ostali string
            paramsList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_LISTA_INVENTURA, True))

            ' SYSTEM_NAME and KASA_NAME are added only when non-empty. Otherwise they are not set
            ' here, and whatever the report definition provides is used.
            If var_Print_SYSTEM_NAME <> "" Then paramsList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV + " " + var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then paramsList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA + " " + varConfig_KASA_INFO.Kasa_Name, True))

            ' The count is taken from the same view bound as the data source, so it matches the
            ' grid's rows. With 12 rows the text is the label followed by " 12".
            paramsList.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_INVENTURA & " " & tobj_Sklad_InventuraListObj.InventuraList_DView.Count, True))

            paramsList.Add(New ReportParameter("GRID_HEADER_NADNEVAK", str_frmPrintA4_GRID_HEADER_NADNEVAK, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_KNJIZENJE", str_frmPrintA4_GRID_HEADER_KNJIZENJE, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_NAPOMENA", str_frmPrintA4_GRID_HEADER_NAPOMENA, True))

            '========================== FOOTER TEXT ON PRINT ===============================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then paramsList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))


            ' All parameters are applied in one call. An invalid name or value here throws and is
            ' caught below, leaving the data source bound but no parameters set.
            myReport.SetParameters(paramsList)

        Catch ex As Exception
            ' The numeric code identifies this method in the error log. The exception is not
            ' rethrown.
            mod_log_ErrorFileWrite("744044" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the list report above, bound to Lista_DView. It adds a sort description and
    ''' headers for code, name, unit, category, group, both VPC prices and the margin columns.
    ''' </summary>
    Public Sub CreateListReport_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA(ByRef myReport As LocalReport, ByVal tobj_KalkArtikala As cls_man_KALKULACIJA_ARTIKLA_List)
        Try
            'report settings
            myReport.DisplayName = "KalkulacijaArtikala_" + Now.ToString("yyyyMMdd")

            'define report path
            myReport.ReportEmbeddedResource = ReportPath_ProjectName + "Rep_manag_KalkulacijaArtikala.rdlc"

            'define report data source
            Dim rds As New ReportDataSource()
            ' Must match the dataset name inside Rep_manag_KalkulacijaArtikala.rdlc. The resource
            ' here has a different prefix from the other two layouts.
            rds.Name = "ds_manag_KalkulacijaArtikala_dt_manag_KalkulacijaArtikala"
            rds.Value = tobj_KalkArtikala.Lista_DView

            ' Replace, not append, so a reused report never carries the inventory data source into
            ' this layout.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds)

            'report parameters
            Dim paramsList As New List(Of ReportParameter) 'Of type ReportParameter, not ReportParameterInfo

            '========================== SHOW COMPANY LOGO ===============================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then 'show logo
                ' Same logo rules as the first method: hidden unless the flag is set and a bitmap
                ' exists.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    paramsList.Add(New ReportParameter("LOGO_HIDDEN", False, True))

                    paramsList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    paramsList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                'ne pokazuj logo
                paramsList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            'company info
            'must make separate LOGO, COMPANY_INFO and OBJECT_INFO because 3,4,5 columns
            paramsList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            paramsList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            'pos name
            paramsList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramsList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            paramsList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))


            '========================== DATE AND TIME ON PRINT ===============================================================
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' Same print-time format as the other reports, so all A4 printouts show the time
                ' identically.
                paramsList.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"), True))

            Else
                paramsList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If


            'ostali string
            paramsList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_KALKULACIJA_ARTIKALA, True))

            ' Optional header lines appear only when their source text is non-empty.
            If var_Print_SYSTEM_NAME <> "" Then paramsList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV + " " + var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then paramsList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA + " " + varConfig_KASA_INFO.Kasa_Name, True))

            ' The list object supplies its own human-readable sort description, so the printed
            ' header reflects whatever ordering the view currently has.
            paramsList.Add(New ReportParameter("GRID_SORT_BY", tobj_KalkArtikala.SortBy_Description, True))
            ' Row count comes from Lista_DView, the same view passed as the data source, so
            ' filtering on that view changes both.
            paramsList.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_ARTIKALA & " " & tobj_KalkArtikala.Lista_DView.Count, True))

            ' Column header texts are passed as parameters, so the layout itself holds no fixed
            ' language strings.
            paramsList.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_NAZIV", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))

            paramsList.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))

            paramsList.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_GRUPA_ARTIKALA", str_frmPrintA4_GRID_HEADER_GRUPA_ARTIKALA, True))

            ' Selling and purchase VPC headers are separate parameters because the layout has a
            ' column for each.
            paramsList.Add(New ReportParameter("GRID_HEADER_PRODAJNA_VPC_CIJENA", str_frmPrintA4_GRID_HEADER_PRODAJNA_VPC_CIJENA, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_NABAVNA_VPC_CIJENA", str_frmPrintA4_GRID_HEADER_NABAVNA_VPC_CIJENA, True))

            paramsList.Add(New ReportParameter("GRID_HEADER_MARZA", str_frmPrintA4_GRID_HEADER_MARZA, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_MARZA_POSTOTAK", str_frmPrintA4_GRID_HEADER_MARZA_POSTOTAK, True))

            '========================== FOOTER TEXT ON PRINT ===============================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then paramsList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))


            ' Parameters are applied once after the list is complete. A failure here is logged
            ' under this method's code.
            myReport.SetParameters(paramsList)

        Catch ex As Exception
            ' Distinct log code for this method; the exception is swallowed like in the others.
            mod_log_ErrorFileWrite("744010" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Prepares a single-item report. The grid is bound to the item's DTable_Normativ, and the
    ''' header is filled with the article's fields and four computed totals. ArtikalObj is
    ''' dereferenced for the display name before the Try body does anything else, so a missing
    ''' article makes every later step skip.
    ''' </summary>
    Public Sub CreateListReport_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM(ByRef myReport As LocalReport, ByVal tobj_KalulacijaArtikla_Item As cls_man_KALKULACIJA_ARTIKLA_Item)
        Try
            'report settings
            myReport.DisplayName = "KalkulacijaArtikla_" + tobj_KalulacijaArtikla_Item.ArtikalObj.Naziv


            'define report path
            myReport.ReportEmbeddedResource = ReportPath_ProjectName + "Rep_sklad_Kalkulacija_Artikla_Item.rdlc"

            'define report data source
            Dim rds As New ReportDataSource()
            ' Must match the dataset name inside Rep_sklad_Kalkulacija_Artikla_Item.rdlc. Here the
            ' value is a table rather than a view.
            rds.Name = "ds_sklad_KalkulacijaArtikla_Item_dt_sklad_KalkulacijaArtikla_Item"
            rds.Value = tobj_KalulacijaArtikla_Item.DTable_Normativ

            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds)

            'report parameters
            Dim paramsList As New List(Of ReportParameter) 'Of type ReportParameter, not ReportParameterInfo

            '========================== SHOW COMPANY LOGO ===============================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then 'show logo
                ' Logo handling is identical to the two list methods.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    paramsList.Add(New ReportParameter("LOGO_HIDDEN", False, True))

                    paramsList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    paramsList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                'ne pokazuj logo
                paramsList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            'company info
            'must make separate LOGO, COMPANY_INFO and OBJECT_INFO because 3,4,5 columns
            paramsList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            paramsList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            'pos name
            paramsList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramsList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            paramsList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))


            '========================== DATE AND TIME ON PRINT ===============================================================
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' Print time is formatted as in the other reports.
                paramsList.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"), True))

            Else
                paramsList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If


            'ostali string
            paramsList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_KALKULACIJA_ARTIKLA, True))

            ' Optional header lines follow the same non-empty rule as the list reports.
            If var_Print_SYSTEM_NAME <> "" Then paramsList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV + " " + var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then paramsList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA + " " + varConfig_KASA_INFO.Kasa_Name, True))

            ' Grid headers describe the DTable_Normativ columns: name, unit, quantity, average
            ' purchase VPC and VPC for the article.
            paramsList.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_KOLICINA_U_NORMATIVU", str_frmPrintA4_GRID_HEADER_KOLICINA_U_NORMATIVU, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_PROS_NAB_VPC_CIJENA", str_frmPrintA4_GRID_HEADER_PROS_NAB_VPC_CIJENA, True))
            paramsList.Add(New ReportParameter("GRID_HEADER_VPC_CIJENA_ZA_ARTIKAL", str_frmPrintA4_GRID_HEADER_VPC_CIJENA_ZA_ARTIKAL, True))

            ' LBL_STAT_* parameters hold the caption texts, and the matching LBL_* parameters
            ' below hold the article's values.
            paramsList.Add(New ReportParameter("LBL_STAT_NAZIV_ARTIKLA", str_frmPrintA4_lbl_NAZIV_ARTIKLA, True))
            paramsList.Add(New ReportParameter("LBL_STAT_SIFRA", str_frmPrintA4_lbl_SIFRA, True))
            paramsList.Add(New ReportParameter("LBL_STAT_JMJ", str_frmPrintA4_lbl_JMJ, True))
            paramsList.Add(New ReportParameter("LBL_STAT_CIJENA", str_frmPrintA4_lbl_CIJENA, True))
            paramsList.Add(New ReportParameter("LBL_STAT_KATEGORIJA", str_frmPrintA4_lbl_KATEGORIJA, True))
            paramsList.Add(New ReportParameter("LBL_STAT_GRUPA_PICA", str_frmPrintA4_lbl_GRUPA_PICA, True))
            paramsList.Add(New ReportParameter("LBL_STAT_GRUPA_ARTIKALA", str_frmPrintA4_lbl_GRUPA_ARTIKALA, True))
            paramsList.Add(New ReportParameter("LBL_STAT_GRUPA_PNP", str_frmPrintA4_lbl_GRUPA_PNP, True))
            paramsList.Add(New ReportParameter("LBL_STAT_GRUPA_PDV", str_frmPrintA4_lbl_GRUPA_PDV, True))

            ' Article values are passed raw. Names and descriptions go through unchanged, even if
            ' empty.
            paramsList.Add(New ReportParameter("LBL_NAZIV_ARTIKLA", tobj_KalulacijaArtikla_Item.ArtikalObj.Naziv, True))
            ' CStr formats SIFRA1 and Cijena with current-culture defaults and no fixed decimals,
            ' unlike the totals below, which use an explicit pattern.
            paramsList.Add(New ReportParameter("LBL_SIFRA", CStr(tobj_KalulacijaArtikla_Item.ArtikalObj.SIFRA1), True))
            paramsList.Add(New ReportParameter("LBL_JMJ", tobj_KalulacijaArtikla_Item.ArtikalObj.JMJ, True))
            paramsList.Add(New ReportParameter("LBL_CIJENA", CStr(tobj_KalulacijaArtikla_Item.ArtikalObj.Cijena), True))
            paramsList.Add(New ReportParameter("LBL_KATEGORIJA", tobj_KalulacijaArtikla_Item.ArtikalObj.Kategorija_Naziv, True))
            paramsList.Add(New ReportParameter("LBL_GRUPA_PICA", tobj_KalulacijaArtikla_Item.ArtikalObj.GrupaPica_Naziv, True))
            paramsList.Add(New ReportParameter("LBL_GRUPA_ARTIKALA", tobj_KalulacijaArtikla_Item.ArtikalObj.GrupaArtikala_Naziv, True))
            paramsList.Add(New ReportParameter("LBL_GRUPA_PNP", tobj_KalulacijaArtikla_Item.ArtikalObj.PNP_Naziv, True))
            paramsList.Add(New ReportParameter("LBL_GRUPA_PDV", tobj_KalulacijaArtikla_Item.ArtikalObj.PDV_Naziv, True))

            ' Captions for the four totals; their values follow in the same order.
            paramsList.Add(New ReportParameter("LBL_STAT_UKUPNA_NABAVNA_VPC", str_frmPrintA4_UKUPNA_NABAVNA_VPC, True))
            paramsList.Add(New ReportParameter("LBL_STAT_PRODAJNA_VPC", str_frmPrintA4_PRODAJNA_VPC, True))
            paramsList.Add(New ReportParameter("LBL_STAT_POSTOTAK_MARZE", str_frmPrintA4_POSTOTAK_MARZE, True))
            paramsList.Add(New ReportParameter("LBL_STAT_VRIJEDNOST_MARZE", str_frmPrintA4_VRIJEDNOST_MARZE, True))


            ' "####,##0.00" gives group separators, exactly two decimals and at least one integer
            ' digit, with separators taken from the current culture. Under an invariant culture,
            ' 1234.5 prints as "1,234.50" and 0 prints as "0.00".
            paramsList.Add(New ReportParameter("LBL_UKUPNA_NABAVNA_VPC", tobj_KalulacijaArtikla_Item.uk_nab_VPC.ToString("####,##0.00"), True))
            paramsList.Add(New ReportParameter("LBL_PRODAJNA_VPC", tobj_KalulacijaArtikla_Item.prod_VPC.ToString("####,##0.00"), True))
            ' The percentage uses the same number pattern and gets no percent sign here, so any
            ' symbol must come from the caption or layout.
            paramsList.Add(New ReportParameter("LBL_POSTOTAK_MARZE", tobj_KalulacijaArtikla_Item.marza_postotak.ToString("####,##0.00"), True))
            ' The margin value uses the same two-decimal pattern as the totals above.
            paramsList.Add(New ReportParameter("LBL_VRIJEDNOST_MARZE", tobj_KalulacijaArtikla_Item.marza.ToString("####,##0.00"), True))

            '========================== FOOTER TEXT ON PRINT ===============================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then paramsList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' Every header and value parameter is applied together. An exception from any earlier
            ' line, such as a missing ArtikalObj, skips this call entirely.
            myReport.SetParameters(paramsList)


        Catch ex As Exception
            ' Distinct log code for the single-item report; the exception is logged and not
            ' rethrown.
            mod_log_ErrorFileWrite("763565660" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#End Region

End Module
