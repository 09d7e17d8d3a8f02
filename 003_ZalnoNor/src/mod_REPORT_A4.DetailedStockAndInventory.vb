' Three routines prepare a Microsoft ReportViewer LocalReport for A4 warehouse printouts: a
' detailed stock state on a given date, a completed inventory count with financial totals, and a
' blank inventory form. Each one follows the same order. It names the report and picks its
' embedded .rdlc template, then binds one data view under a fixed dataset name. Next it collects
' report parameters from global configuration, localized label strings and the passed object, and
' applies them all in a single SetParameters call. Any exception is caught and logged with a
' numeric tag, so the caller gets back a report that may be only partly set up, and no error
' reaches it.
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms
Imports System.Security.Cryptography

Partial Public Module mod_REPORT_A4

    '------------------------------------------
    Sub CreateListReport_SKLADISTE_STANJE_NA_DAN_DETALJNO(ByRef myReport As LocalReport,
                                                          ByVal tobj_Sklad_StanjeSkladistaNaDanObj As cls_sklad_REPORT_Stanje_Detaljno)
        ' Everything after this point runs inside one Try, so a failure at any step skips every
        ' later step, including SetParameters, and is only logged.
        Try
            ' DateEnd is formatted as yyyyMMdd, eight digits with no separators, so the display
            ' name carries only the day of the stock date and drops its time.
            myReport.DisplayName = "StanjeSkladista_Detaljno_" & tobj_Sklad_StanjeSkladistaNaDanObj.DateEnd.ToString("yyyyMMdd")
            ' The resource name is the prefix joined directly to the file name, so any separator
            ' the manifest name needs must already be part of ReportPath_ProjectName.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_StanjeNaDan.rdlc"
            '----------------------------------------------------
            Dim aReportDataSource As New ReportDataSource
            ' This name must equal the dataset name declared inside Rep_sklad_StanjeNaDan.rdlc, or
            ' the template's tables find no data when the report renders.
            aReportDataSource.Name = "ds_sklad_StanjeSkladistaNaDan_dt_sklad_StanjeSkladistaNaDan"
            ' The same view's Count is printed later as GRID_COUNT, so the count shown always
            ' matches the rows bound here as the view stands at call time.
            aReportDataSource.Value = tobj_Sklad_StanjeSkladistaNaDanObj.ResultListDView_STANJE_SKLADISTA
            ' The collection is cleared before adding, so a LocalReport reused from an earlier
            ' printout does not keep a stale data source next to the new one.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(aReportDataSource)
            '----------------------------------------------
            Dim parameters As New List(Of ReportParameter)

            ' The logo is sent only when the config flag is on and a logo bitmap is loaded. In
            ' every other case LOGO_HIDDEN is True and LOGO_IMAGE is not added at all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' ReportParameter values are strings, so VB converts the Boolean False to the
                    ' text "False". The third argument is the visible flag, and every parameter in
                    ' this module passes True.
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is encoded to JPEG bytes and then to a Base64 string, because a
                    ' report parameter can carry only text.
                    parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' The header block comes from licence and configuration data. The two helper calls
            ' build multi-line company and object address text for the report header.
            parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' PRINT_TIME is always supplied, as an empty string when disabled. Its time is read
            ' from Now while the parameters are built, as day.month.year and a 24-hour clock to
            ' the minute.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_STANJE_SKLADISTA, True))

            ' SYSTEM_NAME is omitted entirely when the name is empty, rather than sent as an empty
            ' string, so the template's own handling of an unset parameter applies.
            If var_Print_SYSTEM_NAME <> "" Then
                parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            ' KASA_NAME follows the same rule: it is added with its label prefix only when a name
            ' is configured.
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' Only the end date is printed, with its time to the minute, because the report shows
            ' the stock state at that single moment and not over a range.
            parameters.Add(New ReportParameter("TIME_INTERVAL",
                                               str_frmPrintA4_lbl_NA_DAN & " " & tobj_Sklad_StanjeSkladistaNaDanObj.DateEnd.ToString("dd.MM.yyyy HH:mm"),
                                               True))

            ' SEARCH_TEXT is added only when a search filter was used. Otherwise the parameter is
            ' not sent at all.
            If tobj_Sklad_StanjeSkladistaNaDanObj.Filter_Search_Text <> "" Then
                parameters.Add(New ReportParameter("SEARCH_TEXT",
                                                   str_frmPrintA4_lbl_SEARCH_TEXT & " " & tobj_Sklad_StanjeSkladistaNaDanObj.Filter_Search_Text,
                                                   True))
            End If

            '-----------------
            parameters.Add(New ReportParameter("GRID_SORT_BY",
                                               tobj_Sklad_StanjeSkladistaNaDanObj.SortBy_Description,
                                               True))
            ' The & operator turns the integer Count into text. For example, 37 rows give the
            ' label followed by a space and "37".
            parameters.Add(New ReportParameter("GRID_COUNT",
                                               str_frmPrintA4_BR_SIROVINE & " " & tobj_Sklad_StanjeSkladistaNaDanObj.ResultListDView_STANJE_SKLADISTA.Count,
                                               True))

            ' GRID_FILTER, unlike SEARCH_TEXT, is always sent, and it is an empty string when
            ' there is no main filter description.
            If tobj_Sklad_StanjeSkladistaNaDanObj.Filter_Main_Description <> "" Then
                parameters.Add(New ReportParameter("GRID_FILTER",
                                                   str_frmPrintA4_lbl_FILTER & " " & tobj_Sklad_StanjeSkladistaNaDanObj.Filter_Main_Description,
                                                   True))
            Else
                parameters.Add(New ReportParameter("GRID_FILTER",
                                                   "",
                                                   True))
            End If

            ' The condition here is the reverse of the one above (empty first), but the result
            ' follows the same pattern: an empty string with no filter, otherwise the label plus
            ' the group name.
            If tobj_Sklad_StanjeSkladistaNaDanObj.Filter_GrupaSirovina = "" Then
                parameters.Add(New ReportParameter("GRID_GRUPA_SIROVINA",
                                               "",
                                               True))
            Else
                parameters.Add(New ReportParameter("GRID_GRUPA_SIROVINA",
                                                   str_frmPrintA4_lbl_GRUPA_SIROVINA & " " & tobj_Sklad_StanjeSkladistaNaDanObj.Filter_GrupaSirovina,
                                                   True))
            End If

            ' Category works the same way as group: always sent, empty when no category filter is
            ' set.
            If tobj_Sklad_StanjeSkladistaNaDanObj.Filter_KategorijaSirovina = "" Then
                parameters.Add(New ReportParameter("GRID_KATEGORIJA_SIROVINA",
                                               "",
                                               True))
            Else
                parameters.Add(New ReportParameter("GRID_KATEGORIJA_SIROVINA",
                                                   str_frmPrintA4_lbl_KATEGORIJA_SIROVINA & " " & tobj_Sklad_StanjeSkladistaNaDanObj.Filter_KategorijaSirovina,
                                                   True))
            End If

            ' Column headers come from localized strings, so the template holds no fixed header
            ' text. The eight names here must match parameters declared in this template.
            parameters.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            parameters.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            parameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_SIROVINA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_KOL_NA_SKLADISTU", str_frmPrintA4_GRID_HEADER_KOLICINA_NA_SKLADISTU, True))
            parameters.Add(New ReportParameter("GRID_HEADER_PROSJ_NAB_CIJENA", str_frmPrintA4_GRID_HEADER_PROSJ_NAB_CIJENA_SIR, True))
            parameters.Add(New ReportParameter("GRID_HEADER_VRIJEDNOST_ZALIHE", str_frmPrintA4_GRID_HEADER_VRIJEDNOST_ZALIHE_PO_NAB_CIJENI, True))
            parameters.Add(New ReportParameter("GRID_HEADER_MIN_KOLICINA", str_frmPrintA4_GRID_HEADER_MIN_STANJE_NA_SKLAD, True))

            ' STAT_UKUPNO is the caption and UKUPNO is the formatted value, so caption and number
            ' are placed separately in the template.
            parameters.Add(New ReportParameter("STAT_UKUPNO", str_frmPrintA4_lbl_UK_VRIJ_PO_PROS_NAB_CIJ, True))
            ' The pattern "####,##0.00" groups thousands, forces at least one integer digit and
            ' exactly two decimals, using the current culture's separators. For example, 1234.5
            ' becomes 1,234.50 with comma grouping, 0 becomes 0.00, and -12.345 becomes -12.35.
            parameters.Add(New ReportParameter("UKUPNO", tobj_Sklad_StanjeSkladistaNaDanObj.Total.ToString("####,##0.00"), True))

            ' FOOTER_TEXT is added only when the flag is on. When it is off, no footer parameter
            ' is sent.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            '----------
            myReport.SetParameters(parameters)
        Catch ex As Exception
            ' The numeric prefix identifies this routine in the error log, and ex.ToString adds
            ' the message and stack trace after a line break.
            mod_log_ErrorFileWrite("744049" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '------------------------------------------
    Sub CreateListReport_SKLADISTE_INVENTURA_ITEM(ByRef myReport As LocalReport,
                                                  ByVal tobj_Sklad_InventuraObj As cls_sklad_INVENTURA_Item)
        ' The inventory routine repeats the same header steps, then adds the document fields
        ' (number, date, posting state, note) and four financial totals for a filled-in count.
        Try
            ' The display name uses the inventory date Nadnevak in yyyyMMdd form, so two
            ' inventories on the same day get the same name.
            myReport.DisplayName = "Inventura_" & tobj_Sklad_InventuraObj.Nadnevak.ToString("yyyyMMdd")
            ' This template differs from the empty-form one, and the parameter set below must
            ' match what Rep_sklad_Inventura.rdlc declares. LocalReport.SetParameters throws when
            ' given a parameter the report does not define.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_Inventura.rdlc"
            '----------------------------------------------------
            Dim aReportDataSource As New ReportDataSource
            ' The dataset name is the same one the empty-form routine uses, so both inventory
            ' templates bind to the same SirovineList_DView under one name.
            aReportDataSource.Name = "ds_sklad_Inventura_dt_sklad_Inventura"
            aReportDataSource.Value = tobj_Sklad_InventuraObj.SirovineList_DView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(aReportDataSource)
            '----------------------------------------------
            Dim parameters As New List(Of ReportParameter)

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_INVENTURA, True))

            If var_Print_SYSTEM_NAME <> "" Then
                parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' This template's sort parameter is called SORT_BY, while the stock report uses
            ' GRID_SORT_BY. Each name must match its own template.
            parameters.Add(New ReportParameter("SORT_BY",
                                                  tobj_Sklad_InventuraObj.SortBy_Description,
                                                  True))

            ' The row count again comes from the bound view, so the printed count and the printed
            ' rows agree.
            parameters.Add(New ReportParameter("GRID_COUNT",
                                                  str_frmPrintA4_BR_SIROVINE & " " & tobj_Sklad_InventuraObj.SirovineList_DView.Count,
                                                  True))

            ' STAT_* parameters carry only localized captions. The matching values (BROJ,
            ' NADNEVAK, KNJIZENJE, NAPOMENA) are sent separately below.
            parameters.Add(New ReportParameter("STAT_BROJ", str_frmPrintA4_lbl_BROJ, True))
            parameters.Add(New ReportParameter("STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            parameters.Add(New ReportParameter("STAT_KNJIZENJE", str_frmPrintA4_lbl_KNJIZENJE, True))
            parameters.Add(New ReportParameter("STAT_NAPOMENA", str_frmPrintA4_lbl_NAPOMENA, True))

            parameters.Add(New ReportParameter("STAT_UKUPNA_FIN_RAZLIKA", str_frmPrintA4_lbl_UKUPNA_FIN_RAZLIKA, True))
            parameters.Add(New ReportParameter("STAT_UKUPNO_FIN_PO_BLAGAJNI", str_frmPrintA4_lbl_UKUPNO_FIN_PO_BLAGAJNI, True))
            parameters.Add(New ReportParameter("STAT_UKUPNO_FIN_ZATECENO", str_frmPrintA4_lbl_UKUPNO_FIN_ZATECENO, True))
            parameters.Add(New ReportParameter("STAT_RAZLIKA_POVRATNA_NAKNADA", str_frmPrintA4_lbl_RAZLIKA_POVRATNA_NAKNADA, True))


            ' Broj is converted with its default ToString, so no padding or grouping is applied to
            ' the document number.
            parameters.Add(New ReportParameter("BROJ", tobj_Sklad_InventuraObj.Broj.ToString, True))
            ' Unlike the display name, the printed date uses the day.month.year form with dots and
            ' no time.
            parameters.Add(New ReportParameter("NADNEVAK", tobj_Sklad_InventuraObj.Nadnevak.ToString("dd.MM.yyyy"), True))

            ' The Boolean posting flag is printed as a localized yes or no word rather than True
            ' or False.
            If tobj_Sklad_InventuraObj.Knjizenje = True Then
                parameters.Add(New ReportParameter("KNJIZENJE", str_frmPrintA4_lbl_DA, True))
            Else
                parameters.Add(New ReportParameter("KNJIZENJE", str_frmPrintA4_lbl_NE, True))
            End If

            ' Napomena is passed through unchanged, so any line breaks in the note reach the
            ' template as they are.
            parameters.Add(New ReportParameter("NAPOMENA", tobj_Sklad_InventuraObj.Napomena, True))

            ' The four totals share the "####,##0.00" format used by the stock report. For
            ' example, a negative difference of 50 prints as -50.00.
            parameters.Add(New ReportParameter("UKUPNA_FIN_RAZLIKA", tobj_Sklad_InventuraObj.Total_Fin_Razlika.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("UKUPNO_FIN_PO_BLAGAJNI", tobj_Sklad_InventuraObj.Total_Fin_Blagajna.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("UKUPNO_FIN_ZATECENO", tobj_Sklad_InventuraObj.Total_Fin_Zateceno.ToString("####,##0.00"), True))
            parameters.Add(New ReportParameter("RAZLIKA_POVRATNA_NAKNADA", tobj_Sklad_InventuraObj.Total_Fin_PovNak.ToString("####,##0.00"), True))

            ' The nine headers cover quantity, price and financial-value columns, and they must
            ' correspond to columns in Rep_sklad_Inventura.rdlc.
            parameters.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            parameters.Add(New ReportParameter("GRID_HEADER_STANJE_ZATECENO", str_frmPrintA4_GRID_HEADER_STANJE_ZATECENO, True))
            parameters.Add(New ReportParameter("GRID_HEADER_STANJE_KASA", str_frmPrintA4_GRID_HEADER_STANJE_KASA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_PROS_NAB_CIJENA", str_frmPrintA4_GRID_HEADER_PROS_NAB_CIJENA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_STANJE_RAZLIKA", str_frmPrintA4_GRID_HEADER_STANJE_RAZLIKA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_STANJE_FIN_KASA", str_frmPrintA4_GRID_HEADER_STANJE_FIN_KASA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_STANJE_FIN_RAZLIKA", str_frmPrintA4_GRID_HEADER_STANJE_FIN_RAZLIKA, True))
            parameters.Add(New ReportParameter("GRID_HEADER_STANJE_FIN_ZATECENO", str_frmPrintA4_GRID_HEADER_STANJE_FIN_ZATECENO, True))
            parameters.Add(New ReportParameter("GRID_HEADER_RAZLIKA_POV_NAK", str_frmPrintA4_GRID_HEADER_RAZLIKA_POV_NAK, True))

            ' The footer rule is the same as in the stock report: the parameter is sent only when
            ' the flag is on.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            '----------
            myReport.SetParameters(parameters)
        Catch ex As Exception
            ' The empty-form routine logs the same tag, so the stack trace in ex.ToString is what
            ' shows which of the two routines failed.
            mod_log_ErrorFileWrite("744543352" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------
    Sub CreateListReport_SKLADISTE_INVENTURA_ITEM_EMPTY(ByRef myReport As LocalReport,
                                                  ByVal tobj_Sklad_InventuraObj As cls_sklad_INVENTURA_Item)
        ' The blank-form routine sends the same header and document identity as the full
        ' inventory, but sends no financial captions or totals and only two column headers.
        Try
            myReport.DisplayName = "Inventura_" & tobj_Sklad_InventuraObj.Nadnevak.ToString("yyyyMMdd")
            ' This template has fewer columns, so it accepts fewer parameters. Adding the totals
            ' from the full inventory here would make SetParameters throw for parameters the
            ' template does not define.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_Inventura_Empty.rdlc"
            '----------------------------------------------------
            Dim aReportDataSource As New ReportDataSource
            ' The dataset name and data view are the same as for the full inventory, so the same
            ' rows print, filled in only as far as the blank template shows them.
            aReportDataSource.Name = "ds_sklad_Inventura_dt_sklad_Inventura"
            aReportDataSource.Value = tobj_Sklad_InventuraObj.SirovineList_DView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(aReportDataSource)
            '----------------------------------------------
            Dim parameters As New List(Of ReportParameter)

            ' The logo handling is the same as in the other routines: LOGO_IMAGE is sent only when
            ' the flag is on and a bitmap exists.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' The print time is always supplied, empty when disabled, just as in the other
            ' routines.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_INVENTURA, True))

            If var_Print_SYSTEM_NAME <> "" Then
                parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' SORT_BY and GRID_COUNT are taken from the same object and view as in the full
            ' inventory report.
            parameters.Add(New ReportParameter("SORT_BY",
                                                  tobj_Sklad_InventuraObj.SortBy_Description,
                                                  True))

            parameters.Add(New ReportParameter("GRID_COUNT",
                                                  str_frmPrintA4_BR_SIROVINE & " " & tobj_Sklad_InventuraObj.SirovineList_DView.Count,
                                                  True))

            parameters.Add(New ReportParameter("STAT_BROJ", str_frmPrintA4_lbl_BROJ, True))
            parameters.Add(New ReportParameter("STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            parameters.Add(New ReportParameter("STAT_KNJIZENJE", str_frmPrintA4_lbl_KNJIZENJE, True))
            parameters.Add(New ReportParameter("STAT_NAPOMENA", str_frmPrintA4_lbl_NAPOMENA, True))

            ' The document number, date, posting state and note are filled in even on the blank
            ' form, so a printed empty sheet can be matched to its inventory record.
            parameters.Add(New ReportParameter("BROJ", tobj_Sklad_InventuraObj.Broj.ToString, True))
            parameters.Add(New ReportParameter("NADNEVAK", tobj_Sklad_InventuraObj.Nadnevak.ToString("dd.MM.yyyy"), True))

            If tobj_Sklad_InventuraObj.Knjizenje = True Then
                parameters.Add(New ReportParameter("KNJIZENJE", str_frmPrintA4_lbl_DA, True))
            Else
                parameters.Add(New ReportParameter("KNJIZENJE", str_frmPrintA4_lbl_NE, True))
            End If

            parameters.Add(New ReportParameter("NAPOMENA", tobj_Sklad_InventuraObj.Napomena, True))
            ' Only the item name and average purchase price headers are sent, which matches the
            ' two value columns the blank template prints.
            parameters.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            parameters.Add(New ReportParameter("GRID_HEADER_PROS_NAB_CIJENA", str_frmPrintA4_GRID_HEADER_PROS_NAB_CIJENA, True))


            ' The footer is added only when the flag is on, the same as in the other routines.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            '----------
            myReport.SetParameters(parameters)
        Catch ex As Exception
            ' This is the same log tag as the full inventory routine, so the stack trace is what
            ' shows where the failure happened.
            mod_log_ErrorFileWrite("744543352" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------


End Module
