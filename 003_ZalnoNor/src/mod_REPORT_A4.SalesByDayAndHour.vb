' Both procedures prepare a LocalReport that the caller passes in, for an A4 printout. Each one
' names the report from its date range, picks an embedded RDLC file and binds one data source
' taken from the result object's view. It then builds a list of ReportParameter values and applies
' them in a single SetParameters call: the logo, an optional chart, company and object headers,
' the print time, translated labels and totals. Images reach the report as Base64 JPEG strings.
' The procedures share module-level configuration globals and localized strings. Any exception is
' written to the error log with a numeric tag and is not rethrown, so the caller can get back a
' report that is only partly configured.
Imports System.Drawing.Printing
Imports System.Management
Imports System.Drawing
Imports System.Reflection
Imports Microsoft.Reporting.WinForms

Imports BluePOS.SharedClasses
Imports BluePOS.cls_LOCAL_CLASSES
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.cls_PRINTERS_CONFIG
Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_REPORT_A4_KASA
Imports BluePOS.cls_GRID_CONFIGURATION
Imports BluePOS.LorviLor.cls_rest_REPORT_CHART_IMAGE
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports BluePOS.mod_PUBLIC_FUNCTIONS
Partial Public Module mod_REPORT_A4



    ''' <summary>
    ''' Sets up the report of one article's sales per day. It reads the selected article, the date
    ''' range, the result view and table, and the precomputed totals from the result object. It does
    ''' not compute any of these itself.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA(ByRef myReport As LocalReport, ByVal tobj_Izvj_ProdajaArtiklaPoDanima As cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA)
        Try
            ' The yyyyMMdd format gives two eight-digit stamps joined by " - ". The name is
            ' therefore the same whatever the current culture, unlike the dd.MM.yyyy text used
            ' inside the report.
            myReport.DisplayName = "ProdajaArtiklaPoDanima_" & tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Day_Start.ToString("yyyyMMdd") _
                & " - " & tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Day_End.ToString("yyyyMMdd")
            ' The resource name is the project prefix joined to the file name. The two must
            ' together match an RDLC compiled into the assembly as an embedded resource.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_ProdajaArtiklaPoDanima.rdlc"

            Dim rds_DataSource As New ReportDataSource

            ' This name must match the dataset name declared inside the RDLC. If it does not, the
            ' report's table cannot find its rows.
            rds_DataSource.Name = "ds_izvj_ProdajaArtiklaPoDanima_dt_izvj_ProdajaArtiklaPoDanima"
            ' The grid binds the DataView, not the table, so any filter or sort already set on
            ' ResultDView is what gets printed.
            rds_DataSource.Value = tobj_Izvj_ProdajaArtiklaPoDanima.ResultDView
            ' Clearing first means a LocalReport reused across reports holds only this data source
            ' and no leftover from an earlier one.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_DataSource)
            ' Every parameter is collected here and applied once at the end. If anything throws
            ' before that point, no parameter reaches the report.
            Dim ReportExecutionInfoParameters As New List(Of ReportParameter)

            'LOGO - PICTURE
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' Both conditions are needed to show the logo: the config switch must be on and a
                ' bitmap must be loaded. In every other case LOGO_HIDDEN is sent as True.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' The Boolean is turned into text by VB when passed to ReportParameter, so the
                    ' RDLC receives "False" or "True".
                    ReportExecutionInfoParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))

                    ' The logo is re-encoded as JPEG and sent as a Base64 string, because report
                    ' parameters carry only text. The RDLC image then decodes that string.
                    ReportExecutionInfoParameters.Add(New ReportParameter("LOGO_IMAGE",
                                    Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    ReportExecutionInfoParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ReportExecutionInfoParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            'glavni GRAF
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                ' A new chart helper is created on each call. The 800 and 216 passed to it fix the
                ' chart image that is embedded in the page.
                Dim mobj_Report_Chart As New cls_rest_REPORT_CHART_IMAGE
                ' The chart reads rz_dan and TOTAL from the same result table and view that feed
                ' the grid, so the bars follow the printed rows.
                Dim GraphImage As Image = _
                    mobj_Report_Chart.GetReport_COLUMN(800, 216, _
                                                       tobj_Izvj_ProdajaArtiklaPoDanima.ResultDTable,
                                                       tobj_Izvj_ProdajaArtiklaPoDanima.ResultDView,
                                                       "rz_dan",
                                                       "TOTAL",
                                                       "<DATA_VALUE:###,0.00>")
                ReportExecutionInfoParameters.Add(New ReportParameter("GRAPH_HIDDEN", False, True))


                ReportExecutionInfoParameters.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(GraphImage, Imaging.ImageFormat.Jpeg)), True))
                ' The image is disposed only after it has been turned into bytes. Disposing it
                ' earlier would leave nothing to encode.
                GraphImage.Dispose()
            Else
                ' When the chart is off, only GRAPH_HIDDEN is sent. GRAPH_IMAGE is never set, so
                ' the report falls back to its own definition of that parameter.
                ReportExecutionInfoParameters.Add(New ReportParameter("GRAPH_HIDDEN", True, True))
            End If


            'COMPANY SUBTITLE
            ReportExecutionInfoParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' The company details and object address come from helper functions as multi-line
            ' strings, ready to be shown as-is in a text box.
            ReportExecutionInfoParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            ReportExecutionInfoParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses a 24-hour dd.MM.yyyy HH:mm stamp taken at the moment the
                ' report is built, not when it is rendered.
                ReportExecutionInfoParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now().ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' An empty string is sent, rather than leaving the parameter out, so that
                ' PRINT_TIME always has a value.
                ReportExecutionInfoParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If


            'MAIN TEXT
            ReportExecutionInfoParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_PROD_ARTIKLA_PO_DANIMA, True))


            'DEFINE SYSTEM NAME IF SYSTEM > 1
            If var_Print_SYSTEM_NAME <> "" Then
                ' This parameter is added only when a system name is set. An empty name sends
                ' nothing, and the report uses its own definition of SYSTEM_NAME.
                ReportExecutionInfoParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            'DEFINE KASA NAME
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ' Same rule as the system name: the register label is sent only when Kasa_Name is
                ' non-empty.
                ReportExecutionInfoParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            'SUBTITLE TIME_INTERVAL
            ReportExecutionInfoParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Day_End.ToString("dd.MM.yyyy"), True))

            '----------------------------------------------------------------------
            'STATISTIKA VESTI_TOTAL

            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_PODACI_O_ARTIKLU", str_frmPrintA4_lbl_PODACI_O_ARTIKLU, True))
            ' These LBL_STAT_ entries are only the translated captions of the article info block.
            ' The matching values follow below under LBL_ names without STAT.
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_NAZIV_ARTIKLA", str_frmPrintA4_lbl_NAZIV_ARTIKLA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_SIFRA", str_frmPrintA4_lbl_SIFRA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_JMJ", str_frmPrintA4_lbl_JMJ, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_CIJENA", str_frmPrintA4_lbl_CIJENA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_KATEGORIJA", str_frmPrintA4_lbl_KATEGORIJA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_GRUPA_PICA", str_frmPrintA4_lbl_GRUPA_PICA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_GRUPA_ARTIKALA", str_frmPrintA4_lbl_GRUPA_ARTIKALA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_GRUPA_PNP", str_frmPrintA4_lbl_GRUPA_PNP, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_GRUPA_PDV", str_frmPrintA4_lbl_GRUPA_PDV, True))

            ' The article's values are passed as they are. Unlike the totals, no number format is
            ' applied here, so Cijena appears in whatever default text form its type converts to.
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_NAZIV_ARTIKLA", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.Naziv, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_SIFRA", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.SIFRA1, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_JMJ", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.JMJ, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_CIJENA", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.Cijena, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_KATEGORIJA", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.Kategorija_Naziv, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_GRUPA_PICA", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.GrupaPica_Naziv, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_GRUPA_ARTIKALA", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.GrupaArtikala_Naziv, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_GRUPA_PNP", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.PNP_Naziv, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_GRUPA_PDV", tobj_Izvj_ProdajaArtiklaPoDanima.Selected_Article.PDV_Naziv, True))

            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Izvj_ProdajaArtiklaPoDanima.SortBy_Description, True))

            ' Count gives the rows visible through the view after its filter. For example, 12
            ' visible rows produce the row-count label, a space, and "12".
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Izvj_ProdajaArtiklaPoDanima.ResultDView.Count, True))

            '-------------------------------------------------------------------------
            'REZULTAT
            '-------------------------------------------------------------------------
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_NADNEVAK", str_frmPrintA4_GRID_HEADER_NADNEVAK, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))

            'TOTAL columns

            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_TOT_KOLICINA", str_frmPrintA4_lbl_KOLICINA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_TOT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_TOT_PNP", str_frmPrintA4_lbl_PNP, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_TOT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))

            ' The totals use the format ####,##0.00, so 1234.5 becomes "1,234.50". The group and
            ' decimal separators follow the current culture.
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_TOT_OSNOVICA", tobj_Izvj_ProdajaArtiklaPoDanima.Result_Total_OSNOVICA.ToString("####,##0.00"), True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_TOT_KOLICINA", tobj_Izvj_ProdajaArtiklaPoDanima.Result_Total_KOLICINA.ToString("####,##0.00"), True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_TOT_PNP", tobj_Izvj_ProdajaArtiklaPoDanima.Result_Total_PNP.ToString("####,##0.00"), True))
            ReportExecutionInfoParameters.Add(New ReportParameter("LBL_TOT_UKUPNO", tobj_Izvj_ProdajaArtiklaPoDanima.Result_Total_UKUPNO.ToString("####,##0.00"), True))

            '------------------------------------------------------

            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' Tax captions and values are replaced with empty strings when taxes are hidden.
                ' That way both parameters are always supplied.
                ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_TOT_PDV", str_frmPrintA4_lbl_PDV, True))
                ReportExecutionInfoParameters.Add(New ReportParameter("LBL_TOT_PDV", tobj_Izvj_ProdajaArtiklaPoDanima.Result_Total_PDV.ToString("####,##0.00"), True))
            Else
                ReportExecutionInfoParameters.Add(New ReportParameter("LBL_STAT_TOT_PDV", "", True))
                ReportExecutionInfoParameters.Add(New ReportParameter("LBL_TOT_PDV", "", True))
            End If

            ' The same switch is checked a second time to drive a separate hide flag. This flag
            ' lets the RDLC collapse the whole tax column, which blanking the labels alone does
            ' not do.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ReportExecutionInfoParameters.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                ReportExecutionInfoParameters.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If


            ReportExecutionInfoParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All collected parameters are applied in one call. Their names must match the
            ' parameters declared in the RDLC.
            myReport.SetParameters(ReportExecutionInfoParameters)
        Catch ex As System.Exception
            ' The numeric tag marks which procedure failed in the error log. The exception is
            ' swallowed, so the caller carries on with whatever state the report has reached.
            mod_log_ErrorFileWrite("744026" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets up the report of sales per hour period. It follows the same steps as the per-day
    ''' article report but has no article block and no totals section.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_PRODAJA_PO_SATIMA(ByRef myReport As LocalReport, ByVal tobj_Izvj_ProdajaPoSatima As cls_izvj_Rest_PRODAJA_PO_SATIMA)
        Try
            ' Same naming scheme as the daily report: a fixed prefix and two yyyyMMdd stamps, so
            ' the name does not depend on culture.
            myReport.DisplayName = "ProdajaPoSatima_" & tobj_Izvj_ProdajaPoSatima.Selected_Day_Start.ToString("yyyyMMdd") _
                & " - " & tobj_Izvj_ProdajaPoSatima.Selected_Day_End.ToString("yyyyMMdd")
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_ProdajaPoSatima.rdlc"

            Dim rds_DataSource As New ReportDataSource

            rds_DataSource.Name = "ds_izvj_ProdajaPoSatima_dt_izvj_ProdajaPoSatima"
            ' The grid binds ResList_Dview, so the printed rows follow that view's current filter
            ' and sort.
            rds_DataSource.Value = tobj_Izvj_ProdajaPoSatima.ResList_Dview
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_DataSource)
            Dim ReportExecutionInfoParameters As New List(Of ReportParameter)

            'LOGO - PICTURE
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is shown only when the config switch is on and a bitmap is loaded.
                ' Otherwise LOGO_HIDDEN is sent as True.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ReportExecutionInfoParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))

                    ReportExecutionInfoParameters.Add(New ReportParameter("LOGO_IMAGE",
                                    Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    ReportExecutionInfoParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ReportExecutionInfoParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            'glavni GRAF
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then
                Dim mobj_Report_Chart As New cls_rest_REPORT_CHART_IMAGE
                ' The chart is drawn from ResList_Dtable.DefaultView, while the grid uses
                ' ResList_Dview. Chart and grid show the same rows in the same order only when
                ' those two views share filter and sort.
                Dim GraphImage As Image = _
                    mobj_Report_Chart.GetReport_COLUMN(800, 216, _
                                                       tobj_Izvj_ProdajaPoSatima.ResList_Dtable,
                                                       tobj_Izvj_ProdajaPoSatima.ResList_Dtable.DefaultView,
                                                       "Hour_Period",
                                                       "Total",
                                                       "<DATA_VALUE:###,0.00>")
                ReportExecutionInfoParameters.Add(New ReportParameter("GRAPH_HIDDEN", False, True))


                ReportExecutionInfoParameters.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(GraphImage, Imaging.ImageFormat.Jpeg)), True))
                ' The chart image is disposed right after its bytes are encoded into the Base64
                ' parameter.
                GraphImage.Dispose()
            Else
                ReportExecutionInfoParameters.Add(New ReportParameter("GRAPH_HIDDEN", True, True))
            End If


            'COMPANY SUBTITLE
            ReportExecutionInfoParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' The header parameters match those of the daily report, so both RDLC files can share
            ' the same header layout.
            ReportExecutionInfoParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            ReportExecutionInfoParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The stamp is taken when the parameters are built. When printing time is off, an
                ' empty string is sent instead.
                ReportExecutionInfoParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now().ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ReportExecutionInfoParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If


            'MAIN TEXT
            ReportExecutionInfoParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_PRODAJA_PO_SATIMA, True))


            'DEFINE SYSTEM NAME IF SYSTEM > 1
            If var_Print_SYSTEM_NAME <> "" Then
                ' The system label is sent only for a non-empty system name. Otherwise SYSTEM_NAME
                ' is left out of the list.
                ReportExecutionInfoParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            'DEFINE KASA NAME
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ' The register label is sent only when Kasa_Name is non-empty.
                ReportExecutionInfoParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            'SUBTITLE TIME_INTERVAL
            ReportExecutionInfoParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_ProdajaPoSatima.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_ProdajaPoSatima.Selected_Day_End.ToString("dd.MM.yyyy"), True))


            ' The count reads the same view that the grid binds, so it matches the number of
            ' printed rows.
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Izvj_ProdajaPoSatima.ResList_Dview.Count, True))

            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Izvj_ProdajaPoSatima.SortBy_Description, True))


            '-------------------------------------------------------------------------
            'REZULTAT
            '-------------------------------------------------------------------------
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_BR_RACUNA", str_frmPrintA4_GRID_HEADER_BROJ_RACUNA, True))
            ' Four column captions are sent for this grid: receipt count, hour period, turnover
            ' and share of turnover. No total or tax parameters are sent for this report.
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_HOUR_PERIOD", str_frmPrintA4_GRID_HEADER_DNEVNI_PERIOD, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_PROMET", str_frmPrintA4_GRID_HEADER_OSTVARENI_PROMET, True))
            ReportExecutionInfoParameters.Add(New ReportParameter("GRID_HEADER_POSTOTAK", str_frmPrintA4_GRID_HEADER_UDIO_U_PROMETU, True))

            ReportExecutionInfoParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters are applied at once. An exception in any earlier step means none of
            ' them are set.
            myReport.SetParameters(ReportExecutionInfoParameters)
        Catch ex As System.Exception
            ' This procedure uses its own tag in the error log so its failures can be told apart
            ' from the daily report's. The exception is not rethrown.
            mod_log_ErrorFileWrite("744912" & vbNewLine & ex.ToString)
        End Try

    End Sub


End Module
