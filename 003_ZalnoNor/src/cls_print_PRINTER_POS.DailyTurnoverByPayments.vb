' Prints a daily turnover report broken down by payment type on a POS printer, using one prepared
' report object and the class's configuration and caption fields. The print interface is opened
' and reset, and an optional logo, the header, the captions and the period are printed. The
' per-day table is then walked row by row: a day block is printed whenever a row is flagged as a
' group start, and a payment line is printed for every row. After that come the grand totals, the
' totals per system payment and per main payment, and, only when tax display is enabled, a tax
' recap and totals per tax. An optional footer, a feed and a cut follow, and the interface is
' closed at the end of the Try or after the exception is logged in the Catch.
Partial Public Class cls_print_PRINTER_POS

#Region "IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA"

    ''' <summary>
    ''' InObj must already hold the per-day table, the list view and the totals object. If InObj or
    ''' its totals object is Nothing, a NullReferenceException is raised inside the Try, after
    ''' whatever was already sent to the printer, and it ends in the Catch.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA(ByVal InObj As cls_izvj_List_DNEVNI_PROMETI_Placanja)

        Try

            ' Every per-row variable below is reassigned from its own column on each pass, so no
            ' value carries over from the previous row.
            Dim var_current_DAY_DATE As DateTime = Nothing
            Dim var_current_ONE_or_MORE_FAKT As Integer = 0
            ' Filled from the StartIndex column, this flag alone decides whether a row opens a new
            ' day block or only adds a payment line under the current one.
            Dim var_current_groupONE_or_starts As Boolean = False
            '#########################################################################
            Dim var_current_OSN_RACUNA As Double = 0
            ' These amount variables are reused later by the tax recap loop, after the per-day
            ' loop no longer needs them.
            Dim var_current_PDV_RACUNA As Double = 0
            Dim var_current_PNP_RACUNA As Double = 0
            Dim var_current_TOT_RACUNA As Double = 0
            '#########################################################################
            Dim var_current_PDV_NAME As String = ""
            Dim var_current_PNP_NAME As String = ""
            Dim var_current_VRSTA_POREZA As String = ""
            Dim var_current_FIRST_BR_RACUNA As String = ""
            Dim var_current_LAST_BR_RACUNA As String = ""
            Dim var_current_PLACANJE_TOT As Double = 0
            Dim var_current_VRSTA_PLACANJA As String = ""
            '#########################################################################
            '#########################################################################

            StartOption_PRINT_INTERFACE_OPEN()

            '---------------------------------------------------
            API_PRINT_RESET()
            '---------------------------------------------------

            '-----------------------------------------------------------------
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            '-----------------------------------------------------------------
            MAIN_PRINT_HEADER()
            '-----------------------------------------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses the day.month.year order with a 24-hour clock, taken from
                ' the local clock at the moment of printing.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNI_PROMET_DANI_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNI_PROMET_DANI_2)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PO_PLACANJIMA)

            ' An index of 0 selects the system caption, and any other value, negative ones
            ' included, prints the main caption.
            If InObj.Izvjestaj_Index = 0 Then
                API_PRINT_BOLD_2_Centered(str_PRINT_Caption_SISTEMSKA)
            Else
                API_PRINT_BOLD_2_Centered(str_PRINT_Caption_OSNOVNA)
            End If

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' Both ends of the period are printed in the same day.month.year pattern, joined by a
            ' hyphen.
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))
            ' The entry count comes from ListaPrometaDView, not from the table iterated below, so
            ' the printed number need not equal the number of rows listed.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & CStr(InObj.ListaPrometaDView.Count))

            ' With an empty per-day table, the column headings and rows are skipped, but every
            ' totals section below still prints.
            If InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows.Count <> 0 Then

                API_PRINT_NORMAL_Line_Full()

                ' These three heading lines follow the layout each day block uses: date, count and
                ' total, then the first and last invoice, then the base, PDV and PNP amounts.
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NADNEVAK, str_PRINT_GR_HEAD_BR_RAC, str_PRINT_GR_HEAD_UKUPNO)

                API_PRINT_NORMAL_LeftAndRight_Smart("   " & str_PRINT_GR_HEAD_POCETNI_RACUN, str_PRINT_GR_HEAD_ZAVRSNI_RACUN)

                API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP)

                API_PRINT_NORMAL_Line_Full()

                ' The loop expects each day's payment rows to follow that day's start row. A row
                ' that is not a start row prints only its payment line, so it appears under
                ' whichever day block was printed last.
                For var_current_DT_index As Integer = 0 To InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows.Count - 1

                    var_current_groupONE_or_starts = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("StartIndex")))

                    ' The date, count, amounts and invoice numbers are read on every row, but only
                    ' the values from a start row are printed.
                    var_current_DAY_DATE = mod_convert_data_DB_To_APP_Get_DATE(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("rz_dan"))
                    var_current_ONE_or_MORE_FAKT = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("BR_RACUNA")))

                    var_current_OSN_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("OSNOVICA"))
                    var_current_PDV_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("PDV"))
                    var_current_PNP_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("PNP"))
                    var_current_TOT_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("TOTAL"))

                    var_current_FIRST_BR_RACUNA = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("PocetniRacunFull"))
                    var_current_LAST_BR_RACUNA = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("ZavrsniRacunFull"))

                    var_current_VRSTA_PLACANJA = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("PLACANJE_NAME"))

                    var_current_PLACANJE_TOT = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Placanjima_DTable.Rows(var_current_DT_index).Item("PLACANJE_TOTAL"))

                    ' A day block is a separator, the date with the invoice count and total, the
                    ' first and last invoice numbers, the base and tax amounts, and a blank line.
                    If var_current_groupONE_or_starts = True Then

                        API_PRINT_NORMAL_Line_Full()

                        ' The pattern "####,##0.00" groups thousands and keeps two decimals, using
                        ' the current culture's separators, so 1234.5 prints as 1,234.50 where the
                        ' comma groups and the dot marks decimals.
                        API_PRINT_NORMAL_3_Columns(var_current_DAY_DATE.ToString("dd.MM.yyyy"), CStr(var_current_ONE_or_MORE_FAKT), var_current_TOT_RACUNA.ToString("####,##0.00"))

                        API_PRINT_NORMAL_LeftAndRight_Smart("   " & var_current_FIRST_BR_RACUNA, var_current_LAST_BR_RACUNA)

                        ' With tax display off, only the PDV column is replaced by "-", while the
                        ' base and PNP values are still printed.
                        If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                            API_PRINT_NORMAL_3_Columns_RightAlign(var_current_OSN_RACUNA.ToString("####,##0.00"), var_current_PDV_RACUNA.ToString("####,##0.00"), var_current_PNP_RACUNA.ToString("####,##0.00"))
                        Else
                            API_PRINT_NORMAL_3_Columns_RightAlign(var_current_OSN_RACUNA.ToString("####,##0.00"), "-", var_current_PNP_RACUNA.ToString("####,##0.00"))
                        End If

                        API_PRINT_NORMAL_Enter()

                    End If

                    ' Every row prints its payment name and amount, indented five spaces so it
                    ' sits under the three-space indent of the invoice numbers.
                    API_PRINT_NORMAL_LeftAndRight_Smart("     " & var_current_VRSTA_PLACANJA, var_current_PLACANJE_TOT.ToString("####,##0.00"))

                Next

            End If

            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Line_Full()

            ' The grand totals are read from the totals object rather than summed from the rows
            ' above, so they reflect whatever that object computed.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_OSNOVICA.ToString("####,##0.00"))

            ' Only the PDV total is hidden when taxes are not shown, while the base, PNP and
            ' overall total still print.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PDV.ToString("####,##0.00"))
            End If

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PNP.ToString("####,##0.00"))

            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL.ToString("####,##0.00"))
            '==============================================================================================================================
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()
            ' The system payments heading and its blank line print even when the table below has
            ' no rows.
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
            API_PRINT_NORMAL_Enter()

            If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then

                Dim var_current_SYS_PLA_TOTAL As Double = 0
                Dim var_current_SYS_PLA_NAME As String = ""

                For i As Integer = 0 To InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count - 1

                    var_current_SYS_PLA_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i).Item("TOTAL"))
                    var_current_SYS_PLA_NAME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i).Item("sypl_name_long"))

                    ' The name comes from the sypl_name_long column, and every system payment line
                    ' is followed by its own blank line.
                    API_PRINT_NORMAL_LeftAndRight_Smart(var_current_SYS_PLA_NAME, var_current_SYS_PLA_TOTAL.ToString("####,##0.00"))
                    API_PRINT_NORMAL_Enter()

                Next

            End If
            '==============================================================================================================================
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_OSNOVNIM_PLACANJIMA)
            API_PRINT_NORMAL_Enter()

            ' The main payments section reads the np_name and TOTAL columns. Unlike the system
            ' section, it adds a single blank line after the whole list, and only when the list
            ' has rows.
            If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count <> 0 Then

                Dim var_current_MAIN_PLA_TOTAL As Double = 0
                Dim var_current_MAIN_PLA_NAME As String = ""

                For i As Integer = 0 To InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count - 1

                    var_current_MAIN_PLA_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(i).Item("TOTAL"))
                    var_current_MAIN_PLA_NAME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(i).Item("np_name"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(var_current_MAIN_PLA_NAME, var_current_MAIN_PLA_TOTAL.ToString("####,##0.00"))

                Next

                API_PRINT_NORMAL_Enter()

            End If

            '==============================================================================================================================

            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The tax recap needs both tax display enabled and at least one recap row,
                ' otherwise nothing of it, not even its heading, is printed.
                If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()

                    For var_current_POREZ_index As Integer = 0 To InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows.Count - 1

                        var_current_PDV_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(var_current_POREZ_index).Item("PDV"))
                        var_current_PNP_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(var_current_POREZ_index).Item("PNP"))
                        var_current_OSN_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(var_current_POREZ_index).Item("OSNOVICA"))
                        var_current_TOT_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(var_current_POREZ_index).Item("TOTAL"))

                        var_current_PDV_NAME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(var_current_POREZ_index).Item("gpdv_name"))
                        var_current_PNP_NAME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(var_current_POREZ_index).Item("gpnp_name"))
                        ' The printed tax name combines the PDV and PNP names of the row through
                        ' TXT_FORMAT_GetCombinedPorezName.
                        var_current_VRSTA_POREZA = TXT_FORMAT_GetCombinedPorezName(var_current_PDV_NAME, var_current_PNP_NAME)

                        ' Each recap row takes two lines, the name with its base and then PDV, PNP
                        ' and total, matching the two heading lines printed above the loop.
                        API_PRINT_NORMAL_LeftAndRight_Smart(var_current_VRSTA_POREZA, var_current_OSN_RACUNA.ToString("####,##0.00"))

                        API_PRINT_NORMAL_3_Columns_RightAlign(var_current_PDV_RACUNA.ToString("####,##0.00"), var_current_PNP_RACUNA.ToString("####,##0.00"), var_current_TOT_RACUNA.ToString("####,##0.00"))

                    Next

                    API_PRINT_NORMAL_Line_Full()

                End If
            End If

            '==============================================================================================================================

            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' This section counts and indexes the RekapitulacijaPoreza_UKUPNO_DView view
                ' rather than a table, so the view's current filter and sort decide which rows are
                ' printed and in what order.
                If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0 Then

                    API_PRINT_NORMAL_Enter()

                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    Dim var_current_ukPOR_ID As String = ""
                    Dim var_current_ukPOR_osnovica As Double = 0
                    Dim var_current_ukPOR_porez As Double = 0

                    For ukPOR_index As Integer = 0 To InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count - 1

                        ' Each line shows the view's name, osnovica and porez columns in the three
                        ' columns under the heading printed above.
                        var_current_ukPOR_ID = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView(ukPOR_index).Item("name"))
                        var_current_ukPOR_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView(ukPOR_index).Item("osnovica"))
                        var_current_ukPOR_porez = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView(ukPOR_index).Item("porez"))

                        API_PRINT_NORMAL_3_Columns(var_current_ukPOR_ID, var_current_ukPOR_osnovica.ToString("####,##0.00"), var_current_ukPOR_porez.ToString("####,##0.00"))

                    Next

                End If
            End If

            '==============================================================================================================================

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then

                ' The footer is printed only when this option is set, with a blank line before it.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)

            End If

            '---------------------------------------------------
            API_PRINT_NORMAL_Enter_Feed()
            ' The cut is sent after the feed, as the last printer command before the interface is
            ' closed.
            API_PRINT_REZAC()
            '---------------------------------------------------

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception

            ' The exception is logged with a fixed numeric tag followed by its full text. The
            ' interface is then closed, but no feed or cut is sent, so a partly printed report
            ' stays uncut.
            mod_log_ErrorFileWrite("474245616" & vbCrLf & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()

        End Try

    End Sub

#End Region

End Class
