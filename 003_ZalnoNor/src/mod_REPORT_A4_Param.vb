' Prepares a LocalReport for the per-register financial report from one cls_izvj_Fin_KASE object,
' which supplies the period, the data tables and the totals. The report is set up in three steps:
' its display name and embedded RDLC definition, then four data sources, then a list of
' parameters. The parameters carry the logo and chart images, company and location text, period
' labels, totals and visibility flags. All parameters are applied in one SetParameters call at the
' end. Any exception is logged and swallowed, so the caller may get a report with only some of its
' setup done.
Imports Microsoft.Reporting.WinForms
Partial Public Module mod_REPORT_A4
#Region "Fin_izvj_po_kasama"

	''' <summary>
	''' The caller's LocalReport is changed in place and nothing is returned. The same instance may
	''' already hold sources or a name from an earlier report.
	''' </summary>
	Public Sub CreateListReport_IZVJ_FIN_PO_KASAMA(ByRef myReport As LocalReport, ByVal tobj_Izvj_Fin_Po_Kasama As cls_izvj_Fin_KASE)
		Try

			''Report name
			If tobj_Izvj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
				' Only DNEVNO and PERIOD set a name. For a VRIJEME period, DisplayName keeps
				' whatever value the report already had.
				myReport.DisplayName = "FinancijskoIzvjesce_PoKasama_" & tobj_Izvj_Fin_Po_Kasama.SelectedDay.ToString("yyyyMMdd")
			ElseIf tobj_Izvj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.PERIOD Then
				myReport.DisplayName = "FinancijskoIzvjesce_PoKasama_" & tobj_Izvj_Fin_Po_Kasama.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Po_Kasama.SelectedDay_End.ToString("yyyyMMdd")
			End If

			' The prefix and the file name are joined into one manifest resource name, which must
			' match the embedded RDLC exactly for the definition to load.
			myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_PoKasama.rdlc"

			Dim rdatasource As New ReportDataSource
			Dim rdatasource_poreski_rekap As New ReportDataSource
			Dim rdatasource_poreski_rekap_total As New ReportDataSource
			Dim rdatasource_poreski_rekap_total___ukupno As New ReportDataSource

			' These four names must match the dataset names declared inside the RDLC, or the
			' report cannot bind its data regions.
			rdatasource.Name = "ds_izvj_fin_PoKasama_dt_izvj_fin_Detaljno_kase"
			rdatasource_poreski_rekap.Name = "ds_izvj_fin_PoKasama_dt_izvj_fin_rek_poreza_DETALJNO"
			rdatasource_poreski_rekap_total.Name = "ds_izvj_fin_PoKasama_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
			rdatasource_poreski_rekap_total___ukupno.Name = "ds_izvj_fin_PoKasama_dt_rekap_poreza_ukupno"

			rdatasource.Value = tobj_Izvj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable
			rdatasource_poreski_rekap.Value = tobj_Izvj_Fin_Po_Kasama.RekapitulacijaPoreza_PoKasama_DTable
			rdatasource_poreski_rekap_total.Value = tobj_Izvj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable
			' Unlike the other three sources, this one is a DataView rather than a table, so the
			' report sees the view's rows in the view's order.
			rdatasource_poreski_rekap_total___ukupno.Value = tobj_Izvj_Fin_Po_Kasama.RekapitulacijaPoreza_UKUPNO_DView

			' Clearing first keeps sources from an earlier use of the same LocalReport from
			' staying alongside the four new ones.
			myReport.DataSources.Clear()

			myReport.DataSources.Add(rdatasource)
			myReport.DataSources.Add(rdatasource_poreski_rekap)
			myReport.DataSources.Add(rdatasource_poreski_rekap_total)
			myReport.DataSources.Add(rdatasource_poreski_rekap_total___ukupno)

			' params
			Dim params As New List(Of ReportParameter)

			If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
				If varConfig_COMP_LOGO_BMP IsNot Nothing Then
					' Boolean values are turned into the text "False" or "True" for the report's
					' hidden-expression parameters. The third argument only marks the parameter as
					' visible.
					params.Add(New ReportParameter("LOGO_HIDDEN", False, True))

					' The logo is encoded as JPEG bytes and then as Base64 text, because a report
					' parameter can only carry a string.
					params.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
				Else
					params.Add(New ReportParameter("LOGO_HIDDEN", True, True))
				End If
			Else
				params.Add(New ReportParameter("LOGO_HIDDEN", True, True))
			End If

			'' GRAF
			If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then

				' The chart is drawn only when the A4 chart option is on. It is built from the
				' same per-register table that feeds the main data source.
				Dim ob_chart As New cls_rest_REPORT_CHART_IMAGE
				Dim img_Chart As Drawing.Image = Nothing
				If tobj_Izvj_Fin_Po_Kasama.CurGrafDisplayType = Enum_ChartType.PIE Then
					' The chart is 950 by 700 pixels, with ks_name as the category and TOTAL as
					' the value. Any display type other than PIE falls through to the bar chart.
					img_Chart = ob_chart.GetReport_PIE(950, 700, tobj_Izvj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable, tobj_Izvj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable.DefaultView, "ks_name", "TOTAL", "<DATA_VALUE:###,0.00>")

				Else

					img_Chart = ob_chart.GetReport_BAR(950, 700, tobj_Izvj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable, tobj_Izvj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable.DefaultView, "ks_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")

				End If

				params.Add(New ReportParameter("GRAPH_HIDDEN", False, True))
				params.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(img_Chart, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
				' The image can be disposed here because its bytes were already copied into the
				' Base64 parameter on the line above.
				img_Chart.Dispose()
			Else
				params.Add(New ReportParameter("GRAPH_HIDDEN", True, True))
			End If

			params.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
			params.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
			params.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
			params.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
			params.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))


			If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
				' The timestamp is taken when the parameters are built, not when the report is
				' printed, and is formatted as dd.MM.yyyy HH:mm.
				params.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
			Else
				params.Add(New ReportParameter("PRINT_TIME", "", True))
			End If


			' When no system name is configured, SYSTEM_NAME is not set at all, so its value comes
			' from the report definition. KASA_NAME below is handled the same way.
			If var_Print_SYSTEM_NAME <> "" Then
				params.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
			End If

			If varConfig_KASA_INFO.Kasa_Name <> "" Then
				params.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
			End If


			' A VRIJEME period matches neither branch, so MAIN_LABEL is left unset for it.
			' TIME_INTERVAL below does cover VRIJEME, and adds hours and minutes.
			If tobj_Izvj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.DNEVNO Then
				params.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
			ElseIf tobj_Izvj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.PERIOD Then
				params.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
			End If

			params.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PO_KASAMA, True))

			Select Case tobj_Izvj_Fin_Po_Kasama.enum_PeriodType

				Case Enum_Period_Type.DNEVNO
					params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Po_Kasama.SelectedDay.ToString("dd.MM.yyyy"), True))

				Case Enum_Period_Type.PERIOD
					params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Kasama.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Po_Kasama.SelectedDay_End.ToString("dd.MM.yyyy"), True))

				Case Enum_Period_Type.VRIJEME
					params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Po_Kasama.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_Fin_Po_Kasama.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"), True))
			End Select

			' --- BOXES ---
			params.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))
			params.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
			params.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
			params.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
			params.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
			params.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
			params.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
			params.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

			' The bill count and the first and last bill values are passed as they are and turned
			' into parameter text by VB conversion.
			params.Add(New ReportParameter("LBL_BROJ_RACUNA", tobj_Izvj_Fin_Po_Kasama.UkupanBrojRacuna, True))
			params.Add(New ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Po_Kasama.PocetniRacunFull, True))
			params.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Po_Kasama.ZavrsniRacunFull, True))
			' The pattern gives group separators and two decimals using the current culture. For
			' example, 1234.5 becomes 1,234.50 where comma groups and a dot marks decimals, or
			' 1.234,50 where the roles are swapped.
			params.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Po_Kasama.tot_OSNOVICA.ToString("####,##0.00"), True))
			params.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Po_Kasama.tot_PDV.ToString("####,##0.00"), True))
			params.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Po_Kasama.tot_PNP.ToString("####,##0.00"), True))
			params.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Po_Kasama.tot_TOTAL.ToString("####,##0.00"), True))

			' The cash-in-register and daily deposit labels and amounts are supplied only for a
			' single-day report. PERIOD and VRIJEME leave them unset.
			If tobj_Izvj_Fin_Po_Kasama.enum_PeriodType = Enum_Period_Type.DNEVNO Then

				params.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
				params.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
				params.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))

				params.Add(New ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Po_Kasama.DnevniPolog.ToString("####,##0.00"), True))
				params.Add(New ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Po_Kasama.UkupnoUKasi.ToString("####,##0.00"), True))

			End If

			params.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
			params.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))


			params.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
			params.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
			params.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
			params.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
			params.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
			params.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))

			params.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))

			params.Add(New ReportParameter("GRID_HEADER_KASA", str_frmPrintA4_GRID_HEADER_KASA, True))

			' Config_SHOW_POREZI is turned into the report's PDV_HIDDEN flag.
			If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
				params.Add(New ReportParameter("PDV_HIDDEN", False, True))
			Else
				params.Add(New ReportParameter("PDV_HIDDEN", True, True))
			End If

			If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then

				' The footer text is set only when the option is enabled. Otherwise FOOTER_TEXT is
				' left to the report definition.
				params.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

			End If


			' All parameters are applied in this one call. If any earlier step throws, none of
			' them are set, even though the data sources may already be attached.
			myReport.SetParameters(params)

		Catch ex As Exception
			' The fixed code at the start marks where in the program the logged error came from.
			' The exception does not reach the caller.
			mod_log_ErrorFileWrite("10340005" & vbNewLine & ex.ToString)
		End Try

	End Sub
#End Region


End Module
