' Configures a Reporting Services LocalReport for the A4 financial report of turnover by register
' and by payment method. The single routine takes an already prepared cls_izvj_Fin_KASE_PLACANJA
' object whose tables, totals and period values are filled. It points the report at an embedded
' RDLC, binds five of the object's tables as named data sources, and then builds one list of
' parameters carrying logo and chart images, company and object headers, localized captions and
' formatted totals. Several global configuration objects decide which optional parts are supplied,
' and nothing here renders the report.
Imports BluePOS.mod_CONSTANTS
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

#Region "Izvjestaji Financijski"

        ''' <summary>
        ''' Every value is read straight from the passed object and from global settings. The object
        ''' and its tables must therefore be filled before the call, and a Nothing among them raises
        ''' an exception that only the Catch below handles.
        ''' </summary>
        Public Sub CreateListReport_IZVJ_FIN_PO_KASAMA_PLACANJA(ByRef myReport As LocalReport, ByVal tobj_Izvj_Fin_Po_Kasama_Placanja As cls_izvj_Fin_KASE_PLACANJA)


            ' Any exception from here on is logged and swallowed, so the report can be left with
            ' its resource and data sources set but without parameters.
            Try

                ' The display name embeds the date as yyyyMMdd, so names of successive reports
                ' sort in date order. Only DNEVNO and PERIOD set it, and for any other period type
                ' the report keeps its previous DisplayName.
                If tobj_Izvj_Fin_Po_Kasama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                    myReport.DisplayName = "FinancijskoIzvjesce_PoKasamaPlacanja_" & tobj_Izvj_Fin_Po_Kasama_Placanja.SelectedDay.ToString("yyyyMMdd")
                ElseIf tobj_Izvj_Fin_Po_Kasama_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                    myReport.DisplayName = "FinancijskoIzvjesce_PoKasamaPlacanja_Detaljno_" & tobj_Izvj_Fin_Po_Kasama_Placanja.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Kasama_Placanja.SelectedDay_End.ToString("yyyyMMdd")
                End If

                ' ReportPath_ProjectName is prefixed to the file name to form the
                ' embedded-resource name under which the RDLC is looked up.
                myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoKasama_Placanja.rdlc"


                Dim rds_izvj_fin_PoKasama_Placanja_podaci As New ReportDataSource
                Dim rds_izvj_fin_PoKasama_Placanja_VrstePlacanja_od_kasa_ukupno As New ReportDataSource
                Dim rds_izvj_fin_PoKasama_Placanja_rek_poreza_TOTAL As New ReportDataSource
                Dim rds_izvj_fin_PoKasama_Placanja_KASAPLACANJA As New ReportDataSource
                Dim rds_izvj_fin_rek_poreza_UKUPNO As New ReportDataSource


                ' Each Name must equal a dataset name declared in the RDLC, or the report element
                ' bound to that dataset gets no rows.
                rds_izvj_fin_PoKasama_Placanja_podaci.Name = "ds_izvj_fin_PoKasamaPlacanjima_dt_izvj_fin_Detaljno_kase"
                rds_izvj_fin_PoKasama_Placanja_VrstePlacanja_od_kasa_ukupno.Name = "ds_izvj_fin_PoKasamaPlacanjima_dt_izvj_fin_DetaljnoDet_nacini_placanja"
                rds_izvj_fin_PoKasama_Placanja_rek_poreza_TOTAL.Name = "ds_izvj_fin_PoKasamaPlacanjima_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
                rds_izvj_fin_PoKasama_Placanja_KASAPLACANJA.Name = "ds_izvj_fin_PoKasamaPlacanjima_dt_izvj_fin_Detaljno_kasePlacanja"
                rds_izvj_fin_rek_poreza_UKUPNO.Name = "ds_izvj_fin_PoKasamaPlacanjima_dt_rekap_poreza_ukupno"

                ' Data tables are assigned as they are, so rows, sorting and filtering already
                ' present in them are what the report shows.
                rds_izvj_fin_PoKasama_Placanja_podaci.Value = tobj_Izvj_Fin_Po_Kasama_Placanja.Promet_PO_KASAMA_RAW_DTable
                rds_izvj_fin_PoKasama_Placanja_VrstePlacanja_od_kasa_ukupno.Value = tobj_Izvj_Fin_Po_Kasama_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
                rds_izvj_fin_PoKasama_Placanja_rek_poreza_TOTAL.Value = tobj_Izvj_Fin_Po_Kasama_Placanja.RekapitulacijaPoreza_RAW_DTable
                ' The print option picks which table feeds the per-register, per-payment data
                ' source. Index 0 uses the raw details table and any other value uses the system
                ' table. Both go under the same data source name, so the RDLC layout is the same
                ' either way.
                If varConfig_PRINT_OPTIONS.Config_FIN_KASE_PLACANJA_INDEX = 0 Then
                    rds_izvj_fin_PoKasama_Placanja_KASAPLACANJA.Value = tobj_Izvj_Fin_Po_Kasama_Placanja.Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable
                Else
                    rds_izvj_fin_PoKasama_Placanja_KASAPLACANJA.Value = tobj_Izvj_Fin_Po_Kasama_Placanja.Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DTable
                End If
                rds_izvj_fin_rek_poreza_UKUPNO.Value = tobj_Izvj_Fin_Po_Kasama_Placanja.RekapitulacijaPoreza_UKUPNO_DTable

                ' Clearing first keeps data sources from an earlier call on the same LocalReport
                ' from staying alongside these five.
                myReport.DataSources.Clear()
                myReport.DataSources.Add(rds_izvj_fin_PoKasama_Placanja_podaci)
                myReport.DataSources.Add(rds_izvj_fin_PoKasama_Placanja_VrstePlacanja_od_kasa_ukupno)
                myReport.DataSources.Add(rds_izvj_fin_PoKasama_Placanja_rek_poreza_TOTAL)
                myReport.DataSources.Add(rds_izvj_fin_PoKasama_Placanja_KASAPLACANJA)
                myReport.DataSources.Add(rds_izvj_fin_rek_poreza_UKUPNO)


                ' Parameters are collected here and set together in one SetParameters call at the
                ' end. The third constructor argument marks each parameter as visible.
                Dim tReportParameters As New List(Of ReportParameter)

                ' The logo is shown only when the option is on and a bitmap is loaded. In the
                ' other two cases LOGO_HIDDEN is True and LOGO_IMAGE is not added at all. The
                ' image travels as a Base64 string of its JPEG bytes because a report parameter
                ' holds text.
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                    If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                        tReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                        tReportParameters.Add(New ReportParameter("LOGO_IMAGE", System.Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                    Else
                        tReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                    End If
                Else
                    tReportParameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If


                ' With charts enabled, two 600 by 600 images are drawn from the same tables that
                ' feed the data sources. PIE is used when selected, and BAR for every other chart
                ' type.
                If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then

                    Dim tobj_rest_REPORT_CHART_IMAGE_Konobari As New cls_rest_REPORT_CHART_IMAGE
                    Dim tobj_rest_REPORT_CHART_IMAGE_Placanja As New cls_rest_REPORT_CHART_IMAGE

                    Dim tImg_Konobari As Image = Nothing
                    Dim tImg_Placanja As Image = Nothing

                    If tobj_Izvj_Fin_Po_Kasama_Placanja.CurGrafTypeShow = Enum_ChartType.PIE Then

                        ' The payment-method chart labels its slices by np_name and sizes them by
                        ' TOTAL, while the register chart uses ks_name. Value labels use ###,0.00,
                        ' so 1234.5 appears as 1,234.50 under a culture with comma grouping.
                        tImg_Placanja = tobj_rest_REPORT_CHART_IMAGE_Konobari.GetReport_PIE(600, 600, tobj_Izvj_Fin_Po_Kasama_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Kasama_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<DATA_VALUE:###,0.00>")
                        tImg_Konobari = tobj_rest_REPORT_CHART_IMAGE_Placanja.GetReport_PIE(600, 600, tobj_Izvj_Fin_Po_Kasama_Placanja.Promet_PO_KASAMA_RAW_DTable, tobj_Izvj_Fin_Po_Kasama_Placanja.Promet_PO_KASAMA_RAW_DTable.DefaultView, "ks_name", "TOTAL", "<DATA_VALUE:###,0.00>")
                    Else
                        ' The bar variant takes an extra series-label template before the same
                        ' value format.
                        tImg_Placanja = tobj_rest_REPORT_CHART_IMAGE_Konobari.GetReport_BAR(600, 600, tobj_Izvj_Fin_Po_Kasama_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, tobj_Izvj_Fin_Po_Kasama_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                        tImg_Konobari = tobj_rest_REPORT_CHART_IMAGE_Placanja.GetReport_BAR(600, 600, tobj_Izvj_Fin_Po_Kasama_Placanja.Promet_PO_KASAMA_RAW_DTable, tobj_Izvj_Fin_Po_Kasama_Placanja.Promet_PO_KASAMA_RAW_DTable.DefaultView, "ks_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                    End If


                    ' Both HIDDEN flags are False on this branch. The image built from the
                    ' register table goes to GRAPH_KONOBARI_IMAGE and the payment-method image
                    ' goes to GRAPH_PLACANJA_IMAGE.
                    tReportParameters.Add(New ReportParameter("GRAPH_KONOBARI_HIDDEN", CStr(False), True))
                    tReportParameters.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", CStr(False), True))

                    tReportParameters.Add(New ReportParameter("GRAPH_KONOBARI_IMAGE", System.Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tImg_Konobari, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                    tReportParameters.Add(New ReportParameter("GRAPH_PLACANJA_IMAGE", System.Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tImg_Placanja, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                    ' The images are disposed only after both have been turned into Base64
                    ' strings, which no longer depend on them.
                    tImg_Konobari.Dispose()
                    tImg_Placanja.Dispose()
                Else
                    ' With charts off, only the HIDDEN flags are sent and no image parameters are
                    ' added.
                    tReportParameters.Add(New ReportParameter("GRAPH_KONOBARI_HIDDEN", CStr(True), True))
                    tReportParameters.Add(New ReportParameter("GRAPH_PLACANJA_HIDDEN", CStr(True), True))
                End If

                ' Company and object header values come from the licence configuration. Address
                ' and company data are produced as multiline strings by helper functions.
                tReportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
                tReportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

                tReportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
                tReportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
                tReportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

                ' PRINT_TIME is added in both branches, as an empty string when disabled. The
                ' stamp is the local time of this call in dd.MM.yyyy HH:mm.
                If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                    tReportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
                Else
                    tReportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
                End If

                ' SYSTEM_NAME and KASA_NAME are added only when the name is non-empty; otherwise
                ' they are left out of the list entirely.
                If var_Print_SYSTEM_NAME <> "" Then tReportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
                If varConfig_KASA_INFO.Kasa_Name <> "" Then tReportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

                ' MAIN_LABEL is added only for DNEVNO and PERIOD, matching the display name
                ' branches above.
                If tobj_Izvj_Fin_Po_Kasama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                    tReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
                ElseIf tobj_Izvj_Fin_Po_Kasama_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                    tReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
                End If

                tReportParameters.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_KASAMA_PLACANJA, True))

                ' TIME_INTERVAL covers three period types: a single day, a day range, and VRIJEME,
                ' which adds hours and minutes to both ends of the range.
                Select Case tobj_Izvj_Fin_Po_Kasama_Placanja.enum_PeriodType
                    Case Enum_Period_Type.DNEVNO : tReportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Kasama_Placanja.SelectedDay.ToString("dd.MM.yyyy"), True))
                    Case Enum_Period_Type.PERIOD : tReportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Kasama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Kasama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                    Case Enum_Period_Type.VRIJEME : tReportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Kasama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Kasama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
                End Select

                ' The shift name is passed as given, whatever its value.
                tReportParameters.Add(New ReportParameter("SMJENA", tobj_Izvj_Fin_Po_Kasama_Placanja.Smjena_Naziv, True))

                ' LBL_STAT_ parameters carry localized captions, and the LBL_ parameters below
                ' carry the matching values.
                tReportParameters.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

                ' Totals use ####,##0.00, which gives two decimals and digit grouping, so
                ' 1234567.8 becomes 1,234,567.80 with comma grouping and 0 becomes 0.00.
                tReportParameters.Add(New ReportParameter("LBL_BROJ_RACUNA", CStr(tobj_Izvj_Fin_Po_Kasama_Placanja.UkupanBrojRacuna), True))
                tReportParameters.Add(New ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Po_Kasama_Placanja.PocetniRacunFull, True))
                tReportParameters.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Po_Kasama_Placanja.ZavrsniRacunFull, True))
                tReportParameters.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Kasama_Placanja.tot_OSNOVICA.ToString("####,##0.00"), True))
                tReportParameters.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Kasama_Placanja.tot_PDV.ToString("####,##0.00"), True))
                tReportParameters.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Kasama_Placanja.tot_PNP.ToString("####,##0.00"), True))
                tReportParameters.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Kasama_Placanja.tot_TOTAL.ToString("####,##0.00"), True))

                ' Cash-in-register captions and values are added only for a daily report. For
                ' other period types these parameters are not supplied.
                If tobj_Izvj_Fin_Po_Kasama_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                    tReportParameters.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                    tReportParameters.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                    tReportParameters.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))

                    tReportParameters.Add(New ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Po_Kasama_Placanja.DnevniPolog.ToString("####,##0.00"), True))
                    tReportParameters.Add(New ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Po_Kasama_Placanja.UkupnoUKasi.ToString("####,##0.00"), True))
                End If

                tReportParameters.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_DET_PLACANJA", str_frmPrintA4_lbl_DET_NACINI_PLACANJA, True))

                tReportParameters.Add(New ReportParameter("LBL_STAT_PROMET_PO_KASAMA", str_frmPrintA4_lbl_PROMET_PO_KASAMA, True))
                tReportParameters.Add(New ReportParameter("LBL_STAT_PROMET_PO_KASAMA_PLACANJIMA", str_frmPrintA4_lbl_PROMET_PO_KASAMA_PLACANJIMA, True))

                ' The grid header captions name the columns of the tables bound above.
                tReportParameters.Add(New ReportParameter("GRID_HEADER_KASA", str_frmPrintA4_GRID_HEADER_KASA, True))
                tReportParameters.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
                tReportParameters.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
                tReportParameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
                tReportParameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
                tReportParameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))

                tReportParameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
                tReportParameters.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
                tReportParameters.Add(New ReportParameter("GRID_HEADER_VRSTA_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))

                ' PDV_HIDDEN is the inverse of Config_SHOW_POREZI, so showing taxes sends False.
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                    tReportParameters.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True))
                Else
                    tReportParameters.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True))
                End If

                ' FOOTER_TEXT is added only when the option is on; there is no else branch that
                ' supplies it.
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                    tReportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
                End If

                ' All collected parameters are applied at once here. An error at this point, like
                ' any above, ends in the Catch.
                myReport.SetParameters(tReportParameters)

            Catch ex As Exception
                ' The fixed numeric code is written before the full exception text so log entries
                ' from this routine can be told apart.
                mod_log_ErrorFileWrite("10340001" & vbNewLine & ex.ToString)
            End Try
        End Sub

#End Region

End Module
