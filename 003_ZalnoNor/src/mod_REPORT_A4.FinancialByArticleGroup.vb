' Prepares a LocalReport for turnover by article group. It picks the embedded RDLC definition and
' binds four tables from the report object as data sources. It then builds one parameter list from
' the global configuration, the localized label strings and the object's totals, and optionally
' adds a pie or bar chart image. Data sources are cleared and rebound before the parameters are
' set, and all parameters go to the report in a single SetParameters call at the end.
Imports Microsoft.Reporting.WinForms

Partial Module mod_REPORT_A4


#Region "REPORT_A4"

    'REPORT




#Region "REPORTS"

#Region "IZVJESTAJ FIN"


#Region "PO GRUPAMA ARTIKALA"
    ''' <summary>
    ''' Binds the four report data sources and sets every report parameter for the
    ''' sales-by-item-group report. Errors are logged and then rethrown, so the caller learns that
    ''' setup stopped partway.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_PO_GRUPAMA_ARTIKALA(ByRef myReport As LocalReport, tobj_Izvj_Fin_Po_Grupama_Artikala As cls_izvj_Fin_GRUPE_ARTIKALA)

        ' Any exception is written to the error log and rethrown. Steps that already ran stay
        ' applied, so a failure while building parameters can leave the data sources bound with no
        ' parameters set.
        Try

            'mora ici ponovo naslov jer kada se podesi property localreport onda vraca na radne parametre Mode=(1)  localRepot.ShowExispting tj. ne moze se popraviti naslov ispisa
            If tobj_Izvj_Fin_Po_Grupama_Artikala.enum_PeriodType = (Enum_Period_Type.DNEVNO) Then
                ' The yyyyMMdd format gives eight digits with no separators, so the display name
                ' suffix sorts by date. For a VRIJEME report neither branch matches, and
                ' DisplayName keeps whatever value it already had.
                myReport.DisplayName = "FinancijskoIzvjesce_PoGrupamaArtikala_" & tobj_Izvj_Fin_Po_Grupama_Artikala.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Po_Grupama_Artikala.enum_PeriodType = (Enum_Period_Type.PERIOD) Then
                myReport.DisplayName = "FinancijskoIzvjesce_PoGrupamaArtikala_" & tobj_Izvj_Fin_Po_Grupama_Artikala.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Grupama_Artikala.SelectedDay_End.ToString("yyyyMMdd")
            End If

            ' The resource name is a plain concatenation, so the prefix must supply any namespace
            ' separator the embedded resource name needs.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoGrupamaArtikala.rdlc"


            'datasource

            Dim rds_dt_izvj_fin_GrupeArtikala As New ReportDataSource()
            Dim rds_dt_izvj_fin_RekapPoreza_PoGrupamaArtikala As New ReportDataSource()
            Dim rds_dt_RekapPoreza As New ReportDataSource()
            Dim rds_dt_RekapPoreza_UKUPNO As New ReportDataSource()
            ' Each Name must match a dataset name declared in the RDLC definition, or the report
            ' cannot bind that data when it renders.
            rds_dt_izvj_fin_GrupeArtikala.Name = "ds_izvj_fin_PoGrupamaArtikala_dt_izvj_fin_GrupeArtikala"
            rds_dt_izvj_fin_RekapPoreza_PoGrupamaArtikala.Name = "ds_izvj_fin_PoGrupamaArtikala_dt_izvj_fin_rek_poreza_DETALJNO"
            rds_dt_RekapPoreza.Name = "ds_izvj_fin_PoGrupamaArtikala_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            rds_dt_RekapPoreza_UKUPNO.Name = "ds_izvj_fin_PoGrupamaArtikala_dt_rekap_poreza_ukupno"
            rds_dt_izvj_fin_GrupeArtikala.Value = tobj_Izvj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable
            rds_dt_izvj_fin_RekapPoreza_PoGrupamaArtikala.Value = tobj_Izvj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_PoGrupamaArtikala_DTable
            rds_dt_RekapPoreza.Value = tobj_Izvj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_DTable
            ' The fourth source is a DataView rather than a table, so any filter or sort already
            ' applied to that view carries into the report.
            rds_dt_RekapPoreza_UKUPNO.Value = tobj_Izvj_Fin_Po_Grupama_Artikala.RekapitulacijaPoreza_UKUPNO_DView


            ' Clearing first means repeated calls on the same LocalReport replace the earlier
            ' sources instead of adding duplicates under the same names.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_dt_izvj_fin_GrupeArtikala)
            myReport.DataSources.Add(rds_dt_izvj_fin_RekapPoreza_PoGrupamaArtikala)
            myReport.DataSources.Add(rds_dt_RekapPoreza)
            myReport.DataSources.Add(rds_dt_RekapPoreza_UKUPNO)


            Dim parametersList As List(Of ReportParameter) = New List(Of ReportParameter)

            ' The logo appears only when the config flag is on and a bitmap is loaded. In every
            ' other case LOGO_HIDDEN is True and LOGO_IMAGE is never added.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then

                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' ReportParameter values are strings, so VB converts the Boolean False here to
                    ' the text "False" before the constructor receives it.
                    parametersList.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Parameters carry only text, so the bitmap is encoded as JPEG bytes and then
                    ' Base64 to pass through a string parameter.
                    parametersList.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    parametersList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                parametersList.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then

                Dim GetGraphFromObject As cls_rest_REPORT_CHART_IMAGE = New cls_rest_REPORT_CHART_IMAGE
                Dim tobj_img As Image = Nothing

                ' Only PIE selects the pie chart; every other chart type falls through to the bar
                ' chart. Both charts are 950 by 700 and read the turnover table through its
                ' DefaultView, with GRUPA_ARTIKALA as labels and TOTAL as values.
                If tobj_Izvj_Fin_Po_Grupama_Artikala.CurGrafDisplayType = Enum_ChartType.PIE Then
                    tobj_img = GetGraphFromObject.GetReport_PIE(950, 700, _
                                                                                  tobj_Izvj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable, tobj_Izvj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable.DefaultView, _
                                                                                  "GRUPA_ARTIKALA", _
                                                                                    "TOTAL", _
                                                                                    "<DATA_VALUE:###,0.00>")
                Else

                    tobj_img = GetGraphFromObject.GetReport_BAR(950, 700, _
                                                                    tobj_Izvj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable, tobj_Izvj_Fin_Po_Grupama_Artikala.Promet_Po_GRUPAMA_ARTIKALA_DTable.DefaultView, _
                                                                        "GRUPA_ARTIKALA", _
                                                                            "TOTAL", _
                                                                            "<SERIES_LABEL>", _
                                                                            "<DATA_VALUE:###,0.00>")


                End If


                ' GRAPH_HIDDEN is added as False before the image is encoded, so the graph area is
                ' marked visible whenever this branch runs.
                parametersList.Add(New ReportParameter("GRAPH_HIDDEN", False, True))
                parametersList.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(tobj_img, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                ' The Base64 string already holds the encoded bytes, so the chart image can be
                ' disposed right after the conversion.
                If tobj_img IsNot Nothing Then tobj_img.Dispose()

            Else

                parametersList.Add(New ReportParameter("GRAPH_HIDDEN", True, True))

            End If


            parametersList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            parametersList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            parametersList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            parametersList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            parametersList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The print time comes from the local clock in dd.MM.yyyy HH:mm form, after the
                ' localized label and a space.
                parametersList.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                'da se uvijek ispise ovaj parametar jer mozes napraviti toggle buttona pa je mozda bio upaljen pa ugasio
                parametersList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' SYSTEM_NAME and KASA_NAME are left out of the list entirely when their source text
            ' is empty. The report then uses whatever its own definition provides for them, unlike
            ' PRINT_TIME, which is always sent.
            If var_Print_SYSTEM_NAME <> "" Then
                parametersList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                parametersList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' MAIN_LABEL is set only for the daily and the period types. A VRIJEME report gets no
            ' main label from this code, although TIME_INTERVAL below does handle it.
            If tobj_Izvj_Fin_Po_Grupama_Artikala.enum_PeriodType = (Enum_Period_Type.DNEVNO) Then
                parametersList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Po_Grupama_Artikala.enum_PeriodType = (Enum_Period_Type.PERIOD) Then
                parametersList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If

            parametersList.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_GRUPAMA_ARTIKLA, True))

            ' The daily type shows one date, PERIOD shows a start-end date range, and VRIJEME
            ' shows the same range with hours and minutes. For example, VRIJEME prints the label
            ' followed by "dd.MM.yyyy HH:mm-dd.MM.yyyy HH:mm".
            Select Case tobj_Izvj_Fin_Po_Grupama_Artikala.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    parametersList.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Grupama_Artikala.SelectedDay.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    parametersList.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Grupama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Grupama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    parametersList.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Grupama_Artikala.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Grupama_Artikala.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
            End Select


            parametersList.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))

            parametersList.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            parametersList.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            parametersList.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))

            parametersList.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            parametersList.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            parametersList.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            parametersList.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The invoice count and the first and last invoice values are passed as they are, so
            ' VB's implicit conversion to string decides their text.
            parametersList.Add(New ReportParameter("LBL_BROJ_RACUNA", tobj_Izvj_Fin_Po_Grupama_Artikala.UkupanBrojRacuna, True))
            parametersList.Add(New ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Po_Grupama_Artikala.PocetniRacunFull, True))
            parametersList.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Po_Grupama_Artikala.ZavrsniRacunFull, True))

            ' The "####,##0.00" format groups thousands, keeps at least one integer digit and
            ' always shows two decimals. For example, 1234.5 becomes 1,234.50, and 0 becomes 0.00.
            ' The separators follow the current culture.
            parametersList.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Grupama_Artikala.tot_OSNOVICA.ToString("####,##0.00"), True))
            parametersList.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Grupama_Artikala.tot_PDV.ToString("####,##0.00"), True))
            parametersList.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Grupama_Artikala.tot_PNP.ToString("####,##0.00"), True))
            parametersList.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Grupama_Artikala.tot_TOTAL.ToString("####,##0.00"), True))



            ' Cash-register lines (daily deposit and total in the till) are sent only for daily
            ' reports. Period and time reports omit all five of these parameters.
            If tobj_Izvj_Fin_Po_Grupama_Artikala.enum_PeriodType = (Enum_Period_Type.DNEVNO) Then
                parametersList.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                parametersList.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                parametersList.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))

                parametersList.Add(New ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Po_Grupama_Artikala.DnevniPolog.ToString("####,##0.00"), True))
                parametersList.Add(New ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Po_Grupama_Artikala.UkupnoUKasi.ToString("####,##0.00"), True))
            End If


            parametersList.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            parametersList.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))

            parametersList.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            parametersList.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            parametersList.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            parametersList.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            parametersList.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            parametersList.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

            parametersList.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            parametersList.Add(New ReportParameter("GRID_HEADER_GRUPA_ARTIKALA", str_frmPrintA4_GRID_HEADER_GRUPE_ARTIKALA, True))


            ' PDV_HIDDEN is the inverse of the SHOW_POREZI flag and is always sent, so the tax
            ' section's visibility is set explicitly on every call.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                parametersList.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                parametersList.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If


            ' FOOTER_TEXT is added only when the printer info flag is set; otherwise the report
            ' keeps its own value for it.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                parametersList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            ' Every parameter is applied in this one call, after the data sources are bound, so a
            ' failure here happens after the sources are already attached.
            myReport.SetParameters(parametersList)

        Catch ex As Exception
            ' The log entry is a fixed code line followed by the full exception text, including
            ' its stack trace.
            mod_log_ErrorFileWrite("10340003" & vbNewLine & ex.ToString)
            ' A bare Throw rethrows the same exception with its original stack trace, so the
            ' caller sees where the setup actually failed.
            Throw
        End Try


    End Sub
#End Region

#End Region

#End Region

#End Region

End Module
