' Configures a ReportViewer LocalReport for A4 printing, once for a sold-articles report with tax
' recapitulation tables and once for a single-table article list with totals. Each procedure
' follows the same order. It sets the display name and the embedded RDLC resource, then clears the
' data sources and binds views or tables taken from the passed report object. Last, it fills one
' parameter list from global configuration, localized label strings and the object's totals, and
' applies it with a single SetParameters call. Any exception is logged with a numeric tag and
' swallowed, so the caller gets no signal and the report may be only partly configured.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms


Partial Public Module mod_REPORT_A4


    ' ----------------------------------------------------------------------------------------
    ' PRIVATES - Public Variables accessible by same-name Public procedures/functions from here ----  

    Public Sub CreateListReport_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA(ByRef myReport As LocalReport, ByVal tobj_Izvj_MatProdArtikliPoGrupamaObj As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama)
        ' The whole setup sits in one Try, so a failure at any step stops the remaining steps and
        ' only writes to the error log. The report keeps whatever name, resource or data sources
        ' were already assigned, possibly without parameters.
        Try

            ' Only DNEVNO and PERIOD assign a DisplayName. For VRIJEME, DisplayName keeps any
            ' value the LocalReport already had.
            If tobj_Izvj_MatProdArtikliPoGrupamaObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' The yyyyMMdd format gives an eight-digit sortable stamp, so a daily report gets
                ' the prefix plus one stamp.
                myReport.DisplayName = "MatIzvj_ProdaniArtikli_PoGrupama_" + tobj_Izvj_MatProdArtikliPoGrupamaObj.SelDate.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_MatProdArtikliPoGrupamaObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                ' A period report gets two eight-digit stamps joined by a bare hyphen. The
                ' top-list procedure below uses " - " with spaces instead.
                myReport.DisplayName = "MatIzvj_ProdaniArtikli_PoGrupama_" + tobj_Izvj_MatProdArtikliPoGrupamaObj.SelDate_Start.ToString("yyyyMMdd") + "-" + tobj_Izvj_MatProdArtikliPoGrupamaObj.SelDate_End.ToString("yyyyMMdd")
            End If
            ' The resource name is the project prefix followed by the RDLC file name. It must
            ' match an embedded resource in the assembly, or loading the definition fails.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName + "Rep_izvj_mat_ProdaniArtikli_PoGrupama.rdlc"

            ' --- DataSource1 ---
            Dim detail_ReportDataSource1 = New ReportDataSource()
            ' --- DataSource2 ---
            Dim detail_ReportDataSource2 = New ReportDataSource()
            ' --- DataSource3 ---
            Dim detail_ReportDataSource3 = New ReportDataSource()
            ' ---  DataSource 4 
            Dim detail_ReportDataSource4 = New ReportDataSource()

            ' Articles 
            detail_ReportDataSource1.Name = "ds_izvj_mat_ProdaniArtikli_PoGrupama_dt_izvj_mat_ProdaniArtikli"
            ' Porezi 
            detail_ReportDataSource2.Name = "ds_izvj_mat_ProdaniArtikli_PoGrupama_dt_izvj_mat_RekapitulacijaPoreza"
            ' Each data source Name must equal a dataset name declared in the RDLC. A renamed
            ' dataset would leave its table unbound.
            detail_ReportDataSource3.Name = "ds_izvj_mat_ProdaniArtikli_PoGrupama_dt_izvj_mat_RekapitulacijaPorezaTOTAL"
            ' Four datasets are bound in total: the article rows, the tax recapitulation, its
            ' total row set, and an overall tax summary view.
            detail_ReportDataSource4.Name = "ds_izvj_mat_ProdaniArtikli_PoGrupama_dt_rekap_poreza_ukupno"

            ' The article rows are bound through a DataView, so any filter or sort set on that
            ' view decides what the report shows. The other three are bound as they are held by
            ' the report object.
            detail_ReportDataSource1.Value = tobj_Izvj_MatProdArtikliPoGrupamaObj.Orig_Artikli_DView
            ' The recapitulation and its total are passed as DataTables, while the first and
            ' fourth sources are views.
            detail_ReportDataSource2.Value = tobj_Izvj_MatProdArtikliPoGrupamaObj.Orig_Rekapitulacija_DTable
            ' This is the table form of the recapitulation total, distinct from the view bound as
            ' the fourth source.
            detail_ReportDataSource3.Value = tobj_Izvj_MatProdArtikliPoGrupamaObj.Orig_Rekapitulacija_TOTAL_DTable
            ' This is a view over the overall tax totals, bound under the dt_rekap_poreza_ukupno
            ' dataset name.
            detail_ReportDataSource4.Value = tobj_Izvj_MatProdArtikliPoGrupamaObj.RekapitulacijaPoreza_UKUPNO_DView

            ' - Apply DataSources to Report
            myReport.DataSources.Clear()

            ' Clearing first ensures no data source from an earlier use of this LocalReport
            ' remains. Sources are matched by name, so the order of these Add calls is irrelevant.
            myReport.DataSources.Add(detail_ReportDataSource1)
            myReport.DataSources.Add(detail_ReportDataSource2)
            myReport.DataSources.Add(detail_ReportDataSource3)
            myReport.DataSources.Add(detail_ReportDataSource4)

            ' Every parameter uses the (name, value, visible) constructor with visible True.
            ' Boolean values such as False are converted by VB to the strings "False" and "True".
            Dim paramList As New List(Of ReportParameter)
            ' The logo shows only when the config flag is on and a bitmap is loaded. In both other
            ' cases only LOGO_HIDDEN=True is sent and LOGO_IMAGE is not supplied at all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    paramList.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Report parameters carry text, so the bitmap is encoded as JPEG bytes and
                    ' then as a Base64 string for the RDLC image to decode.
                    paramList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    paramList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                paramList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' Company and object identity come from the licence configuration. The address and
            ' company data are built by helpers as multiline text.
            paramList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            paramList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            paramList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            paramList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))
            ' The main heading is a localized string specific to this report.
            paramList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA, True))

            ' A Konobar_ID of -1 means no waiter was selected. KONOBAR is still sent, as an empty
            ' string, so the parameter always has a value.
            If tobj_Izvj_MatProdArtikliPoGrupamaObj.Konobar_ID <> -1 Then
                ' This is the waiter label followed by a space and the waiter's name.
                paramList.Add(New ReportParameter("KONOBAR", str_frmPrintA4_lbl_KONOBAR + " " + tobj_Izvj_MatProdArtikliPoGrupamaObj.Konobar_Name, True))
            Else
                paramList.Add(New ReportParameter("KONOBAR", "", True))
            End If

            ' The print time is the local clock at the moment the parameters are built, not when
            ' the report is rendered or printed.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                paramList.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                paramList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' - Vrij-eme 
            Select Case tobj_Izvj_MatProdArtikliPoGrupamaObj.enum_PeriodType
                ' A daily report shows a single date.
                Case Enum_Period_Type.DNEVNO
                    paramList.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_DAN + " " + tobj_Izvj_MatProdArtikliPoGrupamaObj.SelDate.ToString("dd.MM.yyyy"), True))
                ' A period report shows start and end dates without times.
                Case Enum_Period_Type.PERIOD
                    paramList.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD + " " + tobj_Izvj_MatProdArtikliPoGrupamaObj.SelDate_Start.ToString("dd.MM.yyyy") + " - " + tobj_Izvj_MatProdArtikliPoGrupamaObj.SelDate_End.ToString("dd.MM.yyyy"), True))
                ' VRIJEME includes hours and minutes on both ends. There is no Case Else, so any
                ' other period type leaves TIME_INTERVAL unsupplied.
                Case Enum_Period_Type.VRIJEME
                    paramList.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD + " " + tobj_Izvj_MatProdArtikliPoGrupamaObj.SelDate_Start.ToString("dd.MM.yyyy HH:mm") + "-" + tobj_Izvj_MatProdArtikliPoGrupamaObj.SelDate_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select

            ' Sustav 
            If var_Print_SYSTEM_NAME <> "" Then
                ' Unlike KONOBAR, SYSTEM_NAME is added only when a name exists, and is otherwise
                ' left to the RDLC.
                paramList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV + " " + var_Print_SYSTEM_NAME, True))
            End If
            ' Kasa 
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ' KASA_NAME is likewise omitted entirely when the register has no name.
                paramList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA + " " + varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' Sort 
            paramList.Add(New ReportParameter("GRID_SORT_BY", tobj_Izvj_MatProdArtikliPoGrupamaObj.SortBy_Description, True))
            ' Count 
            paramList.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_MatProdArtikliPoGrupamaObj.Orig_Artikli_DTable.Rows.Count, True))


            ' Grid header strings 
            paramList.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            ' Column headings are passed as parameters so the RDLC shows the localized strings
            ' rather than fixed text.
            paramList.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            paramList.Add(New ReportParameter("GRID_HEADER_PDV_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_PDV, True))
            paramList.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            paramList.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            paramList.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            paramList.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            ' UKUPNO heads the line total column.
            paramList.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ' porezi / rekapitulacija 
            paramList.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            paramList.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            ' These headings belong to the tax recapitulation table rather than the article grid.
            paramList.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))

            ' Static footer labels 
            paramList.Add(New ReportParameter("STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            paramList.Add(New ReportParameter("STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            ' These are static captions; the matching amounts follow as TOT_MAIN_* parameters.
            paramList.Add(New ReportParameter("STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            ' lbl2 - REKAPITULACIJA POREZA 
            paramList.Add(New ReportParameter("LIST_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            ' lbl3 - UKUPNO PO POREZIMA  
            paramList.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))
            ' lbl4 - UKUPNE VRIJEDNOSTI 
            paramList.Add(New ReportParameter("STAT_UKUPNE_VRIJEDNOSTI", str_frmPrintA4_lbl_UKUPNE_VRIJEDNOSTI, True))

            ' Variable footer labels 
            paramList.Add(New ReportParameter("TOT_MAIN_OSNOVICA", tobj_Izvj_MatProdArtikliPoGrupamaObj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00"), True))
            ' The format "####,##0.00" groups thousands and forces two decimals. For example,
            ' 1234.5 becomes "1,234.50", with separators taken from the current culture.
            paramList.Add(New ReportParameter("TOT_MAIN_PNP", tobj_Izvj_MatProdArtikliPoGrupamaObj.v__T_O_T_A_L__PNP.ToString("####,##0.00"), True))
            ' This is the grand total, formatted the same way as the other footer amounts.
            paramList.Add(New ReportParameter("TOT_MAIN_TOTAL", tobj_Izvj_MatProdArtikliPoGrupamaObj.v__T_O_T_A_L.ToString("####,##0.00"), True))

            ' When taxes are hidden, both the caption and the amount are sent as empty strings
            ' rather than omitted. This keeps the parameter set complete.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                paramList.Add(New ReportParameter("STAT_PDV", str_frmPrintA4_lbl_PDV, True))
                paramList.Add(New ReportParameter("TOT_MAIN_PDV", tobj_Izvj_MatProdArtikliPoGrupamaObj.v__T_O_T_A_L__PDV.ToString("####,##0.00"), True))
            Else
                paramList.Add(New ReportParameter("STAT_PDV", "", True))
                paramList.Add(New ReportParameter("TOT_MAIN_PDV", "", True))
            End If

            ' Porezi po grupama - hidden  
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' The same SHOW_POREZI flag also drives visibility of the per-group tax section
                ' through PDV_HIDDEN.
                paramList.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                paramList.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            ' Footer with time 
            paramList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' set report parameters collection
            myReport.SetParameters(paramList)

        Catch ex As Exception
            ' The numeric prefix identifies which procedure failed in the log, followed by the
            ' full exception text.
            mod_log_ErrorFileWrite("7442412" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a single article dataset and a smaller parameter set. It has no waiter, sort or
    ''' tax-recapitulation parameters.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_POS_TOP_LISTA_ARTIKALA(ByRef myReport As LocalReport, ByVal tobj_Izvj_PosIzvj_TopListaArtikala As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno)
        ' As above, any failure is logged and swallowed, leaving the report possibly partly set
        ' up.
        Try
            ' The name always uses the start and end dates. There is no branch on a period type
            ' here.
            myReport.DisplayName = "TopListaArtikala_" + tobj_Izvj_PosIzvj_TopListaArtikala.SelDate_Start.ToString("yyyyMMdd") + " - " + tobj_Izvj_PosIzvj_TopListaArtikala.SelDate_End.ToString("yyyyMMdd")
            ' The RDLC name is built with the same project prefix used by the first procedure.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName + "Rep_izvj_Pos_TopListaArtikala.rdlc"
            ' --- DataSource1 ---
            Dim detail_ReportDataSource1 = New ReportDataSource()
            ' The dataset name must match the one declared in the Top list RDLC.
            detail_ReportDataSource1.Name = "ds_izvj_pos_TopListaArtikala_dt_izvj_pos_TopListaArtikala"
            ' The same ArticlesDView_FULL view later supplies GRID_COUNT, so the count equals the
            ' rows the view exposes.
            detail_ReportDataSource1.Value = tobj_Izvj_PosIzvj_TopListaArtikala.ArticlesDView_FULL

            ' - Apply DataSources to Report
            myReport.DataSources.Clear()
            ' Only one data source is needed, added after clearing any previous ones.
            myReport.DataSources.Add(detail_ReportDataSource1)

            ' The logo, company and object parameters are built with the same rules as in the
            ' first procedure.
            Dim paramList As New List(Of ReportParameter)
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' LOGO_IMAGE is sent only together with LOGO_HIDDEN=False.
                    paramList.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    paramList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    paramList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ' When the flag is off, the logo is hidden whether or not a bitmap exists.
                paramList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' Identity values come from the same licence configuration as the first report.
            paramList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            paramList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            paramList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            paramList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ' The object address comes from the shared multiline helper.
            paramList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' The print time follows the same configuration switch and format as in the first
            ' report.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                paramList.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                paramList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' MAIN_LABEL is added after PRINT_TIME here. Parameters are matched by name, so their
            ' position in the list does not matter.
            paramList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_POS_TOP_LISTA_ARTIKALA, True))

            ' Sustav 
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME is added only when non-empty.
                paramList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV + " " + var_Print_SYSTEM_NAME, True))
            End If
            ' Kasa 
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ' KASA_NAME is added only when non-empty.
                paramList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA + " " + varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' --- Vrijeme 
            paramList.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD + " " + tobj_Izvj_PosIzvj_TopListaArtikala.SelDate_Start.ToString("dd.MM.yyyy") + " - " + tobj_Izvj_PosIzvj_TopListaArtikala.SelDate_End.ToString("dd.MM.yyyy"), True))

            ' Count 
            paramList.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_PosIzvj_TopListaArtikala.ArticlesDView_FULL.Count, True))

            ' Grid header strings 
            paramList.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            ' The grid headings here differ from the first report: there is a category column and
            ' a last-price column instead of tax group and price.
            paramList.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            paramList.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            ' The last price heading labels the column of the article's most recent price.
            paramList.Add(New ReportParameter("GRID_HEADER_ZADNJA_CIJENA", str_frmPrintA4_GRID_HEADER_ZADNJA_CIJENA, True))
            paramList.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            paramList.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            paramList.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            ' The IZNOS column reuses the UKUPNO label string.
            paramList.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ' Static footer labels 
            paramList.Add(New ReportParameter("STAT_TOTAL_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            ' These captions use STAT_TOTAL_* names, unlike the STAT_* names in the first report,
            ' matching this RDLC's parameters.
            paramList.Add(New ReportParameter("STAT_TOTAL_PNP", str_frmPrintA4_lbl_PNP, True))
            paramList.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' Variable footer labels 
            paramList.Add(New ReportParameter("TOTAL_OSNOVICA", tobj_Izvj_PosIzvj_TopListaArtikala.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00"), True))
            ' The totals are formatted with "####,##0.00", so for example 98765.432 is shown as
            ' "98,765.43" in the current culture's separators.
            paramList.Add(New ReportParameter("TOTAL_PNP", tobj_Izvj_PosIzvj_TopListaArtikala.v__T_O_T_A_L__PNP.ToString("####,##0.00"), True))
            paramList.Add(New ReportParameter("TOTAL", tobj_Izvj_PosIzvj_TopListaArtikala.v__T_O_T_A_L.ToString("####,##0.00"), True))

            ' When taxes are hidden, both the caption and the amount become empty strings.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                paramList.Add(New ReportParameter("STAT_TOTAL_PDV", str_frmPrintA4_lbl_PDV, True))
                paramList.Add(New ReportParameter("TOTAL_PDV", tobj_Izvj_PosIzvj_TopListaArtikala.v__T_O_T_A_L__PDV.ToString("####,##0.00"), True))
            Else
                paramList.Add(New ReportParameter("STAT_TOTAL_PDV", "", True))
                paramList.Add(New ReportParameter("TOTAL_PDV", "", True))
            End If

            ' Porezi po grupama - hidden  
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' PDV_HIDDEN is driven by the same flag as the tax footer above.
                paramList.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                paramList.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If
            ' Footer with time 
            paramList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' set report parameters collection
            myReport.SetParameters(paramList)

        Catch ex As Exception
            ' This log tag differs from the first procedure's, so a log entry shows which report
            ' failed.
            mod_log_ErrorFileWrite("744022" + vbCrLf + ex.ToString)
        End Try
    End Sub


End Module
