' Prints a financial report grouped by payment type on the POS receipt printer, using totals and
' DataTables from the report object that is passed in. The one method opens the print interface
' and resets it. It then prints the optional logo, header, print time, titles and period, followed
' by invoice counts, overall totals and, for daily reports only, a cash-in-drawer block. After
' that come three payment-type breakdowns and, when taxes are enabled, two tax summaries. Finally
' it feeds the paper, cuts it and closes the interface. Configuration flags on the class decide
' which optional sections appear, and any exception is logged before the interface is closed.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Partial Public Class cls_print_PRINTER_POS
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_VRSTAMA_PLACANJA(ByVal in_OBJ As cls_izvj_Fin_VRSTE_PLACANJA)
        Try
            ' The interface is opened first so the reset and every later print call have somewhere
            ' to go. The matching close runs at the end of the Try block and again in the Catch.
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            'LOGO
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True) Then
                ' The logo prints only when the layout flag is on. Its width and height come from
                ' configuration, and the value 2 is passed through unchanged.
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'HEADER (podaci o firmi)
            MAIN_PRINT_HEADER()
            'VRIJEME
            If (varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True) Then
                ' The time is printed as day.month.year with 24-hour hours and minutes, taken from
                ' the local clock at print time.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now().ToString("dd.MM.yyyy HH:mm"))
            End If

            'TITLE
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_PLACANJE)
            ' The period type picks the period lines. DNEVNO prints one day in bold. PERIOD prints
            ' a caption and a date range in bold. VRIJEME prints the same in normal weight, with
            ' times added. Any other value prints no period line.
            If (in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO) Then
                API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan + " " + in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))
            ElseIf (in_OBJ.enum_PeriodType = Enum_Period_Type.PERIOD) Then
                API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))
            ElseIf (in_OBJ.enum_PeriodType = Enum_Period_Type.VRIJEME) Then
                API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") + "-" + in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_NORMAL_Enter()
            'BROJ RACUNA
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)


            'UKUPAN PROMET PO RAČUNIMA 
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA)
            API_PRINT_NORMAL_Enter()
            ' The format "####,##0.00" gives group separators and always two decimals. For
            ' example, 1234567.5 becomes 1,234,567.50, with the separators taken from the current
            ' culture.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))

            ' Only the PDV line depends on the tax flag. The PNP line and the bold total below
            ' always print.
            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True) Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            End If

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            'IZNOS POLOGA
            'ovo se ispisuje samo za dnevni izvještaj
            If (in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO) Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If


            'promet po nacinima placanja (DETALJNO: SVI NAČINI PLAĆANJA GK)
            If (in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0) Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_VRSTAMA_PLACANJA)
                API_PRINT_NORMAL_Enter()

                Dim _tot As Double
                Dim _np_name As String
                Dim _RecCount As Integer
                Dim _Count As Integer

                _RecCount = in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                For _Count = 0 To _RecCount - 1

                    ' Each row must have TOTAL and np_name columns. A missing column makes
                    ' DataRow.Item throw, and the Catch then logs the error and stops the rest of
                    ' the printout.
                    _tot = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(_Count).Item("TOTAL"))
                    _np_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(_Count).Item("np_name"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(_np_name, _tot.ToString("####,##0.00"))

                Next
            End If



            'PROMET PO SLOZENCIMA
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
            API_PRINT_NORMAL_Enter()

            ' This section's heading has already been printed, so an empty table leaves the
            ' heading with no lines under it.
            If (in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0) Then
                Dim _tot As Double
                Dim _sypl_name_long As String
                Dim _RecCount As Integer
                Dim _Count As Integer

                _RecCount = in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                For _Count = 0 To _RecCount - 1

                    _tot = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(_Count).Item("TOTAL"))
                    ' Rows in this table are labelled by sypl_name_long rather than np_name, but
                    ' the amount is again read from TOTAL.
                    _sypl_name_long = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(_Count).Item("sypl_name_long"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(_sypl_name_long, _tot.ToString("####,##0.00"))

                Next
            End If

            'PROMET PO NACINIMA PLACANJA
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_OSNOVNIM_PLACANJIMA)
            API_PRINT_NORMAL_Enter()

            ' This loop uses the same name and amount layout as the detailed section, but over the
            ' main payment-type table.
            If (in_OBJ.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count <> 0) Then
                Dim _tot As Double
                Dim _np_name As String
                Dim _RecCount As Integer
                Dim _Count As Integer

                _RecCount = in_OBJ.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                For _Count = 0 To _RecCount - 1

                    _tot = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(_Count).Item("TOTAL"))
                    _np_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(_Count).Item("np_name"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(_np_name, _tot.ToString("####,##0.00"))

                Next
            End If

            'REKAPITULACIJA POREZA
            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True) Then
                ' The tax recap needs both the tax flag and at least one row. Its heading is split
                ' over two lines: name and base first, then PDV, PNP and total right-aligned. Each
                ' row below follows the same two-line layout.
                If (in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count <> 0) Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()

                    Dim PDV As Double
                    Dim PNP As Double
                    Dim OSNOVICA As Double
                    Dim TOTAL As Double
                    Dim gpdv_name As String
                    Dim gpnp_name As String
                    Dim CombinedPorezName As String

                    Dim _RecCount As Integer
                    Dim _Count As Integer

                    _RecCount = in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count
                    For _Count = 0 To _RecCount - 1

                        PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(_Count).Item("PDV"))
                        PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(_Count).Item("PNP"))
                        OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(_Count).Item("OSNOVICA"))
                        TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(_Count).Item("TOTAL"))
                        gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(_Count).Item("gpdv_name"))
                        gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(_Count).Item("gpnp_name"))
                        ' The label for a tax row is built from both the PDV group name and the
                        ' PNP group name, so one row stands for one pair of rates.
                        CombinedPorezName = TXT_FORMAT_GetCombinedPorezName(gpdv_name, gpnp_name)

                        API_PRINT_NORMAL_LeftAndRight_Smart(CombinedPorezName, OSNOVICA.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(PDV.ToString("####,##0.00"), PNP.ToString("####,##0.00"), TOTAL.ToString("####,##0.00"))

                    Next
                End If
            End If


            'UKUPNO PO POREZIMA
            If (varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True) Then
                ' This section reads a DataView, not a table. Rows come in the view's sort and
                ' filter order, and its Count is taken after filtering.
                If (in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0) Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    Dim name As String
                    Dim osnovica As Double
                    Dim porez As Double


                    Dim _RecCount As Integer
                    Dim _Count As Integer

                    _RecCount = in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count
                    For _Count = 0 To _RecCount - 1

                        name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(_Count).Item("name"))
                        osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(_Count).Item("osnovica"))
                        porez = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(_Count).Item("porez"))

                        ' Each row prints name, base and tax on one line in three columns,
                        ' matching the three-column heading above.
                        API_PRINT_NORMAL_3_Columns(name, osnovica.ToString("####,##0.00"), porez.ToString("####,##0.00"))

                    Next
                End If
            End If


            ' The footer line prints only when the layout flag for it is set.
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True) Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' The paper is fed before the cut so the last printed lines clear the cutter.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' The log entry starts with a fixed code, then a line break and the full exception
            ' text. The interface is still closed so the next print job can open it again.
            mod_log_ErrorFileWrite("474200126" + vbCrLf + ex.ToString())
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub
End Class
