' Prints two reports on the POS receipt printer through the class's API_PRINT_* helpers: daily
' turnover broken down by day, payment type and tax, and sales grouped by hour. Both methods use
' the same frame: open the print interface, reset, optionally print the logo, print the shared
' header and optional print time, write the body, optionally print the footer, then feed, cut and
' close. Body values come from DataTables and DataViews on the report objects passed in. Each cell
' is read through the mod_convert_data_DB_To_APP_Get_* helpers, and amounts are printed with the
' "####,##0.00" pattern. Config_SHOW_POREZI decides which tax sections and columns appear.
Imports System.Net.Mail

Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints one block per day from DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List, then
    ''' a grand-total section from Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj. The day list and the
    ''' total object are both read from InObj; this method only formats them. Any exception stops
    ''' printing at that point, is logged, and is not rethrown, so the caller cannot tell that the
    ''' slip is incomplete.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA(InObj As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi)

        'var
        Dim iNDEX As Integer
        Dim DanObj As cls_izvj_Fin_VRSTE_PLACANJA_POREZI
        ' rows_count is reassigned inside the nested loops. The outer day loop is unaffected,
        ' because a VB For loop evaluates its upper bound once on entry. A loop written with While
        ' would pick up the inner counts.
        Dim rows_count, rowsC As Integer

        ' These hold the current row's values only. Each row overwrites them and nothing is
        ' summed, so the totals printed come from the source tables, not from this method.
        Dim NettoOSNOVICA As Double = 0
        Dim PDV As Double = 0
        Dim Pnp As Double = 0
        Dim TotalPrice As Double = 0
        Dim name_pdv As String = ""
        Dim name_pnp As String = ""
        Dim name_Combined As String = ""

        Try

            Dim xDATE As String
            Dim xTOTAL_PDV As Double
            Dim xTOTAL_PNP As Double
            Dim xPLACANJE_NAME As String

            ' Every path ends with StartOption_PRINT_INTERFACE_CLOSE, on success below and in the
            ' Catch, so each open here is matched by a close.
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            ' The logo prints only when the layout config enables it; its size comes from the same
            ' config.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP,
                                2,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses the day-first, 24-hour pattern "dd.MM.yyyy HH:mm", taken
                ' from the local clock at the moment of printing.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNI_PROMET_DANI_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNI_PROMET_DANI_2)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PO_PLACANJIMA)

            ' Izvjestaj_Index 0 selects the SISTEMSKA caption; any other value, including negative
            ' ones, selects OSNOVNA.
            If InObj.Izvjestaj_Index = 0 Then
                API_PRINT_BOLD_2_Centered(str_PRINT_Caption_SISTEMSKA)
            Else
                API_PRINT_BOLD_2_Centered(str_PRINT_Caption_OSNOVNA)
            End If
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_I_POREZIMA)

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' The period is printed as start and end dates joined by "-", both formatted
            ' "dd.MM.yyyy".
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))

            ' The entry count shown is ListaPrometaDView.Count. The day loop below iterates a
            ' different collection, the object list.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.ListaPrometaDView.Count)

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()

            ' With an empty day list the whole per-day section is skipped, but the grand-total
            ' section below still prints.
            If InObj.DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List.Count <> 0 Then

                'PRINT VER I
                '************************************************************************************************************************************************************
                API_PRINT_NORMAL_Line_Full()
                ' These three heading rows match the three rows printed for each day: date,
                ' receipt count and total; first and last receipt; then base, PDV and PNP.
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NADNEVAK, str_PRINT_GR_HEAD_BR_RAC, str_PRINT_GR_HEAD_UKUPNO)
                API_PRINT_NORMAL_LeftAndRight_Smart("   " & str_PRINT_GR_HEAD_POCETNI_RACUN, str_PRINT_GR_HEAD_ZAVRSNI_RACUN)
                API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP)

                API_PRINT_NORMAL_Line_Full()

                rows_count = InObj.DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List.Count

                For rowsC = 0 To rows_count - 1

                    DanObj = InObj.DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List.Item(rowsC)

                    API_PRINT_NORMAL_Line_Full()

                    ' Amount formatting example: 1234.5 with "####,##0.00" gives "1,234.50" under
                    ' a culture whose group separator is a comma, and 0 gives "0.00". The
                    ' separators follow the current culture.
                    API_PRINT_NORMAL_3_Columns(DanObj.SelectedDay.ToString("dd.MM.yyyy"),
                                              DanObj.UkupanBrojRacuna,
                                              DanObj.tot_TOTAL.ToString("####,##0.00"))

                    API_PRINT_NORMAL_LeftAndRight_Smart("   " & DanObj.PocetniRacunFull, DanObj.ZavrsniRacunFull)

                    ' When taxes are hidden, only the PDV column is replaced by "-". The base and
                    ' PNP are still printed, so the three-column layout stays aligned.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                        API_PRINT_NORMAL_3_Columns_RightAlign(
                                       DanObj.tot_OSNOVICA.ToString("####,##0.00"),
                                       DanObj.tot_PDV.ToString("####,##0.00"),
                                       DanObj.tot_PNP.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_3_Columns_RightAlign(
                                       DanObj.tot_OSNOVICA.ToString("####,##0.00"),
                                    "-",
                                       DanObj.tot_PNP.ToString("####,##0.00"))
                    End If



                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
                    API_PRINT_NORMAL_Enter()

                    ' The day's system payment types are listed here. xTOTAL_PDV is reused to hold
                    ' each row's TOTAL column, not a PDV amount. The heading above prints even
                    ' when the table is empty.
                    If DanObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then

                        rows_count = DanObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count

                        For iNDEX = 0 To rows_count - 1
                            ' The column names "TOTAL" and "sypl_name_long" must exist in the
                            ' table; a missing column throws, and the Catch ends the whole print.
                            xTOTAL_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DanObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(iNDEX).Item("TOTAL"))
                            xPLACANJE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(DanObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(iNDEX).Item("sypl_name_long"))

                            API_PRINT_NORMAL_LeftAndRight_Smart(xPLACANJE_NAME, xTOTAL_PDV.ToString("####,##0.00"))

                        Next

                    End If


                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()

                    ' The per-payment-type tax recap for the day prints its column heading once,
                    ' followed by one sub-block per table in the DataSet. Each table's TableName
                    ' is printed in bold as that block's title.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then

                        API_PRINT_NORMAL_Centered(str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_1)
                        API_PRINT_NORMAL_Centered(str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_2)

                        API_PRINT_NORMAL_Line_Full()
                        API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                        API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                        API_PRINT_NORMAL_Line_Full()

                        Dim tableCount As Integer = DanObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Count
                        For tC As Integer = 0 To tableCount - 1
                            Dim datatbl As DataTable = DanObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(tC)
                            API_PRINT_NORMAL_Enter()
                            API_PRINT_BOLD_1_Centered(datatbl.TableName)

                            ' The rows of each datatbl print only when the day's
                            ' RekapitulacijaPoreza_DTable has rows. Otherwise only the table name
                            ' is printed. An empty datatbl makes the inner loop run zero times.
                            If DanObj.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                                rows_count = datatbl.Rows.Count

                                For iNDEX = 0 To rows_count - 1
                                    PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(datatbl.Rows(iNDEX).Item("PDV"))
                                    Pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(datatbl.Rows(iNDEX).Item("PNP"))
                                    NettoOSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(datatbl.Rows(iNDEX).Item("OSNOVICA"))
                                    TotalPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(datatbl.Rows(iNDEX).Item("TOTAL"))

                                    name_pdv = mod_convert_data_DB_To_APP_Get_TEXT(datatbl.Rows(iNDEX).Item("gpdv_name"))
                                    name_pnp = mod_convert_data_DB_To_APP_Get_TEXT(datatbl.Rows(iNDEX).Item("gpnp_name"))
                                    ' The PDV and PNP group names are merged into one label by
                                    ' mod_public_Get_CombinedPorezName. The grand-total recap
                                    ' further down uses TXT_FORMAT_GetCombinedPorezName for the
                                    ' same step.
                                    name_Combined = mod_public_Get_CombinedPorezName(name_pdv, name_pnp)

                                    API_PRINT_NORMAL_LeftAndRight_Smart(name_Combined, NettoOSNOVICA.ToString("####,##0.00"))
                                    ' Each tax row takes two lines: the name with its base, then
                                    ' PDV, PNP and the total right-aligned under the matching
                                    ' heading columns.
                                    API_PRINT_NORMAL_3_Columns_RightAlign(PDV.ToString("####,##0.00"), Pnp.ToString("####,##0.00"), TotalPrice.ToString("####,##0.00"))
                                Next
                            End If
                        Next

                    End If

                    ' Three blank lines separate one day's block from the next.
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()


                Next

            End If

            'PRINT VER I0
            '************************************************************************************************************************************************************
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()

            ' Grand totals are printed from Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj whether or not
            ' any day blocks were printed.
            API_PRINT_NORMAL_Centered(str_PRINT_CAP_UKUPNE_VRIJEDNOSTI)


            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Line_Full()

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_OSNOVICA.ToString("####,##0.00"))

            ' The PDV total line is omitted when taxes are hidden; base, PNP and the bold grand
            ' total always print.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PDV.ToString("####,##0.00"))
            End If

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL.ToString("####,##0.00"))
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
            API_PRINT_NORMAL_Enter()

            ' The trailing blank line is added only when system payment rows exist. The heading
            ' above it prints either way.
            If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then

                rows_count = InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count

                For iNDEX = 0 To rows_count - 1
                    xTOTAL_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(iNDEX).Item("TOTAL"))
                    xPLACANJE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(iNDEX).Item("sypl_name_long"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(xPLACANJE_NAME, xTOTAL_PDV.ToString("####,##0.00"))

                Next

                API_PRINT_NORMAL_Enter()

            End If

            ' The main payment types come from a separate table, with the name in "np_name"
            ' instead of "sypl_name_long". name_Combined and TotalPrice are reused here as plain
            ' holders.
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_OSNOVNIM_PLACANJIMA)
            API_PRINT_NORMAL_Enter()
            If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count <> 0 Then

                rows_count = InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count

                For rowsC = 0 To rows_count - 1
                    TotalPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(rowsC).Item("TOTAL"))
                    name_Combined = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(rowsC).Item("np_name"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(name_Combined, TotalPrice.ToString("####,##0.00"))
                Next

                API_PRINT_NORMAL_Enter()

            End If
            ' This recap prints only when taxes are shown and the total recap table has rows. It
            ' is closed with a full line.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)

                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()


                    rows_count = InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows.Count

                    For rowsC = 0 To rows_count - 1

                        PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(rowsC).Item("PDV"))
                        Pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(rowsC).Item("PNP"))
                        NettoOSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(rowsC).Item("OSNOVICA"))
                        TotalPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(rowsC).Item("TOTAL"))
                        name_pdv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(rowsC).Item("gpdv_name"))
                        name_pnp = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows(rowsC).Item("gpnp_name"))
                        ' The label here comes from TXT_FORMAT_GetCombinedPorezName. The per-day
                        ' and per-payment-type recaps use mod_public_Get_CombinedPorezName
                        ' instead.
                        name_Combined = TXT_FORMAT_GetCombinedPorezName(name_pdv, name_pnp)

                        API_PRINT_NORMAL_LeftAndRight_Smart(name_Combined, NettoOSNOVICA.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(PDV.ToString("####,##0.00"), Pnp.ToString("####,##0.00"), TotalPrice.ToString("####,##0.00"))

                    Next

                    API_PRINT_NORMAL_Line_Full()

                End If
            End If

            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The summary per tax reads a DataView with lowercase columns "name", "osnovica"
                ' and "porez". xDATE holds the tax name, xTOTAL_PDV the base and xTOTAL_PNP the
                ' tax amount, whatever their names suggest.
                If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0 Then

                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)

                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    rows_count = InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count

                    For iNDEX = 0 To rows_count - 1
                        xDATE = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView.Item(iNDEX).Item("name"))
                        xTOTAL_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView.Item(iNDEX).Item("osnovica"))
                        xTOTAL_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView.Item(iNDEX).Item("porez"))

                        API_PRINT_NORMAL_3_Columns(xDATE, xTOTAL_PDV.ToString("####,##0.00"), xTOTAL_PNP.ToString("####,##0.00"))

                    Next

                End If
            End If

            'PRINT VER II
            '************************************************************************************************************************************************************
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()
            ' The totals version of the per-payment-type recap repeats the column heading inside
            ' each table block. The per-day version prints it once before all tables.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_Centered(str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_1)
                API_PRINT_NORMAL_Centered(str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_2)

                Dim tableCount As Integer = InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Count
                For tC As Integer = 0 To tableCount - 1
                    Dim datatbl As DataTable = InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(tC)
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_BOLD_1_Centered(datatbl.TableName)

                    ' As in the per-day recap, this guard tests the overall
                    ' RekapitulacijaPoreza_DTable, not datatbl. When it is empty, only the table
                    ' names are printed.
                    If InObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                        API_PRINT_NORMAL_Line_Full()
                        API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                        API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                        API_PRINT_NORMAL_Line_Full()

                        rows_count = datatbl.Rows.Count

                        For iNDEX = 0 To rows_count - 1
                            PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(datatbl.Rows(iNDEX).Item("PDV"))
                            Pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(datatbl.Rows(iNDEX).Item("PNP"))
                            NettoOSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(datatbl.Rows(iNDEX).Item("OSNOVICA"))
                            TotalPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(datatbl.Rows(iNDEX).Item("TOTAL"))

                            name_pdv = mod_convert_data_DB_To_APP_Get_TEXT(datatbl.Rows(iNDEX).Item("gpdv_name"))
                            name_pnp = mod_convert_data_DB_To_APP_Get_TEXT(datatbl.Rows(iNDEX).Item("gpnp_name"))
                            name_Combined = mod_public_Get_CombinedPorezName(name_pdv, name_pnp)

                            API_PRINT_NORMAL_LeftAndRight_Smart(name_Combined, NettoOSNOVICA.ToString("####,##0.00"))
                            API_PRINT_NORMAL_3_Columns_RightAlign(PDV.ToString("####,##0.00"), Pnp.ToString("####,##0.00"), TotalPrice.ToString("####,##0.00"))
                        Next
                    End If
                Next

            End If

            'Kraj
            '************************************************************************************************************************************************************
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer line prints only when the layout config enables it, preceded by one
                ' blank line.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' The feed is sent before the cut command. The interface closes only after both are
            ' sent.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The numeric literal is concatenated ahead of the exception text. The other method
            ' uses a different literal, so log entries show which report failed. The interface is
            ' closed here too, because the close on the normal path was skipped.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(4764654616 & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try


    End Sub
    ''' <summary>
    ''' Prints the sales-by-hour report: one two-line entry per row of ResList_Dview, in the view's
    ''' current order, between the same header and footer frame as the daily report.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_PRODAJA_PO_SATIMA(InObj As cls_izvj_Rest_PRODAJA_PO_SATIMA)

        Dim HourPeriod As String = ""
        Dim TotalCount As Integer = 0
        Dim TotalPrice As Double = 0
        Dim Percent As String = ""

        ' RecizRec is the loop index into ResList_Dview; rows are reached by position, so the
        ' view's sort decides the print order.
        Dim RecizRec As Integer

        Try

            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP,
                                2,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PRODAJA_PO_SATIMA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PRODAJA_PO_SATIMA_2)

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))

            ' SortBy_Description is printed as supplied so the reader knows how the rows below are
            ' ordered. This method does not sort.
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.ResList_Dview.Count)


            ' With an empty view only the captions and an entry count of 0 are printed, then the
            ' footer, feed and cut.
            If InObj.ResList_Dview.Count <> 0 Then

                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_PERIOD, str_PRINT_GR_HEAD_UKUPNO)
                ' The empty first column shifts the receipt count and percent to the second and
                ' third columns, under the period/total line.
                API_PRINT_NORMAL_3_Columns("", str_PRINT_GR_HEAD_BR_RACUNA, str_PRINT_GR_HEAD_POSTOTAK)
                API_PRINT_NORMAL_Line_Full()

                For RecizRec = 0 To InObj.ResList_Dview.Count - 1

                    HourPeriod = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResList_Dview(RecizRec).Item("Hour_Period"))
                    ' "BR_RACUNA" is read as an integer and printed with a plain ToString, without
                    ' the amount pattern.
                    TotalCount = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.ResList_Dview(RecizRec).Item("BR_RACUNA"))
                    TotalPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResList_Dview(RecizRec).Item("Total"))
                    ' Percent_String arrives already formatted as text and is printed as-is, so
                    ' its precision and symbol come from the data source.
                    Percent = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResList_Dview(RecizRec).Item("Percent_String"))

                    ' This report uses API_PRINT_NORMAL_LeftAndRight rather than the _Smart
                    ' variant used by the daily report.
                    API_PRINT_NORMAL_LeftAndRight(HourPeriod, TotalPrice.ToString("####,##0.00"))
                    API_PRINT_NORMAL_3_Columns("", TotalCount.ToString(), Percent)

                    ' A full line closes each hour entry, so the last entry is followed by a
                    ' separator before the footer.
                    API_PRINT_NORMAL_Line_Full()
                Next
            End If

            'Footer
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            ' As in the daily report, the paper is fed, then cut, then the interface is closed.
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' A distinct numeric tag precedes this report's exception text. The interface is
            ' closed here because the normal close above was skipped.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(4742521235 & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub


End Class
