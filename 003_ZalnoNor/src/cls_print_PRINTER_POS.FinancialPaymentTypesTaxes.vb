' Prints a financial report of turnover by payment type and by tax rate to the receipt printer,
' reading totals, DataTables, a DataView and a DataSet from the cls_izvj_Fin_VRSTE_PLACANJA_POREZI
' object. The printer interface is opened and reset first, then the logo, header and period
' caption print, followed by receipt counts and grand totals. Next come up to three payment-type
' sections and the tax recaps, which are gated by Config_SHOW_POREZI, and finally the footer, feed
' and cut. The interface is closed on the normal path and again in the catch block after the error
' is logged, so output stops wherever an exception occurs.
Imports System.Drawing.Printing

Partial Public Class cls_print_PRINTER_POS

    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(in_OBJ As cls_izvj_Fin_VRSTE_PLACANJA_POREZI)
        Try

            ' Opening must come before any API_PRINT call. Every later call in this method assumes
            ' the interface is open until the close at the end or in the catch block.
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            'LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo bitmap prints only when the config flag is set, sized by the configured
                ' width and height. Nothing else in the layout depends on whether it printed.
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            MAIN_PRINT_HEADER()
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses day.month.year with a 24-hour clock and takes the local time
                ' at the moment of printing, not the report period.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_PLACANJE)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_I_POREZIMA)

            ' Only three period types produce a caption. DNEVNO prints one bold date, PERIOD
            ' prints bold start and end dates, and VRIJEME prints the range with times in normal
            ' weight. Any other enum value prints no period line at all.
            Select Case in_OBJ.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))
            End Select


            'Ukupno računa
            API_PRINT_NORMAL_Enter()
            ' The receipt count goes through CStr, so it prints with no grouping. The first and
            ' last receipt values print exactly as the object supplies them.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, CStr(in_OBJ.UkupanBrojRacuna))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)
            API_PRINT_NORMAL_Enter()

            'PROMET PO VRSTAMA PLAĆANJA
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA)
            API_PRINT_NORMAL_Enter()
            ' Every amount in this report uses "####,##0.00", which gives at least one integer
            ' digit, group separators and exactly two decimals. For example, 1234.5 becomes
            ' "1,234.50" and 0 becomes "0.00", with separators taken from the current culture.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            ' Only the PDV line depends on the tax flag. The base, PNP and bold total lines print
            ' whatever the setting.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            End If
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            ' The cash-in-drawer block (deposit and total in till) appears only for single-day
            ' reports, never for PERIOD or VRIJEME.
            If in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If

            'DETALJNI PROMET PO VRSTI PLACANJA-----------------------------------------------------------------------------
            If in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count = 0 Then
            Else
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_VRSTAMA_PLACANJA)
                API_PRINT_NORMAL_Enter()
                Dim row_COUNT As Integer
                Dim i As Integer
                Dim var_ukupno As Double
                Dim var_name As String
                With in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
                    row_COUNT = in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                    For i = 0 To row_COUNT - 1
                        ' Each row must have "TOTAL" and "np_name" columns. A missing column makes
                        ' DataRow.Item throw, which jumps to the catch block and leaves the
                        ' receipt cut short.
                        var_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(i).Item("TOTAL"))
                        var_name = mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("np_name"))
                        API_PRINT_NORMAL_LeftAndRight_Smart(var_name, var_ukupno.ToString("####,##0.00"))
                    Next
                End With
            End If

            'UKUPNO PO SISTEMSKIM PLAĆANJIMA----------------------------------------------------------------
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
            API_PRINT_NORMAL_Enter()
            ' Unlike the detailed section, this caption and its blank lines print before the row
            ' check, so an empty table still leaves a heading with nothing under it.
            If in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count = 0 Then
            Else
                Dim row_COUNT As Integer
                Dim i As Integer
                Dim var_ukupno As Double
                Dim var_name As String
                With in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable
                    row_COUNT = in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                    For i = 0 To row_COUNT - 1
                        var_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(i).Item("TOTAL"))
                        ' System payments are labelled from "sypl_name_long" rather than
                        ' "np_name".
                        var_name = mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("sypl_name_long"))
                        API_PRINT_NORMAL_LeftAndRight_Smart(var_name, var_ukupno.ToString("####,##0.00"))
                    Next
                End With
            End If

            'UKUPNO PO OSNOVNIM PLAĆANJIMA----------------------------------------------------------------
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_OSNOVNIM_PLACANJIMA)
            API_PRINT_NORMAL_Enter()
            ' Same caption-first behaviour as the system payments section: the heading prints even
            ' when the main table is empty.
            If in_OBJ.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count = 0 Then
            Else
                Dim row_COUNT As Integer
                Dim i As Integer
                Dim var_ukupno As Double
                Dim var_name As String
                With in_OBJ.Promet_PO_NACINU_PLACANJA_MAIN_DTable
                    row_COUNT = in_OBJ.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                    For i = 0 To row_COUNT - 1
                        var_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(i).Item("TOTAL"))
                        var_name = mod_convert_data_DB_To_APP_Get_TEXT(.Rows(i).Item("np_name"))
                        API_PRINT_NORMAL_LeftAndRight_Smart(var_name, var_ukupno.ToString("####,##0.00"))
                    Next
                End With
            End If


            ' The per-rate recap prints only when taxes are shown and the recap table has rows. If
            ' either condition fails, neither heading nor lines appear.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then

                'REKAPITULACIJA poreza PO POREZNOJ STOPI----------------------------------------
                If in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count = 0 Then
                Else
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    API_PRINT_NORMAL_Line_Full()

                    ' Each tax row takes two printed lines, name with base and then PDV, PNP and
                    ' total right-aligned. The two header calls mirror that layout.
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)

                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()


                    Dim row_COUNT_2 As Integer
                    Dim j As Integer
                    Dim var_PDV As Double
                    Dim var_PNP As Double
                    Dim var_OSNOVICA As Double
                    Dim var_TOTAL As Double
                    Dim var_PDV_name As String
                    Dim var_PNP_name As String
                    Dim var_CombinedName As String
                    With in_OBJ.RekapitulacijaPoreza_DTable
                        row_COUNT_2 = in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count
                        For j = 0 To row_COUNT_2 - 1
                            var_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(j).Item("PDV"))
                            var_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(j).Item("PNP"))
                            var_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(j).Item("OSNOVICA"))
                            var_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(j).Item("TOTAL"))
                            var_PDV_name = mod_convert_data_DB_To_APP_Get_TEXT(.Rows(j).Item("gpdv_name"))
                            var_PNP_name = mod_convert_data_DB_To_APP_Get_TEXT(.Rows(j).Item("gpnp_name"))
                            ' The row's PDV group name and PNP group name are merged into a single
                            ' label for the first line.
                            var_CombinedName = TXT_FORMAT_GetCombinedPorezName(var_PDV_name, var_PNP_name)
                            API_PRINT_NORMAL_LeftAndRight_Smart(var_CombinedName, var_OSNOVICA.ToString("####,##0.00"))
                            API_PRINT_NORMAL_3_Columns_RightAlign(var_PDV.ToString("####,##0.00"), var_PNP.ToString("####,##0.00"), var_TOTAL.ToString("####,##0.00"))
                        Next
                    End With
                End If
            End If '--------------------------------------------------------------------------------

            'REKAPITULACIJA UKUPNO PO POREZU-------------------------------------------------------------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' Rows are read through the DataView, so its count and order follow any filter or
                ' sort set on the view, not the underlying table.
                If in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count = 0 Then
                Else
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()
                    ' This section prints one line per tax with three plain columns: name, base
                    ' and tax amount.
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    Dim row_COUNT_2 As Integer
                    Dim j As Integer
                    With in_OBJ.RekapitulacijaPoreza_UKUPNO_DView

                        Dim var_name As String
                        Dim var_OSNOVICA As Double
                        Dim var_POREZ As Double

                        row_COUNT_2 = in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count
                        For j = 0 To row_COUNT_2 - 1

                            ' The view's columns are named in lower case ("name", "osnovica",
                            ' "porez"), which differs from the upper-case table columns above.
                            var_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(j)("name"))
                            var_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(j)("osnovica"))
                            var_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Item(j)("porez"))
                            API_PRINT_NORMAL_3_Columns(var_name, var_OSNOVICA.ToString("####,##0.00"), var_POREZ.ToString("####,##0.00"))
                        Next
                    End With
                End If
            End If '-----------------------------------------------------------------------

            'REKAPITULACIJA poreza PO VRSTAMA PLAĆANJA----------------
            API_PRINT_NORMAL_Enter()
            ' These two blank lines print even when taxes are hidden, so the receipt always has
            ' that gap before the footer.
            API_PRINT_NORMAL_Enter()
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_Centered(str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_1)
                API_PRINT_NORMAL_Centered(str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_2)


                Dim row_COUNT_2 As Integer
                Dim j As Integer
                Dim var_PDV As Double
                Dim var_PNP As Double
                Dim var_OSNOVICA As Double
                Dim var_TOTAL As Double
                Dim var_PDV_name As String
                Dim var_PNP_name As String
                Dim var_CombinedName As String
                Dim var_REKAPITULACIJA_PORESKIH_STOPA_DATA_TABLE As DataTable

                ' Here row_COUNT_2 holds the number of tables, one per payment type. The For bound
                ' at the next step is evaluated once, so reusing this variable inside the loop as
                ' a row index does not change how many tables are visited.
                row_COUNT_2 = in_OBJ.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Count

                For i As Integer = 0 To row_COUNT_2 - 1
                    var_REKAPITULACIJA_PORESKIH_STOPA_DATA_TABLE = in_OBJ.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(i)
                    API_PRINT_NORMAL_Enter()
                    ' Each table's TableName serves as its payment-type caption. It prints before
                    ' the empty check, so a payment with no tax rows still shows its name.
                    API_PRINT_BOLD_1_Centered(var_REKAPITULACIJA_PORESKIH_STOPA_DATA_TABLE.TableName)

                    'ako ima bilo kakvih podataka na temelju POREZA u ovom placanju
                    If var_REKAPITULACIJA_PORESKIH_STOPA_DATA_TABLE.Rows.Count = 0 Then
                    Else
                        API_PRINT_NORMAL_Line_Full()

                        API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)

                        API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                        API_PRINT_NORMAL_Line_Full()

                        With var_REKAPITULACIJA_PORESKIH_STOPA_DATA_TABLE
                            ' Holds the last row index. An empty table is skipped above, so no
                            ' column headers print for it.
                            row_COUNT_2 = var_REKAPITULACIJA_PORESKIH_STOPA_DATA_TABLE.Rows.Count - 1
                            ' The bound is the last index, so the loop is inclusive. A one-row
                            ' table runs for j = 0 only.
                            For j = 0 To row_COUNT_2
                                var_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(j).Item("PDV"))
                                var_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(j).Item("PNP"))
                                var_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(j).Item("OSNOVICA"))
                                var_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(.Rows(j).Item("TOTAL"))
                                var_PDV_name = mod_convert_data_DB_To_APP_Get_TEXT(.Rows(j).Item("gpdv_name"))
                                var_PNP_name = mod_convert_data_DB_To_APP_Get_TEXT(.Rows(j).Item("gpnp_name"))
                                ' The combined label here comes from
                                ' mod_public_Get_CombinedPorezName, whereas the per-rate recap
                                ' uses TXT_FORMAT_GetCombinedPorezName.
                                var_CombinedName = mod_public_Get_CombinedPorezName(var_PDV_name, var_PNP_name)
                                API_PRINT_NORMAL_LeftAndRight_Smart(var_CombinedName, var_OSNOVICA.ToString("####,##0.00"))
                                API_PRINT_NORMAL_3_Columns_RightAlign(var_PDV.ToString("####,##0.00"), var_PNP.ToString("####,##0.00"), var_TOTAL.ToString("####,##0.00"))
                            Next
                        End With
                    End If
                Next
            End If

            ' The footer line is controlled by its own layout flag and is independent of the tax
            ' setting.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' The feed is sent before the cutter command.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()


            ' This close runs only when everything above succeeded. Failures close the interface
            ' through the catch block instead.
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The log entry is a fixed numeric prefix followed by the full exception text.
            ' Whatever was already sent to the printer stays printed, and no feed or cut is issued
            ' on this path.
            mod_log_ErrorFileWrite("474200126" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub


End Class
