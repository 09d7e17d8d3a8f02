' Prints two financial reports, broken down by till, on a receipt printer by sending a fixed
' sequence of formatted lines through the class's API_PRINT helpers. Each method opens the print
' interface and resets the printer. It then prints an optional logo, the header, the optional
' print time, the captions and the period, followed by receipt counts, totals, per-till turnover,
' tax recaps gated by a shared config flag and an optional footer, and ends with a feed, a cut and
' closing the interface. The second method adds a shift name, turnover by payment type and a
' per-till payment breakdown taken from one of two DataSets chosen by config. Both read shared
' varConfig_* settings and str_PRINT_* captions, and both format amounts with "####,##0.00".
Imports System.Drawing.Printing
Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints the report for a cls_izvj_Fin_KASE object that the caller has already filled. It
    ''' reads that object's totals, DataTables and DataView but never modifies them. Any exception
    ''' stops printing at that point, is logged, and the print interface is still closed.
    ''' </summary>
    Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KASAMA(ByVal in_OBJ As cls_izvj_Fin_KASE)
        Try

            ' The interface must be open before any API_PRINT call, so this comes first. Both the
            ' normal end and the Catch close it again.
            Call StartOption_PRINT_INTERFACE_OPEN()

            ' Resetting first keeps formatting left over from an earlier print job out of this
            ' report.
            Call API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo bitmap and its width and height all come from config. It is printed
                ' before the header, so it appears at the very top of the slip.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            ' The header is shared with other printouts of this class and goes between the logo
            ' and the report captions.
            Call MAIN_PRINT_HEADER()

            ' The timestamp is the moment of printing (Now), not the report period. Its format is
            ' day.month.year followed by hours:minutes in 24-hour time.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            ' Two captions follow in the larger bold style: the general financial report title,
            ' then the by-till title.
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_KASE)

            'TIME PERIOD
            '------------------------------------------------------------------------------------------
            Select Case in_OBJ.enum_PeriodType
                ' The period type picks the layout. DNEVNO prints one bold date, PERIOD prints
                ' bold start and end dates without times, and VRIJEME prints start and end with
                ' hours and minutes in normal weight. A value not listed here prints no period
                ' line at all.
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))
            End Select
            '------------------------------------------------------------------------------------------

            Call API_PRINT_NORMAL_Enter()

            ' Receipt count and the first and last receipt are passed as they are, without the
            ' amount format. Their text form therefore depends on the types of those properties.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)

            '=========================================================================================================================
            'TOTAL
            '=========================================================================================================================
            Call API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA)
            Call API_PRINT_NORMAL_Enter()
            ' Amounts use the format "####,##0.00": group separators, at least one integer digit
            ' and always two decimals. With a culture that uses comma grouping and a dot decimal,
            ' 1234.5 prints as 1,234.50 and 0 prints as 0.00.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            ' Only the PDV line depends on the tax flag. The base, PNP and grand total lines print
            ' regardless of it.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            End If
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            'ako je u pitanju dnevno izvjesce samo
            If in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' The cash-in-till block (deposit and amount in till) is printed only for daily
                ' reports. For PERIOD and VRIJEME it is skipped entirely.
                Call API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                Call API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If

            '=========================================================================================================================
            'PROMET PO KASAMA
            '=========================================================================================================================
            Call API_PRINT_NORMAL_Enter()
            ' The per-till heading is printed even when the table is empty. In that case no rows
            ' and no extra blank line follow it.
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KASAMA)

            '------------------------------------------------------------------------------------------
            If in_OBJ.Promet_PO_KASAMA_DTable.Rows.Count = 0 Then
            Else
                ' Each row of Promet_PO_KASAMA_DTable becomes one line, with the till name on the
                ' left and its total on the right.
                API_PRINT_NORMAL_Enter()
                Dim v_grid_promet_count As Integer = in_OBJ.Promet_PO_KASAMA_DTable.Rows.Count
                For j = 0 To v_grid_promet_count - 1

                    ' Column values go through the DB-to-app conversion helpers rather than direct
                    ' casts. The table must contain the columns TOTAL and ks_name, or the row
                    ' access throws and the Catch takes over.
                    Dim v_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_KASAMA_DTable.Rows(j)("TOTAL"))
                    Dim v_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_KASAMA_DTable.Rows(j)("ks_name"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(v_Name, v_Total.ToString("####,##0.00"))
                Next

            End If
            '------------------------------------------------------------------------------------------

            '-------------------------------------------------------------------------------------------------------
            'REKAPITULACIJA POREZA
            '-------------------------------------------------------------------------------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The tax recap section appears only when taxes are enabled and the table has
                ' rows. Otherwise neither its heading nor its separator lines are printed.
                If in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count = 0 Then
                Else
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    API_PRINT_NORMAL_Line_Full()
                    ' The header takes two printed lines: tax name and base, then PDV, PNP and
                    ' total as three right-aligned columns. Each data row below repeats that
                    ' two-line layout, so headers and values line up.
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()
                    Dim v_CountRows As Integer = in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count
                    For j = 0 To v_CountRows - 1
                        ' Each row needs the columns PDV, PNP, OSNOVICA, TOTAL, gpdv_name and
                        ' gpnp_name.
                        Dim v_PDV As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(j)("PDV"))
                        Dim v_PNP As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(j)("PNP"))
                        Dim v_OSNOVICA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(j)("OSNOVICA"))
                        Dim v_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(j)("TOTAL"))

                        Dim v_n1 As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(j)("gpdv_name"))
                        Dim v_n2 As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(j)("gpnp_name"))

                        ' The two tax-group names are joined into one label by
                        ' TXT_FORMAT_GetCombinedPorezName, so a row that carries both a PDV and a
                        ' PNP group prints under a single name.
                        Dim v_NazPorez As String = TXT_FORMAT_GetCombinedPorezName(v_n1, v_n2)
                        API_PRINT_NORMAL_LeftAndRight_Smart(v_NazPorez, v_OSNOVICA.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(v_PDV.ToString("####,##0.00"), v_PNP.ToString("####,##0.00"), v_Total.ToString("####,##0.00"))
                    Next
                End If
            End If
            '-------------------------------------------------------------------------------------------------------


            '-------------------------------------------------------------------------------------------------------

            'REKAPITULACIJA PO POREZIMA
            '=========================================================================================================================
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' This section reads a DataView rather than a table. The count and the row order
                ' are therefore those of the view, after its own filter and sort.
                If in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count = 0 Then
                Else
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()
                    ' One line per tax, in three columns: name, base and tax amount. Unlike the
                    ' recap above, these columns are not right-aligned.
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    Dim v_CountRows As Integer = in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count
                    For j = 0 To v_CountRows - 1

                        ' View rows are read by the lower-case column names name, osnovica and
                        ' porez.
                        Dim v_name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(j)("name"))
                        Dim v_osnovica As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(j)("osnovica"))
                        Dim v_porez As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(j)("porez"))

                        API_PRINT_NORMAL_3_Columns(v_name, v_osnovica.ToString("####,##0.00"), v_porez.ToString("####,##0.00"))
                    Next
                End If
            End If
            '=========================================================================================================================

            '=========================================================================================================================
            'PLAVO INFO
            '=========================================================================================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer line is controlled by its own layout flag, independent of the tax
                ' settings.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            '=========================================================================================================================

            API_PRINT_NORMAL_Enter_Feed()
            ' The slip is fed out and cut before the interface is closed. Closing first would
            ' leave these two commands unsent.
            API_PRINT_REZAC()

            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' The log entry starts with a numeric code unique to this method, followed by the full
            ' exception text. This is the only trace of the failure, because nothing is rethrown
            ' or shown.
            mod_log_ErrorFileWrite("474200123" & vbCrLf & ex.ToString)

            ' Closing here as well keeps a failure partway through from leaving the print
            ' interface open for the next job.
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the by-till report with payment breakdowns for a cls_izvj_Fin_KASE_PLACANJA object.
    ''' It follows the same open, reset, print, cut and close sequence as the method above, with
    ''' extra sections for shift, payment types and till-by-payment totals. It reads the RAW tables
    ''' and the UKUPNO DataTable rather than a DataView.
    ''' </summary>
    Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KASAMA_PLACANJA(ByVal in_OBJ As cls_izvj_Fin_KASE_PLACANJA)
        Try

            Call StartOption_PRINT_INTERFACE_OPEN()

            Call API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            Call MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_KASE)

            ' A third bold caption sets this printout apart from the plain by-till report.
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_PLACANJE)

            'TIME PERIOD
            '------------------------------------------------------------------------------------------
            Select Case in_OBJ.enum_PeriodType
                ' The period selection works exactly as in the method above.
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))
            End Select
            '------------------------------------------------------------------------------------------


            'SMJENA
            '------------------------------------------------------------------------------------------
            If in_OBJ.Smjena_Naziv <> "" Then
                ' The shift block prints only when Smjena_Naziv is not empty. In VB string
                ' comparison, Nothing is equal to "", so a missing name also skips the block.
                API_PRINT_NORMAL_Enter()
                API_PRINT_BOLD_1_Centered(in_OBJ.Smjena_Naziv)
                API_PRINT_NORMAL_Enter()
            End If
            '------------------------------------------------------------------------------------------

            Call API_PRINT_NORMAL_Enter()

            ' Count and first and last receipt are printed unformatted, as in the method above.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)

            '=========================================================================================================================
            'TOTAL
            '=========================================================================================================================
            Call API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA)
            Call API_PRINT_NORMAL_Enter()
            ' Totals follow the same rule as before: only the PDV line depends on the tax flag.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            End If
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            'ako je u pitanju dnevno izvjesce samo
            If in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' Cash in the till is again shown only for daily reports.
                Call API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                Call API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If

            '=========================================================================================================================
            'PROMET PO KASAMA
            '=========================================================================================================================
            Call API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KASAMA)

            '------------------------------------------------------------------------------------------
            If in_OBJ.Promet_PO_KASAMA_RAW_DTable.Rows.Count = 0 Then
            Else
                ' Per-till turnover here comes from Promet_PO_KASAMA_RAW_DTable, with the same
                ' columns TOTAL and ks_name.
                API_PRINT_NORMAL_Enter()
                Dim v_grid_promet_count As Integer = in_OBJ.Promet_PO_KASAMA_RAW_DTable.Rows.Count
                For j = 0 To v_grid_promet_count - 1

                    Dim v_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_KASAMA_RAW_DTable.Rows(j)("TOTAL"))
                    Dim v_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_KASAMA_RAW_DTable.Rows(j)("ks_name"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(v_Name, v_Total.ToString("####,##0.00"))
                Next

            End If
            '------------------------------------------------------------------------------------------

            '=========================================================================================================================
            'PROMET PO VRSTAMA PLACANJA
            '=========================================================================================================================
            If in_OBJ.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0 Then
                ' Unlike the per-till section, this one drops its heading too when
                ' PoVrstamaPlacanjaObj's details table is empty.
                Call API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_VRSTAMA_PLACANJA)
                Call API_PRINT_NORMAL_Enter()

                For i = 0 To in_OBJ.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count - 1
                    ' Each payment-type row supplies TOTAL and np_name, printed as name on the
                    ' left and amount on the right.
                    Dim v_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i)("TOTAL"))
                    Dim v_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i)("np_name"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(v_Name, v_Total.ToString("####,##0.00"))
                Next
            End If
            '=========================================================================================================================

            '=========================================================================================================================
            'PROMET PO KASAMA PO VRSTAMA PLACANJA 
            '=========================================================================================================================
            Dim v_DSet As DataSet = Nothing
            ' A config index of 0 selects the DETAILS DataSet. Any other value, not only 1,
            ' selects the SYSTEM DataSet. Both are expected to have the same structure: one table
            ' per till.
            If varConfig_PRINT_OPTIONS.Config_FIN_KASE_PLACANJA_INDEX = 0 Then
                v_DSet = in_OBJ.Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet
            Else
                v_DSet = in_OBJ.Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet
            End If

            Call API_PRINT_NORMAL_Enter()
            ' The till-by-payment heading always prints. Whether any till blocks follow depends on
            ' the RAW till table having rows, not on the chosen DataSet.
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KASAMA_I_PLACANJIMA)

            If in_OBJ.Promet_PO_KASAMA_RAW_DTable.Rows.Count = 0 Then
            Else

                Dim v_Table As DataTable = Nothing

                Dim v_ni_name As String
                Dim v_ni_total As Double

                Dim v_count_Rows As Integer

                Dim v_Total As Double
                Dim v_Name_PLACANJA As String


                ' Each table in the chosen DataSet is one till block, printed in the DataSet's
                ' table order. The till name is stored in TableName and the till total in the
                ' table's Namespace string.
                For i = 0 To v_DSet.Tables.Count - 1

                    v_Table = v_DSet.Tables(i)

                    v_ni_name = v_DSet.Tables(i).TableName
                    ' Assigning the Namespace string to a Double relies on implicit conversion, so
                    ' Namespace must hold text that parses as a number under the current culture.
                    ' If it does not, the conversion throws and the whole printout ends in the
                    ' Catch. For example, a Namespace of "150.5" prints as 150.50 with a
                    ' dot-decimal culture.
                    v_ni_total = v_DSet.Tables(i).Namespace

                    Call API_PRINT_NORMAL_Enter()
                    ' The till's bold total line comes first, then one normal line for each
                    ' payment type in that till.
                    API_PRINT_BOLD_1_LeftAndRight_Smart(v_ni_name, v_ni_total.ToString("####,##0.00"))


                    v_count_Rows = v_Table.Rows.Count
                    For j = 0 To v_count_Rows - 1
                        ' Rows in each till table need the columns np_name and TOTAL, the same
                        ' pair used in the payment-type section above.
                        v_Name_PLACANJA = mod_convert_data_DB_To_APP_Get_TEXT(v_Table.Rows(j)("np_name"))
                        v_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(v_Table.Rows(j)("TOTAL"))
                        API_PRINT_NORMAL_LeftAndRight_Smart(v_Name_PLACANJA, v_Total.ToString("####,##0.00"))
                    Next
                Next

            End If
            '=========================================================================================================================

            '-------------------------------------------------------------------------------------------------------
            'REKAPITULACIJA POREZA
            '-------------------------------------------------------------------------------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' This tax recap reads RekapitulacijaPoreza_RAW_DTable with the same columns and
                ' two-line layout as the first method.
                If in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows.Count = 0 Then
                Else
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()
                    Dim v_CountRows As Integer = in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows.Count
                    For j = 0 To v_CountRows - 1
                        Dim v_PDV As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(j)("PDV"))
                        Dim v_PNP As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(j)("PNP"))
                        Dim v_OSNOVICA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(j)("OSNOVICA"))
                        Dim v_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(j)("TOTAL"))

                        Dim v_n1 As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(j)("gpdv_name"))
                        Dim v_n2 As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(j)("gpnp_name"))

                        ' The combined tax label is built the same way as in the first method, so
                        ' both reports name tax groups identically.
                        Dim v_NazPorez As String = TXT_FORMAT_GetCombinedPorezName(v_n1, v_n2)
                        API_PRINT_NORMAL_LeftAndRight_Smart(v_NazPorez, v_OSNOVICA.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(v_PDV.ToString("####,##0.00"), v_PNP.ToString("####,##0.00"), v_Total.ToString("####,##0.00"))
                    Next
                End If
            End If
            '-------------------------------------------------------------------------------------------------------

            '-------------------------------------------------------------------------------------------------------

            'REKAPITULACIJA PO POREZIMA
            '=========================================================================================================================
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The totals-by-tax section reads a DataTable here, so rows print in the table's
                ' stored order with no view filter applied.
                If in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count = 0 Then
                Else
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    Dim v_CountRows As Integer = in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
                    For j = 0 To v_CountRows - 1

                        ' The lower-case columns name, osnovica and porez must exist in
                        ' RekapitulacijaPoreza_UKUPNO_DTable.
                        Dim v_name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j)("name"))
                        Dim v_osnovica As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j)("osnovica"))
                        Dim v_porez As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j)("porez"))

                        API_PRINT_NORMAL_3_Columns(v_name, v_osnovica.ToString("####,##0.00"), v_porez.ToString("####,##0.00"))
                    Next
                End If
            End If
            '=========================================================================================================================

            '=========================================================================================================================
            'PLAVO INFO
            '=========================================================================================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer follows the same layout flag as in the first method.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            '=========================================================================================================================

            API_PRINT_NORMAL_Enter_Feed()
            ' Feed and cut must again come before closing the interface.
            API_PRINT_REZAC()

            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' A different numeric code from the first method shows in the log which of the two
            ' reports failed.
            mod_log_ErrorFileWrite("4735345446" & vbCrLf & ex.ToString)
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub


End Class
