' Each of the three routines prepares a Microsoft LocalReport for printing on A4: it picks the
' embedded report definition, binds the data prepared in the passed report object, and fills
' header, label and total parameters from global configuration and text strings. Within each
' routine the order is fixed: data sources are replaced first, then every parameter is gathered
' into one list and applied with a single SetParameters call. The caller must pass a report object
' that already holds its data. Any exception is written to the error log with a routine-specific
' code and is not rethrown, so the caller gets back a report that may be only partly configured.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging

Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' Builds the report of raw materials and the articles whose norms contain them. The outer grid
    ''' has material, unit and category columns, and the inner grid has norm, article, code, unit,
    ''' category and price columns, as the header parameters below define.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_POS_ARTIKLI_ODREDENE_SIROVINE(ByRef myReport As LocalReport, ByVal tobj_Izvj_PosIzvj_ArtikliOdredeneSirovine As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA)

        Try
            ' The yyyyMMdd pattern gives an eight-digit year-month-day stamp of the print day, so
            ' saved exports of the same report sort by date.
            myReport.DisplayName = "ArtikliOdredeneSirovine_" & Now.ToString("yyyyMMdd")

            ' The resource name is the project prefix plus the file name, and it must match the
            ' embedded resource exactly or the definition cannot be found when the report is
            ' rendered.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_Pos_ArtikliOdredeneSirovine.rdlc"

            ' Form the data source object
            Dim datasource1 As New ReportDataSource()
            ' This name must match the dataset name declared inside the report definition, or
            ' rendering fails with a missing data source.
            datasource1.Name = "ds_izvj_pos_ArtikliOdredeneSirovine_dt_izvj_pos_ArtikliOdredeneSirovine"
            datasource1.Value = tobj_Izvj_PosIzvj_ArtikliOdredeneSirovine.ArtOdrSir_ViewForPrint

            ' Add the datasource object to the report data source collection
            myReport.DataSources.Clear()
            ' Clearing first keeps a reused LocalReport from carrying data sources left over from
            ' a report built earlier.
            myReport.DataSources.Add(datasource1)

            ' Parameters are only collected here and sent together at the end, so if any step
            ' throws before SetParameters, the report gets none of them.
            Dim arrColl_ReportParameters As New List(Of ReportParameter)()

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' ReportParameter values are strings, so the logo is encoded as JPEG bytes and
                ' passed as Base64 text. A Boolean value such as False is converted by Visual
                ' Basic to the text "False". In both fallback branches only LOGO_HIDDEN is set to
                ' True and LOGO_IMAGE is not added.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' The company and site header values come from the licence configuration and the
            ' shared multiline helpers, and are the same in all three routines.
            arrColl_ReportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            arrColl_ReportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' When print time is enabled, the text is the label plus a 24-hour stamp in dd.MM.yyyy
            ' HH:mm form. Otherwise an empty string is passed, so PRINT_TIME always has a value.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                arrColl_ReportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                arrColl_ReportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            arrColl_ReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_POS_ARTIKLI_ODR_SIROVINE, True))

            ' SYSTEM_NAME and KASA_NAME are added only when non-empty. The Visual Basic string =
            ' treats Nothing as equal to "", so a null name is also skipped.
            If Not var_Print_SYSTEM_NAME = "" Then arrColl_ReportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If Not varConfig_KASA_INFO.Kasa_Name = "" Then arrColl_ReportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            ' The count is the number of rows in the first table of the data set, appended after
            ' the label. For example, 12 rows give the label, a space and "12". It is not taken
            ' from the object bound as data source, and if the data set has no tables the indexer
            ' throws and the catch below logs it.
            arrColl_ReportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_Izvj_PosIzvj_ArtikliOdredeneSirovine.ArtOdrSir_DSet.Tables(0).Rows.Count, True))

            ' Parameters prefixed O_ label the outer grid and those prefixed 1_ label the inner
            ' grid. The same unit and category labels are reused at both levels.
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_O_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_O_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_O_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))

            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_NORM", str_frmPrintA4_GRID_HEADER_NORM, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))

            arrColl_ReportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            myReport.SetParameters(arrColl_ReportParameters)
        Catch ex As Exception
            ' The code 744023 identifies this routine in the error log. The exception is swallowed
            ' here.
            mod_log_ErrorFileWrite("744023" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the book of norms: the outer grid lists articles with code, name, unit, category and
    ''' price, and the inner grid lists the raw materials of each article with unit, category and
    ''' quantity. The steps mirror the routine above, with a different definition, data source and
    ''' headers.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_POS_KNJIGA_NORMATIVA(ByRef myReport As LocalReport, ByVal tobj_Izvj_PosIzvj_KnjigaNormativa As cls_izvj_Rest_KNJIGA_NORMATIVA)

        Try
            myReport.DisplayName = "KnjigaNormativa_" & Now.ToString("yyyyMMdd")

            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_Pos_KnjigaNormativa.rdlc"

            ' Form the data source object
            Dim datasource1 As New ReportDataSource()
            datasource1.Name = "ds_izvj_pos_KnjigaNormativa_dt_izvj_pos_KnjigaNormativa"
            ' The bound value comes from the norms object's print property, while the count
            ' further down is taken from its data set.
            datasource1.Value = tobj_Izvj_PosIzvj_KnjigaNormativa.KnjigaNormativa_ViewForPrint

            ' Add the datasource object to the report data source collection
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource1)

            Dim arrColl_ReportParameters As New List(Of ReportParameter)()

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            arrColl_ReportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            arrColl_ReportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                arrColl_ReportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                arrColl_ReportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            arrColl_ReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_POS_KNJIGA_NORMATIVA, True))

            If Not var_Print_SYSTEM_NAME = "" Then arrColl_ReportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If Not varConfig_KASA_INFO.Kasa_Name = "" Then arrColl_ReportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            ' Counts rows in the first table of the norms data set and labels them with the
            ' article-count text, so each row there is counted as one article.
            arrColl_ReportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_PosIzvj_KnjigaNormativa.KnjigaNormativa_DSet.Tables(0).Rows.Count, True))

            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_O_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_O_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_O_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_O_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_O_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))

            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_1_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))

            arrColl_ReportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            myReport.SetParameters(arrColl_ReportParameters)
        Catch ex As Exception
            ' The code 744024 identifies this routine in the error log. As above, the exception is
            ' not rethrown.
            mod_log_ErrorFileWrite("744024" & vbCrLf & ex.ToString)
        End Try

    End Sub


#Region "IZVJESTAJI DNEVNI PROMETI"

    ''' <summary>
    ''' Builds the daily turnover report for a chosen day range. It binds three sources: the per-day
    ''' list, the tax recapitulation table and the overall tax total. It optionally embeds a line
    ''' chart, and it passes the formatted totals as text parameters.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO(ByRef myReport As LocalReport, ByVal tobj_Izvj_DnevniPrometPoDanima As cls_izvj_List_DNEVNI_PROMETI_Osnovno)

        Try

            ' The display name holds both ends of the selected range as yyyyMMdd stamps joined by
            ' " - ", so one-day and multi-day exports get distinct names.
            myReport.DisplayName = "DnevniPrometPoDanima_" & tobj_Izvj_DnevniPrometPoDanima.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Izvj_DnevniPrometPoDanima.Selected_Day_End.ToString("yyyyMMdd")

            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_DnevniPrometPoDanima.rdlc"

            ' Form the data source object
            Dim datasource1 As New ReportDataSource()
            ' Three sources are needed because the definition reads the day rows, the per-tax
            ' recap and the recap total from separate datasets whose names follow below.
            Dim datasource2 As New ReportDataSource()
            Dim datasource3 As New ReportDataSource()

            datasource1.Name = "ds_izvj_DnevniPrometPoDanima_dt_izvj_DnevniPrometPoDanima"
            datasource2.Name = "ds_izvj_DnevniPrometPoDanima_dt_izvj_DnevniPrometPoDanima_RekPor"
            datasource3.Name = "ds_izvj_DnevniPrometPoDanima_dt_rekap_poreza_ukupno"

            datasource1.Value = tobj_Izvj_DnevniPrometPoDanima.ListaPrometaDView
            ' The second source is bound to the recap table itself and the third to a view of the
            ' recap totals, both taken from the totals object of the passed report.
            datasource2.Value = tobj_Izvj_DnevniPrometPoDanima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable
            datasource3.Value = tobj_Izvj_DnevniPrometPoDanima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView

            ' Add the datasource object to the report data source collection
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource1)
            myReport.DataSources.Add(datasource2)
            myReport.DataSources.Add(datasource3)

            Dim arrColl_ReportParameters As New List(Of ReportParameter)()

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                arrColl_ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            'GRAF
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                ' The chart is rendered only when the A4 graph option is on. Otherwise
                ' GRAPH_HIDDEN is True and no GRAPH_IMAGE parameter is added.
                Dim vClass As New cls_rest_REPORT_CHART_IMAGE
                ' Builds a line chart image from the turnover list and its view, using the rz_dan
                ' column for items and TOTAL for values. Item labels use the day format and values
                ' use the grouped two-decimal format in the markers.
                Dim tmp_ImgGraf As Image = vClass.GetReport_LINE(800, 216, tobj_Izvj_DnevniPrometPoDanima.ListaPrometa, tobj_Izvj_DnevniPrometPoDanima.ListaPrometaDView, "rz_dan", "TOTAL", "<ITEM_LABEL:dd.MM.yyyy>", "<DATA_VALUE:###,0.00>")

                arrColl_ReportParameters.Add(New ReportParameter("GRAPH_HIDDEN", False, True))
                ' As with the logo, the chart is converted to JPEG bytes and then to Base64 text
                ' so it can travel as a string parameter.
                arrColl_ReportParameters.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tmp_ImgGraf, ImageFormat.Jpeg)), True))
                ' The image is disposed only after its bytes have been captured by the conversion
                ' above, which releases its GDI+ resources before printing.
                If tmp_ImgGraf IsNot Nothing Then tmp_ImgGraf.Dispose()
            Else
                arrColl_ReportParameters.Add(New ReportParameter("GRAPH_HIDDEN", True, True))
            End If

            arrColl_ReportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            arrColl_ReportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            arrColl_ReportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                arrColl_ReportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                arrColl_ReportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            arrColl_ReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_DNEV_PROMET_PO_DANIMA_OSNOVNO, True))

            If Not var_Print_SYSTEM_NAME = "" Then arrColl_ReportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If Not varConfig_KASA_INFO.Kasa_Name = "" Then arrColl_ReportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            ' The period text shows the start and end days in dd.MM.yyyy form after the period
            ' label.
            arrColl_ReportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_DnevniPrometPoDanima.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_DnevniPrometPoDanima.Selected_Day_End.ToString("dd.MM.yyyy"), True))
            ' Unlike the other two routines, this count is taken from the bound day view itself,
            ' so it matches the number of printed rows.
            arrColl_ReportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Izvj_DnevniPrometPoDanima.ListaPrometaDView.Count, True))

            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_DAN", str_frmPrintA4_GRID_HEADER_NADNEVAK, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_BR_RACUNA", str_frmPrintA4_GRID_HEADER_BR_RACUNA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_POCETNI_RACUN", str_frmPrintA4_GRID_HEADER_POCETNI_RACUN, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_ZAVRSNI_RACUN", str_frmPrintA4_GRID_HEADER_ZAVRSNI_RACUN, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            arrColl_ReportParameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ' The STAT_ parameters carry the captions and the TOTAL_ parameters carry the matching
            ' formatted amounts.
            arrColl_ReportParameters.Add(New ReportParameter("STAT_TOTAL_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            arrColl_ReportParameters.Add(New ReportParameter("STAT_TOTAL_PNP", str_frmPrintA4_lbl_PNP, True))
            arrColl_ReportParameters.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The pattern "####,##0.00" groups thousands and always shows two decimals, using the
            ' current culture's separators. For example, 1234.5 becomes "1,234.50" under invariant
            ' settings or "1.234,50" under Croatian settings, and zero becomes "0.00".
            arrColl_ReportParameters.Add(New ReportParameter("TOTAL_OSNOVICA", tobj_Izvj_DnevniPrometPoDanima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA.ToString("####,##0.00"), True))
            arrColl_ReportParameters.Add(New ReportParameter("TOTAL_PNP", tobj_Izvj_DnevniPrometPoDanima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP.ToString("####,##0.00"), True))
            arrColl_ReportParameters.Add(New ReportParameter("TOTAL", tobj_Izvj_DnevniPrometPoDanima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL.ToString("####,##0.00"), True))

            ' With taxes hidden, the VAT caption and amount are still added, as empty strings, so
            ' both parameters always exist for the definition.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                arrColl_ReportParameters.Add(New ReportParameter("STAT_TOTAL_PDV", str_frmPrintA4_lbl_PDV, True))
                arrColl_ReportParameters.Add(New ReportParameter("TOTAL_PDV", tobj_Izvj_DnevniPrometPoDanima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV.ToString("####,##0.00"), True))
            Else
                arrColl_ReportParameters.Add(New ReportParameter("STAT_TOTAL_PDV", "", True))
                arrColl_ReportParameters.Add(New ReportParameter("TOTAL_PDV", "", True))
            End If

            arrColl_ReportParameters.Add(New ReportParameter("STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            arrColl_ReportParameters.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))

            ' PDV_HIDDEN is the inverse of the same tax option used above, so the VAT columns and
            ' the recap are shown or hidden together with the VAT total.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                arrColl_ReportParameters.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                arrColl_ReportParameters.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            arrColl_ReportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            myReport.SetParameters(arrColl_ReportParameters)

        Catch ex As Exception
            ' The code 744025 identifies this routine in the error log. A failure partway through,
            ' for example in chart rendering, leaves the report without parameters.
            mod_log_ErrorFileWrite("744025" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

End Module
