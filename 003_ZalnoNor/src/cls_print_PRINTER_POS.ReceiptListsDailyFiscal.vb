' Prints bill-list reports on the POS printer for four kinds of list object: a daily list, a
' detailed list without items, a list of unsigned bills and a list of paragon bills. Each method
' runs the same sequence: open the print interface, reset, print the optional logo, the shop
' header and the optional print time, then the captions, then a column-header block and one block
' per row of the list's data. After the rows it prints the total taken from the list object, the
' optional footer, a feed and REZAC, and closes the interface. Row values pass through the
' mod_CONVERT_DATA helpers before formatting, and amounts use the pattern ####,##0.00. Any
' exception is written to the error log with a fixed code and the interface is closed, but nothing
' is rethrown, so callers get no failure signal.
Imports BluePOS.MODEL_ROBNI_DOKUMENTI
Imports BluePOS.MODEL_POS
Partial Public Class cls_print_PRINTER_POS

	''' <summary>
	''' Ispis dnevne liste racuna
	''' </summary>
	Sub MAIN_PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA(InObj As cls_preg_Racuni_DNEVNA_List)
		Try

			Dim rz_prodajno_mjesto As String = ""
			Dim rz_vrsta_placanja As String = ""
			Dim rz_jir As String = ""
			' Nothing for a DateTime gives DateTime.MinValue. It is overwritten for every row
			' before use, so it never reaches the printout.
			Dim rz_vrijeme As DateTime = Nothing
			Dim rz_vrijeme_STR As String = ""
			Dim rz_iznos As Double = 0

			Dim i As Integer = 0

			' The interface is opened first and closed at the end of both the normal path and the
			' Catch block, so it is released even when printing fails partway. Output sent before
			' the failure stays printed.
			StartOption_PRINT_INTERFACE_OPEN()

			API_PRINT_RESET()

			'SLIKA LOGO 
			If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True) Then
				'Ispis samo slike u sredini
				API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, IMAGE_POSITION.CENTER, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
			End If

			'TRGOVINA HEADER
			MAIN_PRINT_HEADER()

			If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
				' The print time is the local clock to the minute, while the row times below
				' include seconds.
				API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
			End If

			'NASLOV
			API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
			API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNA)

			API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan + " " + InObj.Selected_Day.ToString("dd.MM.yyyy"))

			' The count is the number of rows in the view, so it matches the number of records
			' printed below.
			API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI + " " + CStr(InObj.ListaRacuna_DView.Count))
			API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

			' With an empty view the grid and its rules are skipped, but the total, footer, feed
			' and REZAC still run.
			If InObj.ListaRacuna_DView.Count <> 0 Then
				API_PRINT_NORMAL_Line_Full()

				API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
				API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
				API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
				API_PRINT_NORMAL_Line_Full()

				For i = 0 To InObj.ListaRacuna_DView.Count - 1
					' Despite the variable name, this holds the rz_broj_full column, which is
					' printed under the bill-number header.
					rz_prodajno_mjesto = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("rz_broj_full"))
					rz_vrijeme = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView.Item(i)("rz_vrijeme"))
					rz_jir = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("rz_fis_jir"))
					rz_vrsta_placanja = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("np_name"))
					rz_iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView.Item(i)("rz_iznos"))

					' An empty value is printed as "-" so every record keeps its three-line
					' layout.
					If rz_jir = "" Then
						rz_jir = "-"
					End If

					rz_vrijeme_STR = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

					' The pattern groups thousands and keeps two decimals with the current
					' culture's separators. For example, 1234.5 becomes 1,234.50 under invariant
					' separators, and 0 becomes 0.00.
					API_PRINT_NORMAL_LeftAndRight_Smart(rz_prodajno_mjesto, rz_iznos.ToString("####,##0.00"))
					API_PRINT_NORMAL_LeftAndRight_Smart(rz_vrijeme_STR, rz_vrsta_placanja)
					API_PRINT_NORMAL(rz_jir)

					' The blank line separates bills, because each record spans three lines.
					API_PRINT_NORMAL_Enter()
				Next

				API_PRINT_NORMAL_Line_Full()
			End If
			API_PRINT_NORMAL_Enter()
			' The total is read from TOT_Total and is not summed from the printed rows, so it
			' matches them only if the list object computed it over the same rows.
			API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))
			'END GRID
			If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
				API_PRINT_NORMAL_Enter()
				API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
			End If
			API_PRINT_NORMAL_Enter_Feed()

			API_PRINT_REZAC()

			StartOption_PRINT_INTERFACE_CLOSE()

		Catch ex As System.Exception
			' The code prefix identifies this method in the error log; each method here writes a
			' different code.
			mod_log_ErrorFileWrite("474200023" + vbNewLine + ex.ToString)
			StartOption_PRINT_INTERFACE_CLOSE()
		End Try

	End Sub


	''' <summary>
	''' Prints a bill list for a day, a date range, a time range or a bill-number range. Each bill
	''' takes two lines with no blank line between bills: number and time, then PDV, PNP and amount
	''' in three right-aligned columns. The base, PDV, PNP and grand totals come from the list
	''' object.
	''' </summary>
	Sub MAIN_PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO_BEZ_STAVKI(InObj As cls_preg_Racuni_DETALJNA_List)
		Try

			Dim rz_prodajno_mjesto As String = ""

			Dim rz_vrijeme As DateTime = Nothing
			Dim rz_vrijeme_STR As String = ""
			Dim rz_iznos As Double = 0

			Dim rz_pdv As Double = 0
			Dim rz_pnp As Double = 0

			Dim i As Integer = 0

			StartOption_PRINT_INTERFACE_OPEN()

			API_PRINT_RESET()

			'SLIKA LOGO 
			If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True) Then
				'Ispis samo slike u sredini
				API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, IMAGE_POSITION.CENTER, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
			End If

			'TRGOVINA HEADER
			MAIN_PRINT_HEADER()

			If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
				API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
			End If

			'NASLOV
			API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)

			' Only the four listed period types print a range line; any other value prints none
			' and goes straight to the count.
			Select Case InObj.enum_PeriodType
				Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
					API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan + " " + InObj.Selected_Day.ToString("dd.MM.yyyy"))
				Case mod_CONSTANTS.Enum_Period_Type.PERIOD
					API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
					API_PRINT_BOLD_1_Centered(InObj.Selected_Day_START.ToString("dd.MM.yyyy") + "-" + InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
				Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
					API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
					' The VRIJEME range carries hours and minutes and is printed in normal font,
					' while PERIOD prints only dates in bold.
					API_PRINT_NORMAL_Centered(InObj.Selected_Day_START.ToString("dd.MM.yyyy HH:mm") + "-" + InObj.Selected_Day_END.ToString("dd.MM.yyyy HH:mm"))
				Case mod_CONSTANTS.Enum_Period_Type.BROJEVI
					API_PRINT_NORMAL_Centered(str_PRINT_ZA_INTERVAL_BROJEVA)
					API_PRINT_BOLD_1_Centered(InObj.BrRacuna_START.ToString + "-" + InObj.BrRacuna_END.ToString)
			End Select

			' The count and the loop bound come from the first table of the DataSet, but the row
			' values are read from ListaRacuna_Zaglavlje_DView. The view must expose at least that
			' many rows, otherwise Item(i) throws and the Catch ends the printout.
			API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI + " " + CStr(InObj.ListaRacuna_DSet.Tables(0).Rows.Count))
			API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

			If InObj.ListaRacuna_DSet.Tables(0).Rows.Count <> 0 Then
				API_PRINT_NORMAL_Line_Full()

				' This header and the one below mirror the two lines printed for each bill in the
				' loop.
				API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_VRIJEME)

				API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_IZNOS)
				API_PRINT_NORMAL_Line_Full()

				For i = 0 To InObj.ListaRacuna_DSet.Tables(0).Rows.Count - 1
					rz_prodajno_mjesto = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_Zaglavlje_DView.Item(i)("rz_broj_full"))
					rz_vrijeme = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_Zaglavlje_DView.Item(i)("rz_vrijeme"))
					rz_pdv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_Zaglavlje_DView.Item(i)("rz_pdv"))
					rz_pnp = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_Zaglavlje_DView.Item(i)("rz_pnp"))
					rz_iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_Zaglavlje_DView.Item(i)("rz_iznos"))

					rz_vrijeme_STR = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

					API_PRINT_NORMAL_LeftAndRight_Smart(rz_prodajno_mjesto, rz_vrijeme_STR)
					' With Config_SHOW_POREZI off, the PDV column shows "-" and the PDV total line
					' below is left out. PNP and amount are printed either way.
					If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
						API_PRINT_NORMAL_3_Columns_RightAlign(rz_pdv.ToString("####,##0.00"), rz_pnp.ToString("####,##0.00"), rz_iznos.ToString("####,##0.00"))
					Else

						API_PRINT_NORMAL_3_Columns_RightAlign("-", rz_pnp.ToString("####,##0.00"), rz_iznos.ToString("####,##0.00"))
					End If


				Next

				API_PRINT_NORMAL_Line_Full()
			End If
			API_PRINT_NORMAL_Enter()
			' All four totals come from fields of the list object rather than from the rows above.
			API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.TOT_Osnovica.ToString("####,##0.00"))
			If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
				API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.TOT_Total_PDV.ToString("####,##0.00"))
			End If
			API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.TOT_Total_PNP.ToString("####,##0.00"))
			API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))
			'END GRID
			If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
				API_PRINT_NORMAL_Enter()
				API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
			End If
			API_PRINT_NORMAL_Enter_Feed()

			API_PRINT_REZAC()

			StartOption_PRINT_INTERFACE_CLOSE()

		Catch ex As System.Exception
			' This code prefix marks failures of the detailed list in the error log.
			mod_log_ErrorFileWrite("474200024" + vbNewLine + ex.ToString)
			StartOption_PRINT_INTERFACE_CLOSE()
		End Try

	End Sub


	''' <summary>
	''' Uses the same three-line-per-bill layout as the daily list, but is titled for unsigned bills
	''' and headed by the list's START-END date range instead of a single day.
	''' </summary>
	Sub MAIN_PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI(InObj As cls_preg_Racuni_FISK_NEPOTPISANI_List)
		Try

			Dim rz_prodajno_mjesto As String = ""
			Dim rz_vrsta_placanja As String = ""
			Dim rz_jir As String = ""
			Dim rz_vrijeme As DateTime = Nothing
			Dim rz_vrijeme_STR As String = ""
			Dim rz_iznos As Double = 0

			Dim i As Integer = 0

			StartOption_PRINT_INTERFACE_OPEN()

			API_PRINT_RESET()

			'SLIKA LOGO 
			If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True) Then
				'Ispis samo slike u sredini
				API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, IMAGE_POSITION.CENTER, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
			End If

			'TRGOVINA HEADER
			MAIN_PRINT_HEADER()

			If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
				API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
			End If

			'NASLOV
			API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
			API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NEPOTPISANI)
			' Only dates are printed for the range, so any time part of START and END does not
			' appear.
			API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE + " " + InObj.Selected_Day_START.ToString("dd.MM.yyyy") + "-" + InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
			API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI + " " + CStr(InObj.ListaRacuna_DView.Count))
			API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

			If InObj.ListaRacuna_DView.Count <> 0 Then
				API_PRINT_NORMAL_Line_Full()

				API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
				API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
				API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)

				API_PRINT_NORMAL_Line_Full()

				' The loop reads the same columns as the daily list and prints them in the same
				' order.
				For i = 0 To InObj.ListaRacuna_DView.Count - 1
					rz_prodajno_mjesto = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("rz_broj_full"))
					rz_vrijeme = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView.Item(i)("rz_vrijeme"))
					rz_jir = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("rz_fis_jir"))
					rz_vrsta_placanja = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("np_name"))
					rz_iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView.Item(i)("rz_iznos"))

					' An empty rz_fis_jir prints as "-" so the third line of each record is never
					' blank.
					If rz_jir = "" Then
						rz_jir = "-"
					End If

					rz_vrijeme_STR = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

					API_PRINT_NORMAL_LeftAndRight_Smart(rz_prodajno_mjesto, rz_iznos.ToString("####,##0.00"))
					API_PRINT_NORMAL_LeftAndRight_Smart(rz_vrijeme_STR, rz_vrsta_placanja)
					API_PRINT_NORMAL(rz_jir)

					API_PRINT_NORMAL_Enter()
				Next

				API_PRINT_NORMAL_Line_Full()
			End If
			API_PRINT_NORMAL_Enter()
			' As in the daily list, the bold total is TOT_Total from the list object and is
			' printed even when the list is empty.
			API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))
			'END GRID
			If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
				API_PRINT_NORMAL_Enter()
				API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
			End If
			API_PRINT_NORMAL_Enter_Feed()

			API_PRINT_REZAC()

			StartOption_PRINT_INTERFACE_CLOSE()

		Catch ex As System.Exception
			' The code prefix identifies failures of the unsigned list in the error log.
			mod_log_ErrorFileWrite("474232123" + vbNewLine + ex.ToString)
			StartOption_PRINT_INTERFACE_CLOSE()
		End Try

	End Sub

	''' <summary>
	''' Extends the unsigned-list layout with a fourth line per bill that carries
	''' rz_fis_paragon_broj, plus a matching fourth header line.
	''' </summary>
	Sub MAIN_PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI(InObj As cls_preg_Racuni_FISK_PARAGON_List)
		Try

			Dim rz_prodajno_mjesto As String = ""
			Dim rz_vrsta_placanja As String = ""
			Dim rz_jir As String = ""
			Dim rz_paragon_broj As String = ""
			Dim rz_vrijeme As DateTime = Nothing
			Dim rz_vrijeme_STR As String = ""
			Dim rz_iznos As Double = 0

			Dim i As Integer = 0

			StartOption_PRINT_INTERFACE_OPEN()

			API_PRINT_RESET()

			'SLIKA LOGO 
			If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True) Then
				'Ispis samo slike u sredini
				API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, IMAGE_POSITION.CENTER, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
			End If

			'TRGOVINA HEADER
			MAIN_PRINT_HEADER()

			If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
				API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
			End If

			'NASLOV
			API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
			API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PARAGON)
			API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE + " " + InObj.Selected_Day_START.ToString("dd.MM.yyyy") + "-" + InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
			API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI + " " + CStr(InObj.ListaRacuna_DView.Count))
			API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

			If InObj.ListaRacuna_DView.Count <> 0 Then
				API_PRINT_NORMAL_Line_Full()

				API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
				API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
				API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
				' This extra header line matches the paragon number printed as the fourth line of
				' each record.
				API_PRINT_NORMAL(str_PRINT_GR_HEAD_PARAGON_BROJ)
				API_PRINT_NORMAL_Line_Full()

				For i = 0 To InObj.ListaRacuna_DView.Count - 1
					rz_prodajno_mjesto = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("rz_broj_full"))
					rz_vrijeme = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView.Item(i)("rz_vrijeme"))
					rz_jir = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("rz_fis_jir"))
					rz_vrsta_placanja = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("np_name"))
					rz_paragon_broj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView.Item(i)("rz_fis_paragon_broj"))
					rz_iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView.Item(i)("rz_iznos"))

					If rz_jir = "" Then
						rz_jir = "-"
					End If
					' Like the JIR line, an empty paragon number prints as "-" so each record
					' keeps four lines before the blank separator.
					If rz_paragon_broj = "" Then
						rz_paragon_broj = "-"
					End If

					rz_vrijeme_STR = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

					API_PRINT_NORMAL_LeftAndRight_Smart(rz_prodajno_mjesto, rz_iznos.ToString("####,##0.00"))
					API_PRINT_NORMAL_LeftAndRight_Smart(rz_vrijeme_STR, rz_vrsta_placanja)
					API_PRINT_NORMAL(rz_jir)
					API_PRINT_NORMAL(rz_paragon_broj)

					API_PRINT_NORMAL_Enter()
				Next

				API_PRINT_NORMAL_Line_Full()
			End If
			API_PRINT_NORMAL_Enter()
			' The total again comes from TOT_Total and is not recomputed from the listed paragon
			' rows.
			API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))
			'END GRID
			If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
				API_PRINT_NORMAL_Enter()
				API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
			End If
			API_PRINT_NORMAL_Enter_Feed()

			API_PRINT_REZAC()

			StartOption_PRINT_INTERFACE_CLOSE()

		Catch ex As System.Exception
			' This code prefix is longer than those of the other methods; it still identifies only
			' this method in the log.
			mod_log_ErrorFileWrite("4744478923" + vbNewLine + ex.ToString)
			StartOption_PRINT_INTERFACE_CLOSE()
		End Try

	End Sub

End Class
