' Two routines fill a ReportViewer LocalReport for A4 warehouse printouts: a list of issue notes
' and a stock card for one raw material. Each one sets the display name and picks an embedded RDLC
' definition. It then replaces the report's data sources with a single bound table and collects
' named parameters from global configuration, language strings and the passed object. All
' parameters are applied in one SetParameters call at the end. The header block (logo, company and
' object data, print time, system and register name) is built the same way in both. Failures are
' logged under a numeric tag and rethrown.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.Reporting.WinForms
Imports Newtonsoft.Json

#End Region

Partial Public Module mod_REPORT_A4

#Region "Functions - LIST"


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub CreateListReport_SKLADISTE_IZDATNICA_LISTA(ByRef myReport As LocalReport, ByVal tobj_Sklad_ListaIzdatnica As cls_sklad_IZDATNICA_List)
        ' Fills the issue-note list report. Any exception is written to the error log and then
        ' rethrown to the caller.
        Try
            ' A DateStart in year 1 is the default DateTime value, and it makes the file name end
            ' in "Sve" instead of a date range. The TIME_INTERVAL text further down is chosen by
            ' IsAll instead, so the name and the header text follow separate fields.
            If tobj_Sklad_ListaIzdatnica.DateStart.Year = 1 Then
                myReport.DisplayName = "ListaIzdatnica_" & "Sve"
            Else
                ' Each date becomes eight digits, year first, and the two are joined by a hyphen,
                ' giving a name such as ListaIzdatnica_yyyyMMdd-yyyyMMdd.
                myReport.DisplayName = "ListaIzdatnica_" & tobj_Sklad_ListaIzdatnica.DateStart.ToString("yyyyMMdd") & "-" & tobj_Sklad_ListaIzdatnica.DateEnd.ToString("yyyyMMdd")
            End If

            ' The prefix plus the file name must match the manifest name of an RDLC embedded in
            ' the assembly, or the report definition cannot be loaded.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_Lista_Izdatnice.rdlc"

            Dim datasrc As New ReportDataSource
            ' This name must equal the dataset name declared inside the RDLC. The report binds its
            ' table to the data source by this name.
            datasrc.Name = "ds_sklad_Izdatnice_list_dt_sklad_Izdatnice_list"
            ' GRID_COUNT below counts the same object, so the printed count follows exactly the
            ' rows this source exposes.
            datasrc.Value = tobj_Sklad_ListaIzdatnica.IzdatnicaDView
            ' Clearing first drops any source left from an earlier fill of the same LocalReport,
            ' so only this table is bound.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasrc)

            ' Parameters are gathered here and applied together at the end. The third constructor
            ' argument marks each one as visible.
            Dim MyParamList As New List(Of ReportParameter)
            '------------------------------------------------------------------------------
            '-------------------------- START - COMPANY SECTION ---------------------------
            '------------------------------------------------------------------------------
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' The logo appears only when the config flag is on and a bitmap is loaded. In
                ' every other case LOGO_HIDDEN is "True" and LOGO_IMAGE is never added.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' CStr(False) gives the text "False", because report parameters carry string
                    ' values.
                    MyParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    ' The bitmap is encoded to JPEG bytes and then to Base64 text so that it can
                    ' travel as a string parameter.
                    MyParamList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    MyParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                MyParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            ' The company and object fields come from the licence configuration. The two multiline
            ' values are built by helper functions from the same configuration.
            MyParamList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            MyParamList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            MyParamList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            MyParamList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            MyParamList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            ' When the print time is enabled it is stamped with the current local time in 24-hour
            ' dd.MM.yyyy HH:mm form. Otherwise an empty string is sent, so the parameter still
            ' gets a value.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                MyParamList.Add(New ReportParameter("PRINT_TIME", mod_LANGUAGE.str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                MyParamList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            MyParamList.Add(New ReportParameter("MAIN_LABEL", mod_LANGUAGE.str_frmPrintA4_MAIN_STRING_SKLAD_LISTA_IZDATNICA, True))

            ' SYSTEM_NAME and KASA_NAME are added only when their source text is non-empty. When
            ' it is empty, these parameters are left unset.
            If var_Print_SYSTEM_NAME <> "" Then
                MyParamList.Add(New ReportParameter("SYSTEM_NAME", mod_LANGUAGE.str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If Not varConfig_KASA_INFO.Kasa_Name = "" Then
                MyParamList.Add(New ReportParameter("KASA_NAME", mod_LANGUAGE.str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' With IsAll False, the period shows both dates as dd.MM.yyyy joined by "-" with no
            ' spaces. With IsAll True, the label for all documents is used instead.
            If tobj_Sklad_ListaIzdatnica.IsAll = False Then
                MyParamList.Add(New ReportParameter("TIME_INTERVAL", mod_LANGUAGE.str_frmPrintA4_lbl_PERIOD & " " & tobj_Sklad_ListaIzdatnica.DateStart.ToString("dd.MM.yyyy") & "-" & tobj_Sklad_ListaIzdatnica.DateEnd.ToString("dd.MM.yyyy"), True))
            Else
                MyParamList.Add(New ReportParameter("TIME_INTERVAL", mod_LANGUAGE.str_frmPrintA4_lbl_SVI_DOKUMENTI, True))
            End If

            ' The sort description comes ready-made from the list object and is printed as it is.
            MyParamList.Add(New ReportParameter("GRID_SORT_BY", tobj_Sklad_ListaIzdatnica.SortBy_Description, True))
            ' The count is the Count of the bound view, prefixed by the localized label.
            MyParamList.Add(New ReportParameter("GRID_COUNT", mod_LANGUAGE.str_frmPrintA4_BR_IZDATNICE & " " & CStr(tobj_Sklad_ListaIzdatnica.IzdatnicaDView.Count), True))

            ' Column captions are sent as parameters, so the grid headers follow the language
            ' strings rather than text fixed in the RDLC.
            MyParamList.Add(New ReportParameter("GRID_HEADER_BROJ", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_BROJ, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_DATUM", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_NADNEVAK, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_MJESTO_OTPREME", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_MJESTO_OTPREME, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_OPIS", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_OPIS, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_NAPOMENA", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_NAPOMENA, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_POV_NAK", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_POV_NAK, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_OSNOVICA", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_PDV", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_PDV, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_UKUPNO", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ' PDV_HIDDEN is the inverse of Config_SHOW_POREZI. Tax columns are hidden when showing
            ' taxes is off.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                MyParamList.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True))
            Else
                MyParamList.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True))
            End If

            ' These are captions for the totals block. The formatted amounts follow.
            MyParamList.Add(New ReportParameter("TOT_STAT_POVRATNA_NAKNADA", mod_LANGUAGE.str_frmPrintA4_lbl_POVRATNA_NAKNADA, True))
            MyParamList.Add(New ReportParameter("TOT_STAT_OSNOVICA", mod_LANGUAGE.str_frmPrintA4_lbl_OSNOVICA, True))
            MyParamList.Add(New ReportParameter("TOT_STAT_PDV", mod_LANGUAGE.str_frmPrintA4_lbl_PDV, True))
            MyParamList.Add(New ReportParameter("TOT_STAT_UKUPNO", mod_LANGUAGE.str_frmPrintA4_lbl_UKUPNO, True))

            ' "####,##0.00" groups thousands and always shows two decimals. For example, 1234.5
            ' becomes 1,234.50 and 0 becomes 0.00. The separators follow the current culture, so a
            ' comma-decimal culture prints 1.234,50.
            MyParamList.Add(New ReportParameter("TOT_POVRATNA_NAKNADA", tobj_Sklad_ListaIzdatnica.count_POVRATNA_NAKNADA.ToString("####,##0.00"), True))
            MyParamList.Add(New ReportParameter("TOT_OSNOVICA", tobj_Sklad_ListaIzdatnica.count_OSNOVICA.ToString("####,##0.00"), True))
            MyParamList.Add(New ReportParameter("TOT_PDV", tobj_Sklad_ListaIzdatnica.count_PDV.ToString("####,##0.00"), True))
            MyParamList.Add(New ReportParameter("TOT_UKUPNO", tobj_Sklad_ListaIzdatnica.count_UKUPNO.ToString("####,##0.00"), True))

            ' FOOTER_TEXT is added only when this flag is set. It is otherwise left unset.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                MyParamList.Add(New ReportParameter("FOOTER_TEXT", mod_LANGUAGE.str_frmPrintA4_FOOTER_TEXT, True))
            End If

            ' All collected parameters are applied to the report in one call. Anything thrown here
            ' is handled by the Catch below.
            myReport.SetParameters(MyParamList)
        Catch ex As Exception
            ' The tag 744046 comes first, then the full exception text on a new line. The stock
            ' card uses 744047, so their log entries can be told apart. A bare Throw keeps the
            ' original stack trace for the caller.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744046" & vbNewLine & ex.ToString)
            Throw
        End Try
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub CreateListReport_SKLADISTE_KARTICA_SIROVINE(ByRef myReport As LocalReport, ByVal tobj_Sklad_KarticaSirovineObj As cls_sklad_REPORT_Sirovina_Info_Full)
        ' Fills the raw-material stock card. Errors are logged and rethrown in the same way as in
        ' the list report.
        Try
            ' The name joins the material's Naziv with both dates as yyyyMMdd, separated by
            ' underscores. Naziv is inserted unchanged.
            myReport.DisplayName = "KarticaSirovine_" & tobj_Sklad_KarticaSirovineObj.SirovinaObj.Naziv & "_" & tobj_Sklad_KarticaSirovineObj.DateStart.ToString("yyyyMMdd") & "_" & tobj_Sklad_KarticaSirovineObj.DateEnd.ToString("yyyyMMdd")

            ' As in the list report, the concatenated name must match an embedded RDLC resource.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_KarticaSirovina.rdlc"

            Dim datasrc As New ReportDataSource
            datasrc.Name = "ds_sklad_KarticaSirovina_dt_sklad_KarticaSirovina"
            ' One table feeds the grid, the chart and the row count. Its Rows and DefaultView are
            ' used further down.
            datasrc.Value = tobj_Sklad_KarticaSirovineObj.DTable_KARTICA_SIROVINE_PERIOD
            myReport.DataSources.Clear()
            ' Any earlier source is removed so that only the card table stays bound.
            myReport.DataSources.Add(datasrc)

            Dim MyParamList As New List(Of ReportParameter)
            '------------------------------------------------------------------------------
            '-------------------------- START - COMPANY SECTION ---------------------------
            '------------------------------------------------------------------------------
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' The logo follows the same rule as the list report: it is shown only with the
                ' flag on and a loaded bitmap.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    MyParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    MyParamList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    MyParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                MyParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            '-------- shows graph chart -------
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                ' The chart is built only when the A4 graph option is on. In that case
                ' GRAPH_HIDDEN is "False" and GRAPH_IMAGE carries the picture.
                Dim rest_report_chart_image As New cls_rest_REPORT_CHART_IMAGE
                ' The chart gets the card table, its default view, the "Datum" and "Ukupno_Stanje"
                ' column names and a value format. The Using block disposes the image once it has
                ' been copied into the Base64 parameter.
                Using tobj_Image As Image = rest_report_chart_image.GetReport_COLUMN(800, 216, tobj_Sklad_KarticaSirovineObj.DTable_KARTICA_SIROVINE_PERIOD, tobj_Sklad_KarticaSirovineObj.DTable_KARTICA_SIROVINE_PERIOD.DefaultView, "Datum", "Ukupno_Stanje", "<DATA_VALUE:###,0.00>")

                    ' If building the chart throws, no graph parameters are added and the whole
                    ' method ends in the Catch.
                    MyParamList.Add(New ReportParameter("GRAPH_HIDDEN", CStr(False), True))
                    ' The chart is sent as JPEG bytes in Base64, the same encoding the logo uses.
                    MyParamList.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tobj_Image, Drawing.Imaging.ImageFormat.Jpeg)), True))
                End Using
            Else
                ' With the graph option off, GRAPH_IMAGE is never added and only the hidden flag
                ' is sent.
                MyParamList.Add(New ReportParameter("GRAPH_HIDDEN", CStr(True), True))
            End If

            ' The header fields from here through KASA_NAME repeat the list report's header logic
            ' line for line.
            MyParamList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            MyParamList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            MyParamList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            MyParamList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            MyParamList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            ' The print time uses the same format, and the same empty-string fallback, as the list
            ' report.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                MyParamList.Add(New ReportParameter("PRINT_TIME", mod_LANGUAGE.str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                MyParamList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            MyParamList.Add(New ReportParameter("MAIN_LABEL", mod_LANGUAGE.str_frmPrintA4_MAIN_STRING_SKLAD_KARTICA_SIROVINE, True))

            ' The system name is added only when non-empty.
            If var_Print_SYSTEM_NAME <> "" Then
                MyParamList.Add(New ReportParameter("SYSTEM_NAME", mod_LANGUAGE.str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            ' The register name is added only when non-empty.
            If Not varConfig_KASA_INFO.Kasa_Name = "" Then
                MyParamList.Add(New ReportParameter("KASA_NAME", mod_LANGUAGE.str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            '--------------------------------------------------------------------------------

            MyParamList.Add(New ReportParameter("TIME_INTERVAL", mod_LANGUAGE.str_frmPrintA4_lbl_PERIOD & " " & tobj_Sklad_KarticaSirovineObj.DateStart.ToString("dd.MM.yyyy") & " - " & tobj_Sklad_KarticaSirovineObj.DateEnd.ToString("dd.MM.yyyy"), True))

            ' The material section sends captions and values as separate parameters. Each caption
            ' comes from the language module, and each value comes from SirovinaObj.
            MyParamList.Add(New ReportParameter("STAT_SIROVINA_MAIN", mod_LANGUAGE.str_frmPrintA4_lbl_PODACI_O_SIROVINI, True))
            MyParamList.Add(New ReportParameter("STAT_SIROVINA_NAZIV", mod_LANGUAGE.str_frmPrintA4_lbl_NAZIV_SIROVINE, True))
            MyParamList.Add(New ReportParameter("STAT_SIROVINA_JMJ", mod_LANGUAGE.str_frmPrintA4_lbl_JMJ, True))
            MyParamList.Add(New ReportParameter("STAT_SIROVINA_KATEGORIJA", mod_LANGUAGE.str_frmPrintA4_lbl_KATEGORIJA, True))
            MyParamList.Add(New ReportParameter("STAT_SIROVINA_GRUPA", mod_LANGUAGE.str_frmPrintA4_lbl_GRUPA_SIROVINA, True))

            ' The values are passed unformatted, exactly as SirovinaObj holds them.
            MyParamList.Add(New ReportParameter("SIROVINA_NAZIV", tobj_Sklad_KarticaSirovineObj.SirovinaObj.Naziv, True))
            MyParamList.Add(New ReportParameter("SIROVINA_JMJ", tobj_Sklad_KarticaSirovineObj.SirovinaObj.JMJ, True))
            MyParamList.Add(New ReportParameter("SIROVINA_KATEGORIJA", tobj_Sklad_KarticaSirovineObj.SirovinaObj.Kategorija_Naziv, True))
            MyParamList.Add(New ReportParameter("SIROVINA_GRUPA", tobj_Sklad_KarticaSirovineObj.SirovinaObj.GrupaSir_Naziv, True))


            ' There are three section headings, followed by nine field captions for the start, end
            ' and total values.
            MyParamList.Add(New ReportParameter("LBL_STAT_POCETNE_VRIJEDNOSTI", mod_LANGUAGE.str_frmPrintA4_lbl_POCETNE_VRIJEDNOSTI, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_ZAVRSNE_VRIJEDNOSTI", mod_LANGUAGE.str_frmPrintA4_lbl_ZAVRSNE_VRIJEDNOSTI, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_UKUPNE_VRIJEDNOSTI", mod_LANGUAGE.str_frmPrintA4_lbl_UKUPNE_VRIJEDNOSTI, True))

            MyParamList.Add(New ReportParameter("LBL_STAT_POC_STANJE_SKLADISTA", mod_LANGUAGE.str_frmPrintA4_lbl_POC_STANJE_SKLADISTA, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_POC_SREDNJA_CIJENA_JMJ", mod_LANGUAGE.str_frmPrintA4_lbl_POC_SREDNJA_CIJENA_JMJ, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_POC_FIN_VRIJ_SKLADISTA", mod_LANGUAGE.str_frmPrintA4_lbl_POC_FIN_VRIJ_SKLADISTA, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_ZAV_STANJE_SKLADISTA", mod_LANGUAGE.str_frmPrintA4_lbl_ZAV_STANJE_SKLADISTA, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_ZAV_SREDNJA_CIJENA_JMJ", mod_LANGUAGE.str_frmPrintA4_lbl_ZAV_SREDNJA_CIJENA_JMJ, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_ZAV_FIN_VRIJ_SKLADISTA", mod_LANGUAGE.str_frmPrintA4_lbl_ZAV_FIN_VRIJ_SKLADISTA, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_UK_NAB_KOL_JMJ", mod_LANGUAGE.str_frmPrintA4_lbl_UK_NAB_KOL_JMJ, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_UK_NAB_FIN_VRIJEDNOST", mod_LANGUAGE.str_frmPrintA4_lbl_UK_NAB_FIN_VRIJEDNOST, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_UK_UTROSENA_KOLICINA_JMJ", mod_LANGUAGE.str_frmPrintA4_lbl_UK_UTROSENA_KOLICINA_JMJ, True))
            MyParamList.Add(New ReportParameter("LBL_STAT_UK_UTROSENA_FIN_NAB_VRIJEDNOST", mod_LANGUAGE.str_frmPrintA4_lbl_UK_UTROSENA_FIN_NAB_VRIJEDNOST, True))


            ' Quantities use "###,##0.000" with three decimals, so 12.5 prints as 12.500. Prices
            ' and amounts use two decimals, so 12.5 prints as 12.50.
            MyParamList.Add(New ReportParameter("LBL_POC_STANJE_SKLADISTA", tobj_Sklad_KarticaSirovineObj.v_kartica_Start_KOLICINA.ToString("###,##0.000"), True))
            MyParamList.Add(New ReportParameter("LBL_POC_SREDNJA_CIJENA_JMJ", tobj_Sklad_KarticaSirovineObj.v_kartica_Start_CIJENA_PROSJECNA.ToString("####,##0.00"), True))
            MyParamList.Add(New ReportParameter("LBL_POC_FIN_VRIJ_SKLADISTA", tobj_Sklad_KarticaSirovineObj.v_kartica_Start_UKUPNO.ToString("####,##0.00"), True))

            ' The end-of-period values use the same pair of formats as the start values.
            MyParamList.Add(New ReportParameter("LBL_ZAV_STANJE_SKLADISTA", tobj_Sklad_KarticaSirovineObj.v_kartica_End_KOLICINA.ToString("###,##0.000"), True))
            MyParamList.Add(New ReportParameter("LBL_ZAV_SREDNJA_CIJENA_JMJ", tobj_Sklad_KarticaSirovineObj.v_kartica_End_CIJENA_PROSJECNA.ToString("####,##0.00"), True))
            MyParamList.Add(New ReportParameter("LBL_ZAV_FIN_VRIJ_SKLADISTA", tobj_Sklad_KarticaSirovineObj.v_kartica_End_UKUPNO.ToString("####,##0.00"), True))

            ' The Ulaz totals are a quantity with three decimals and an amount with two.
            MyParamList.Add(New ReportParameter("LBL_UK_NAB_KOL_JMJ", tobj_Sklad_KarticaSirovineObj.v_kartica_Ulaz_KOLICINA.ToString("###,##0.000"), True))
            MyParamList.Add(New ReportParameter("LBL_UK_NAB_FIN_VRIJEDNOST", tobj_Sklad_KarticaSirovineObj.v_kartica_Ulaz_UKUPNO.ToString("####,##0.00"), True))

            ' The Izlaz totals are formatted the same way as the Ulaz pair.
            MyParamList.Add(New ReportParameter("LBL_UK_UTROSENA_KOLICINA_JMJ", tobj_Sklad_KarticaSirovineObj.v_kartica_Izlaz_KOLICINA.ToString("###,##0.000"), True))
            MyParamList.Add(New ReportParameter("LBL_UK_UTROSENA_FIN_NAB_VRIJEDNOST", tobj_Sklad_KarticaSirovineObj.v_kartica_Izlaz_UKUPNO.ToString("####,##0.00"), True))


            ' This count uses Rows.Count of the table itself. The list report instead counts its
            ' bound view.
            MyParamList.Add(New ReportParameter("GRID_COUNT", mod_LANGUAGE.str_frmPrintA4_BR_REDOVA & " " & CStr(tobj_Sklad_KarticaSirovineObj.DTable_KARTICA_SIROVINE_PERIOD.Rows.Count), True))

            '------------------------------------------------------------------------------------------------------------------
            MyParamList.Add(New ReportParameter("GRID_HEADER_TYPE", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_TIP, True))
            ' These are the grid column captions, one parameter per column.
            MyParamList.Add(New ReportParameter("GRID_HEADER_DATUM", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_NADNEVAK, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_OPIS", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_OPIS, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_BROJ_DOK", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_BROJ_DOK, True))
            ' The three document-column captions come from mod_LANGUAGE_NEW. The other captions
            ' come from mod_LANGUAGE.
            MyParamList.Add(New ReportParameter("GRID_HEADER_DOK_KOL", mod_LANGUAGE_NEW.str_frmPrintA4_GRID_HEADER_DOK_KOL, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_DOK_PROS_CIJ", mod_LANGUAGE_NEW.str_frmPrintA4_GRID_HEADER_DOK_PROS_CIJ, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_DOK_UKUPNO", mod_LANGUAGE_NEW.str_frmPrintA4_GRID_HEADER_DOK_UKUPNO, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_STANJE_JMJ", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_STANJE_JMJ, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_PROS_VRIJEDNOST", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_PROS_VRIJEDNOST, True))
            MyParamList.Add(New ReportParameter("GRID_HEADER_VRIJEDNOST", mod_LANGUAGE.str_frmPrintA4_GRID_HEADER_VRIJEDNOST, True))
            '------------------------------------------------------------------------------------------------------------------

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' The footer is added only when this flag is set, as in the list report.
                MyParamList.Add(New ReportParameter("FOOTER_TEXT", mod_LANGUAGE.str_frmPrintA4_FOOTER_TEXT, True))
            End If


            ' Every parameter built above is applied here in a single call.
            myReport.SetParameters(MyParamList)
        Catch ex As Exception
            ' Errors are logged under tag 744047 with the full exception text. They are then
            ' rethrown with the original stack trace.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744047" & vbNewLine & ex.ToString)
            Throw
        End Try
    End Sub


#End Region

End Module
