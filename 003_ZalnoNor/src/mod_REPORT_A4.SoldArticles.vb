' Prepares an A4 sold-articles report on a caller-supplied LocalReport from one pre-filled report
' object. The display name and the embedded RDLC are set first. Ten named data sources are then
' bound to the object's per-category views and tax-recap tables. One parameter list is built from
' global configuration, localized label strings and the object's totals, and it is applied in a
' single SetParameters call. Any failure along the way is logged and swallowed, so the report can
' be left partly configured and the caller gets no error.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports Ionic.Zip
Imports ZXing
Imports System.Drawing.Imaging
Imports BarcodeControl

Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' The caller's LocalReport is changed in place and is never reassigned here. All figures come
    ''' precomputed from the report object: this method only formats them and binds them to the
    ''' report, and it performs no sums of its own.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_MAT_PRODANI_ARTIKLI(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, ByVal tobj_Izvj_MatProdArtikliObj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno)

        ' Any exception raised below, including one from SetParameters, ends up in the Catch. It
        ' is logged there and not rethrown, so callers must not assume the report is fully set up
        ' once this returns.
        Try

            ' DisplayName becomes the default name when the report is exported. It is the fixed
            ' prefix plus one date in yyyyMMdd form for a single day, or start-end for a period.
            ' For VRIJEME or any other period type it is not touched, so an earlier name on a
            ' reused report stays in place.
            If tobj_Izvj_MatProdArtikliObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "MatIzvj_ProdaniArtikli_" & tobj_Izvj_MatProdArtikliObj.SelDate.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_MatProdArtikliObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                ' Only the date parts of the start and end values go into the name, so two time
                ' ranges on the same days get the same display name.
                myReport.DisplayName = "MatIzvj_ProdaniArtikli_" & tobj_Izvj_MatProdArtikliObj.SelDate_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_MatProdArtikliObj.SelDate_End.ToString("yyyyMMdd")
            End If

            ' The resource name is the project prefix followed by the RDLC file name, and it must
            ' match the embedded resource exactly. Otherwise the report fails when it is rendered.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_mat_ProdaniArtikli.rdlc"

            ' Ten data sources are created: article rows for four categories, a tax recap for each
            ' of the four, and two overall tax recaps.
            Dim datasource_dt_izvj_mat_ProdaniArtikli_PICE As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_dt_izvj_mat_ProdaniArtikli_HRANA As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_dt_izvj_mat_ProdaniArtikli_OSTALO As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_rekPoreza_PICE As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_rekPoreza_HRANA As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_rekPoreza_OSTALO As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_rekPoreza_ukupno_FULL As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_rekPoreza_ukupno As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_dt_izvj_mat_ProdaniArtikli_TRGOVINA As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim datasource_rekPoreza_TRGOVINA As New Microsoft.Reporting.WinForms.ReportDataSource

            ' Each Name is the dataset name and the table name joined by an underscore. The RDLC
            ' binds data by these exact strings, so renaming either side breaks the binding.
            datasource_dt_izvj_mat_ProdaniArtikli_PICE.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_ProdaniArtikli_PICE"
            datasource_dt_izvj_mat_ProdaniArtikli_HRANA.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_ProdaniArtikli_HRANA"
            datasource_dt_izvj_mat_ProdaniArtikli_OSTALO.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_ProdaniArtikli_OSTALO"
            datasource_rekPoreza_PICE.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_RekPoreza_PICE"
            datasource_rekPoreza_HRANA.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_RekPoreza_HRANA"
            datasource_rekPoreza_OSTALO.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_RekPoreza_OSTALO"
            datasource_rekPoreza_ukupno_FULL.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_RekPoreza_UKUPNO"
            datasource_rekPoreza_ukupno.Name = "ds_izvj_mat_ProdaniArtikli_dt_rekap_poreza_ukupno"
            datasource_dt_izvj_mat_ProdaniArtikli_TRGOVINA.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_ProdaniArtikli_TRGOVINA"
            datasource_rekPoreza_TRGOVINA.Name = "ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_RekPoreza_TRGOVINA"

            ' Article data goes in as the object's views, while most recaps go in as tables.
            ' ArticlesDView_FULL is not bound at all and is used further down only for the overall
            ' row count.
            datasource_dt_izvj_mat_ProdaniArtikli_PICE.Value = tobj_Izvj_MatProdArtikliObj.ArticlesDView_PICE
            datasource_dt_izvj_mat_ProdaniArtikli_HRANA.Value = tobj_Izvj_MatProdArtikliObj.ArticlesDView_HRANA
            datasource_dt_izvj_mat_ProdaniArtikli_OSTALO.Value = tobj_Izvj_MatProdArtikliObj.ArticlesDView_OSTALO
            datasource_rekPoreza_PICE.Value = tobj_Izvj_MatProdArtikliObj.RekapitulacijaPoreza_DTable_PICE
            datasource_rekPoreza_HRANA.Value = tobj_Izvj_MatProdArtikliObj.RekapitulacijaPoreza_DTable_HRANA
            datasource_rekPoreza_OSTALO.Value = tobj_Izvj_MatProdArtikliObj.RekapitulacijaPoreza_DTable_OSTALO
            datasource_rekPoreza_ukupno_FULL.Value = tobj_Izvj_MatProdArtikliObj.RekapitulacijaPoreza_DTable_FULL
            ' The overall recap is bound twice in two forms: RekapitulacijaPoreza_DTable_FULL
            ' under the RekPoreza_UKUPNO name, and RekapitulacijaPoreza_UKUPNO_DView under the
            ' dt_rekap_poreza_ukupno name.
            datasource_rekPoreza_ukupno.Value = tobj_Izvj_MatProdArtikliObj.RekapitulacijaPoreza_UKUPNO_DView
            datasource_dt_izvj_mat_ProdaniArtikli_TRGOVINA.Value = tobj_Izvj_MatProdArtikliObj.ArticlesDView_TRGOVINA
            datasource_rekPoreza_TRGOVINA.Value = tobj_Izvj_MatProdArtikliObj.RekapitulacijaPoreza_DTable_TRGOVINA

            ' Clearing first stops a reused LocalReport from keeping data sources from an earlier
            ' call. The order of the Add calls does not matter, because the report matches data
            ' sources by Name.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource_dt_izvj_mat_ProdaniArtikli_PICE)
            myReport.DataSources.Add(datasource_dt_izvj_mat_ProdaniArtikli_HRANA)
            myReport.DataSources.Add(datasource_dt_izvj_mat_ProdaniArtikli_OSTALO)
            myReport.DataSources.Add(datasource_rekPoreza_PICE)
            myReport.DataSources.Add(datasource_rekPoreza_HRANA)
            myReport.DataSources.Add(datasource_rekPoreza_OSTALO)
            myReport.DataSources.Add(datasource_rekPoreza_ukupno_FULL)
            myReport.DataSources.Add(datasource_rekPoreza_ukupno)
            myReport.DataSources.Add(datasource_dt_izvj_mat_ProdaniArtikli_TRGOVINA)
            myReport.DataSources.Add(datasource_rekPoreza_TRGOVINA)

            '****************************************************************************************
            'SETTING UP PARAMETERS

            Dim reportParameters_LIST As New List(Of ReportParameter)

            ' LOGO_HIDDEN is added exactly once whichever branch runs. The Boolean is passed where
            ' the constructor takes a string, so the value becomes "True" or "False". The third
            ' argument marks each parameter as visible.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If Not varConfig_COMP_LOGO_BMP Is Nothing Then
                    reportParameters_LIST.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The logo bitmap is encoded as JPEG and then as Base64 text for an RDLC image
                    ' to decode. LOGO_IMAGE is added only in this branch, so in every other case
                    ' the report relies on its own default for it.
                    reportParameters_LIST.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    reportParameters_LIST.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                reportParameters_LIST.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' Company and object details come from the licence configuration. The multiline
            ' helpers supply preformatted address blocks.
            reportParameters_LIST.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            reportParameters_LIST.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            reportParameters_LIST.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            reportParameters_LIST.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            reportParameters_LIST.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            reportParameters_LIST.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_MAT_PRODANI_ARTIKLI, True))


            ' PRINT_TIME is always added: either the label and the current local time in
            ' dd.MM.yyyy HH:mm form, or an empty string, so the report never lacks the value.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                reportParameters_LIST.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                reportParameters_LIST.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' Each period type has its own label and format. DNEVNO shows one date, PERIOD shows a
            ' start and end date separated by " - ", and VRIJEME shows dates with hours and
            ' minutes joined by "-" without spaces. Any other value adds no TIME_INTERVAL at all.
            Select Case tobj_Izvj_MatProdArtikliObj.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    reportParameters_LIST.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_DAN & " " & tobj_Izvj_MatProdArtikliObj.SelDate.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    reportParameters_LIST.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_MatProdArtikliObj.SelDate_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_MatProdArtikliObj.SelDate_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    reportParameters_LIST.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_MatProdArtikliObj.SelDate_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_MatProdArtikliObj.SelDate_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select

            ' SYSTEM_NAME is sent only when a name is configured, with the label in front of it.
            ' With an empty name the parameter is left out and the RDLC default applies.
            If var_Print_SYSTEM_NAME <> "" Then
                reportParameters_LIST.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            ' KASA_NAME follows the same rule, based on the configured register name.
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                reportParameters_LIST.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' The sort description is shown as given; this method does not sort anything.
            reportParameters_LIST.Add(New ReportParameter("GRID_SORT_BY", tobj_Izvj_MatProdArtikliObj.SortBy_Description, True))
            '*************************************************************************************************************


            reportParameters_LIST.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_MatProdArtikliObj.ArticlesDView_FULL.Count, True))
            ' Each category count is the label followed by a space and the view's Count, for
            ' example the label, then " 12" when the view holds 12 rows. The total count comes
            ' from the FULL view and not from adding up these four.
            reportParameters_LIST.Add(New ReportParameter("GRID_COUNT_PICE", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_MatProdArtikliObj.ArticlesDView_PICE.Count, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_COUNT_HRANA", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_MatProdArtikliObj.ArticlesDView_HRANA.Count, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_COUNT_OSTALO", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_MatProdArtikliObj.ArticlesDView_OSTALO.Count, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_COUNT_TRGOVINA", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_MatProdArtikliObj.ArticlesDView_TRGOVINA.Count, True))

            ' Column headers come from module-level localized strings, so the RDLC itself holds no
            ' fixed header text.
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_PDV_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_PDV, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            ' These three headers label the columns of the tax recap tables and are separate from
            ' the article grid headers.
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            reportParameters_LIST.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))

            ' Category captions for the summary block, one per category plus the overall one.
            reportParameters_LIST.Add(New ReportParameter("STAT_DATA_UKUPNO", str_frmPrintA4_lbl_STAT_DATA_UKUPNO, True))
            reportParameters_LIST.Add(New ReportParameter("STAT_DATA_PICE", str_frmPrintA4_lbl_STAT_DATA_PICE, True))
            reportParameters_LIST.Add(New ReportParameter("STAT_DATA_HRANA", str_frmPrintA4_lbl_STAT_DATA_HRANA, True))
            reportParameters_LIST.Add(New ReportParameter("STAT_DATA_OSTALO", str_frmPrintA4_lbl_STAT_DATA_OSTALO, True))
            reportParameters_LIST.Add(New ReportParameter("STAT_DATA_TRGOVINA", str_frmPrintA4_lbl_STAT_DATA_TRGOVINA, True))

            ' The format "####,##0.00" gives grouped thousands and exactly two decimals, using the
            ' separators of the current culture. For example 1234.5 becomes "1,234.50" with comma
            ' grouping and 0 becomes "0.00".
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_PICE_OSNOVICA", tobj_Izvj_MatProdArtikliObj.v_PICE_OSNOVICA.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_PICE_PNP", tobj_Izvj_MatProdArtikliObj.v_PICE_PNP.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_PICE_TOTAL", tobj_Izvj_MatProdArtikliObj.v_PICE_TOTAL.ToString("####,##0.00"), True))

            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_HRANA_OSNOVICA", tobj_Izvj_MatProdArtikliObj.v_HRANA_OSNOVICA.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_HRANA_PNP", tobj_Izvj_MatProdArtikliObj.v_HRANA_PNP.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_HRANA_TOTAL", tobj_Izvj_MatProdArtikliObj.v_HRANA_TOTAL.ToString("####,##0.00"), True))

            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_OSTALO_OSNOVICA", tobj_Izvj_MatProdArtikliObj.v_OSTALO_OSNOVICA.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_OSTALO_PNP", tobj_Izvj_MatProdArtikliObj.v_OSTALO_PNP.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_OSTALO_TOTAL", tobj_Izvj_MatProdArtikliObj.v_OSTALO_TOTAL.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_TRGOVINA_OSNOVICA", tobj_Izvj_MatProdArtikliObj.v_TRGOVINA_OSNOVICA.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_TRGOVINA_PNP", tobj_Izvj_MatProdArtikliObj.v_TRGOVINA_PNP.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_TRGOVINA_TOTAL", tobj_Izvj_MatProdArtikliObj.v_TRGOVINA_TOTAL.ToString("####,##0.00"), True))

            ' The grand totals are read ready-made from the object and are not recomputed here
            ' from the category values.
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_OSNOVICA", tobj_Izvj_MatProdArtikliObj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_PNP", tobj_Izvj_MatProdArtikliObj.v__T_O_T_A_L__PNP.ToString("####,##0.00"), True))
            reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_TOTAL", tobj_Izvj_MatProdArtikliObj.v__T_O_T_A_L.ToString("####,##0.00"), True))

            ' Captions for the base, PNP and total columns and for the tax recap section.
            reportParameters_LIST.Add(New ReportParameter("STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            reportParameters_LIST.Add(New ReportParameter("STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            reportParameters_LIST.Add(New ReportParameter("STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            reportParameters_LIST.Add(New ReportParameter("STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            reportParameters_LIST.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))



            ' Every PDV parameter is added in both branches: formatted values when taxes are
            ' shown, empty strings when they are not. The RDLC therefore always receives all six
            ' names.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_PICE_PDV", tobj_Izvj_MatProdArtikliObj.v_PICE_PDV.ToString("####,##0.00"), True))
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_HRANA_PDV", tobj_Izvj_MatProdArtikliObj.v_HRANA_PDV.ToString("####,##0.00"), True))
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_OSTALO_PDV", tobj_Izvj_MatProdArtikliObj.v_OSTALO_PDV.ToString("####,##0.00"), True))
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_TRGOVINA_PDV", tobj_Izvj_MatProdArtikliObj.v_TRGOVINA_PDV.ToString("####,##0.00"), True))
                ' v__T_O_T_A_L__PDV is the overall PDV taken from the object, formatted in the
                ' same way as the category values.
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_PDV", tobj_Izvj_MatProdArtikliObj.v__T_O_T_A_L__PDV.ToString("####,##0.00"), True))
                reportParameters_LIST.Add(New ReportParameter("STAT_PDV", str_frmPrintA4_lbl_PDV, True))

            Else
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_PICE_PDV", "", True))
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_HRANA_PDV", "", True))
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_OSTALO_PDV", "", True))
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_TRGOVINA_PDV", "", True))
                reportParameters_LIST.Add(New ReportParameter("TOT_MAIN_PDV", "", True))
                reportParameters_LIST.Add(New ReportParameter("STAT_PDV", "", True))

            End If

            ' This checks the same flag again so the RDLC can hide PDV columns through a
            ' Boolean-text parameter, on top of the values blanked above.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                reportParameters_LIST.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                reportParameters_LIST.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            ' Footer text comes from a localized string as well.
            reportParameters_LIST.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters are set in one call. If it throws, for example over a parameter the
            ' RDLC does not define, none of these values take effect and the Catch only logs the
            ' error.
            myReport.SetParameters(reportParameters_LIST)

        Catch ex As Exception
            ' The log entry is the fixed code "744017", a new line, and the full exception text
            ' with its stack trace, so the entry can be traced back to this method.
            mod_log_ErrorFileWrite("744017" & vbNewLine & ex.ToString)
        End Try


    End Sub

End Module
