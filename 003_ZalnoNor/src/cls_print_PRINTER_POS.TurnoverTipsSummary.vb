' Prints a combined financial report of turnover and tips on the receipt printer from one
' cls_izvj_Fin_PROMET_I_NAPOJNICE object whose totals, tables and data sets must already be filled
' in, since nothing is queried here. The single routine opens the print interface and resets the
' printer. It then writes fixed sections in order: heading and period, receipt range, turnover,
' tips, and turnover plus tips, each split by waiter, by payment type and by system payment type.
' It ends by feeding, cutting and closing the interface. Config flags decide whether the logo,
' print time, tax sections and footer appear, and the period type decides the period lines and the
' cash-in-till blocks. Option Strict Off is relied on for implicit conversions, such as reading a
' DataTable's Namespace string into a Double.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Partial Public Class cls_print_PRINTER_POS




    'FINANCIJSKO IZVJESCE - ZBIRNO - PROMET I NAPOJNICE
    Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PROMET_NAPOJNICE_ZBIRNO(in_OBJ As cls_izvj_Fin_PROMET_I_NAPOJNICE)
        ' The whole print runs inside one Try, so any exception stops the remaining sections, is
        ' logged, and still closes the interface opened on the next lines. Open and close
        ' therefore always pair, whether the print succeeds or fails.
        Try
            '--------
            'INITIALIZE
            '--------
            Call StartOption_PRINT_INTERFACE_OPEN()

            '-INIT
            Call API_PRINT_RESET()
            ' The logo is printed only when the layout config enables it, centred and scaled to
            ' the configured width and height, and before the shared header so it stays at the top
            ' of the slip.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, IMAGE_POSITION.CENTER, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT) 'PRINT LOGO
            Call MAIN_PRINT_HEADER()
            ' The print time uses pattern dd.MM.yyyy HH:mm, meaning a two-digit day and month, a
            ' four-digit year and a 24-hour clock, and is read from the local clock at print time
            ' rather than from the report object.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & DateAndTime.Now.ToString("dd.MM.yyyy HH:mm"))

            ' Two bold centred caption lines together form the report title, the general
            ' financial-report caption followed by the combined turnover-and-tips caption.
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_I_NAPOJNICA_ZBIRNO)

            ' The period line depends on the report type. A daily report prints one bold line with
            ' the single day. A date-range report prints bold dates without times. A time-range
            ' report prints at normal size with hours and minutes. There is no Case Else, so any
            ' other enum value prints no period line at all.
            Select Case in_OBJ.enum_PeriodType
                Case enum_Period_Type.DNEVNO
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))
                Case enum_Period_Type.PERIOD
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    ' Start and end are joined by a plain hyphen with no spaces. With the
                    ' dd.MM.yyyy pattern each date is 10 characters, so the line is 21 characters
                    ' wide.
                    Call API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))
                Case enum_Period_Type.VRIJEME
                    Call API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))
            End Select

            '---------
            'HEADER 2
            '---------
            Call API_PRINT_NORMAL_Enter()
            ' Each header pair prints a caption on the left and the value on the right of one
            ' line. The receipt count and the first and last receipt identifiers come preformatted
            ' from the report object, so no number formatting is applied here.
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull)

            '---------------------------
            'IZVJESTAJ PROMETA
            '---------------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Enter()
            ' Each main section banner is a bold centred caption between two full-width rule
            ' lines. The same pattern repeats for the tips and the turnover-plus-tips parts
            ' further down.
            Call API_PRINT_NORMAL_Line_Full()
            Call API_PRINT_BOLD_1_Centered(str_PRINT_IZVJESTAJ_PROMETA)
            Call API_PRINT_NORMAL_Line_Full()

            '---------
            'OSNOVICA
            '--------
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            '---------
            'POREZ
            '---------
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))

            ' Unlike the VAT line above it, the PNP line is not guarded by Config_SHOW_POREZI, so
            ' it prints even when taxes are hidden. The amounts use the pattern ####,##0.00: for
            ' example 1234.5 prints as 1,234.50 and 0 as 0.00, with separators following the
            ' current culture.
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            ' The overall turnover total is the only amount in this block printed in bold.
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            '---------------------------------
            'stanje gotovine u blagajni
            '---------------------------------
            If in_OBJ.enum_PeriodType = enum_Period_Type.DNEVNO Then
                ' The cash-in-till block prints only for daily reports. It shows the cash deposit
                ' and the total in the till, both already computed on the report object.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))
            End If


            '------------------------------------------------
            'PROMET PO KONOBARIMA
            '------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            ' The waiter section caption is printed even when the table is empty. In that case
            ' only the caption and blank lines appear, because the loop below is skipped.
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KONOBARIMA)
            Call API_PRINT_NORMAL_Enter()
            If in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count - 1
                    ' TOTAL is converted from Object to Double implicitly, which Option Strict Off
                    ' allows. The waiter name goes through mod_convert_data_DB_To_APP_Get_TEXT
                    ' before printing.
                    Dim local_Total As Double = in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows(i).Item("TOTAL")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows(i).Item("kn_name")), local_Total.ToString("####,##0.00"))
                Next
            End If

            '------------------------------------------------
            'VRSTE PLACANJA
            '------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            ' This section prints its caption only when the payment-type table has rows, so an
            ' empty table leaves just the blank line above.
            If in_OBJ.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0 Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_VRSTAMA_PLACANJA)
                Call API_PRINT_NORMAL_Enter()
                For i = 0 To in_OBJ.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count - 1
                    ' Here both amount and name pass through the DB-to-app conversion helpers
                    ' instead of a direct implicit cast, and each row becomes one line with the
                    ' payment name left and the total right.
                    Dim local_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i).Item("TOTAL"))
                    Dim local_NazivPlacanja As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i).Item("np_name"))

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(local_NazivPlacanja, local_Total.ToString("####,##0.00"))
                Next
            End If

            '------------------------------------------------
            'SYS VRSTE PLACANJA
            '------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            ' The system payment-type summary reads the long name column sypl_name_long, whereas
            ' the payment-type section above uses np_name.
            Call API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
            Call API_PRINT_NORMAL_Enter()
            If in_OBJ.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count - 1
                    Dim local_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i).Item("TOTAL"))
                    Dim local_NazivPlacanja As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i).Item("sypl_name_long"))

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(local_NazivPlacanja, local_Total.ToString("####,##0.00"))
                Next
            End If

            '-----------------------------------------------------------------------
            'PROMET PO KONOBARIMA I VRSTAMA PLACANJA
            '-----------------------------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KONOBARIMA_I_PLACANJIMA)
            Call API_PRINT_NORMAL_Enter()
            ' The per-waiter payment breakdown prints only when the waiter turnover table has
            ' rows.
            If in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0 Then
                Dim dset As System.Data.DataSet
                ' Config_FIN_KONOBARI_PLACANJA_INDEX chooses the source data set: 0 selects the
                ' details data set, and any other value selects the system data set. Either way,
                ' rows are read through the same np_name and TOTAL columns.
                If varConfig_PRINT_OPTIONS.Config_FIN_KONOBARI_PLACANJA_INDEX = 0 Then
                    dset = in_OBJ.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet
                Else
                    dset = in_OBJ.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet
                End If

                ' Each DataTable in the chosen data set is one block. Its TableName is printed as
                ' the block heading, and its Namespace property carries that block's total as
                ' text.
                For i = 0 To dset.Tables.Count - 1
                    Dim local_table As System.Data.DataTable = dset.Tables(i)
                    Dim local_tablename As String = dset.Tables(i).TableName
                    ' The Namespace string is converted to Double implicitly. The code that builds
                    ' the data set must therefore store a numeric string there, because a
                    ' non-numeric value raises an exception that ends the print in the Catch
                    ' block.
                    Dim local_ukupno As Double = dset.Tables(i).Namespace

                    ' The block heading with its total sits between two full-width rules, and the
                    ' payment lines of that block follow beneath it.
                    Call API_PRINT_NORMAL_Line_Full()
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(local_tablename, local_ukupno.ToString("####,##0.00"))
                    Call API_PRINT_NORMAL_Line_Full()

                    ' The inner loop prints one line per row of the current block, so a block with
                    ' no rows shows only its ruled heading.
                    For k = 0 To local_table.Rows.Count - 1
                        Dim NazivVrstePlacanja As String = mod_convert_data_DB_To_APP_Get_TEXT(local_table.Rows(k).Item("np_name"))
                        Dim tot_Stavka As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(local_table.Rows(k).Item("TOTAL"))

                        Call API_PRINT_NORMAL_LeftAndRight_Smart(NazivVrstePlacanja, tot_Stavka.ToString("####,##0.00"))
                    Next
                Next
            End If

            '------------------------------
            'REKAPITULACIJA POREZA
            '------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' Rows.Count is an Integer used as the If condition. With Option Strict Off it
                ' converts to Boolean, so any nonzero count prints the tax recap and zero skips
                ' it. The whole recap also depends on Config_SHOW_POREZI.
                If in_OBJ.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows.Count Then
                    Call API_PRINT_NORMAL_Enter()
                    Call API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    ' The recap header spans two printed lines, name and base on the first and
                    ' VAT, PNP and total right-aligned on the second, matching the two lines each
                    ' data row prints below.
                    Call API_PRINT_NORMAL_Line_Full()
                    '-naziv
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)

                    '-TABELA------------
                    Call API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    ' The rule under the header separates the column captions from the per-rate
                    ' rows.
                    Call API_PRINT_NORMAL_Line_Full()

                    For i = 0 To in_OBJ.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows.Count - 1
                        Dim local_porez_Pdv_Tot As Double
                        Dim local_porez_Pnp_Tot As Double
                        Dim local_porez_Osn_Tot As Double
                        Dim local_porez_Tot As Double
                        Dim local_PDV_NazivPoreza As String
                        Dim local_PNP_NazivPoreza As String
                        Dim local_CombinedNazivPoreza As String

                        ' The current recap row is taken once and each column is read from it by
                        ' name. The amounts go through the DOUBLE helper and the two tax group
                        ' names through the TEXT helper.
                        Dim local_row As DataRow = in_OBJ.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_DTable.Rows(i)

                        local_porez_Pdv_Tot = mod_convert_data_DB_To_APP_Get_DOUBLE(local_row("PDV"))
                        local_porez_Pnp_Tot = mod_convert_data_DB_To_APP_Get_DOUBLE(local_row("PNP"))
                        local_porez_Osn_Tot = mod_convert_data_DB_To_APP_Get_DOUBLE(local_row("OSNOVICA"))
                        local_porez_Tot = mod_convert_data_DB_To_APP_Get_DOUBLE(local_row("TOTAL"))
                        local_PDV_NazivPoreza = mod_convert_data_DB_To_APP_Get_TEXT(local_row("gpdv_name"))
                        local_PNP_NazivPoreza = mod_convert_data_DB_To_APP_Get_TEXT(local_row("gpnp_name"))

                        ' The VAT and PNP group names are merged into one label by
                        ' TXT_FORMAT_GetCombinedPorezName, so each recap row shows a single tax
                        ' name.
                        local_CombinedNazivPoreza = TXT_FORMAT_GetCombinedPorezName(local_PDV_NazivPoreza, local_PNP_NazivPoreza)

                        ' Each tax rate uses two lines: the combined name with its base, then VAT,
                        ' PNP and total in three right-aligned columns under the matching header
                        ' captions.
                        Call API_PRINT_NORMAL_LeftAndRight_Smart(local_CombinedNazivPoreza, local_porez_Osn_Tot.ToString("####,##0.00"))
                        Call API_PRINT_NORMAL_3_Columns_RightAlign(local_porez_Pdv_Tot.ToString("####,##0.00"), local_porez_Pnp_Tot.ToString("####,##0.00"), local_porez_Tot.ToString("####,##0.00"))

                    Next
                End If
            End If

            '------------------------------
            'UKUPNO PO POREZIMA
            '------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' DataView.Count is used as a condition in the same way as above: nonzero prints
                ' the per-tax totals and zero skips them. This section is also shown only when
                ' Config_SHOW_POREZI is on.
                If in_OBJ.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_UKUPNO_DView.Count Then
                    Call API_PRINT_NORMAL_Enter()
                    Call API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    Call API_PRINT_NORMAL_Line_Full()

                    '-naziv
                    Call API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    ' This summary uses the plain three-column layout, with name, base and tax on
                    ' one line per row, unlike the two-line layout of the recap above.
                    Call API_PRINT_NORMAL_Line_Full()

                    For i = 0 To in_OBJ.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_UKUPNO_DView.Count - 1
                        ' Rows are read through the DataView, not its table, so the order and any
                        ' filter set on the view decide what prints and in which order.
                        Dim local_row As DataRowView = in_OBJ.resObj_Fin_VRSTE_PLACANJA.RekapitulacijaPoreza_UKUPNO_DView(i)

                        Dim local_NazivPoreza As String = mod_convert_data_DB_To_APP_Get_TEXT(local_row("name"))
                        Dim local_OsnovicaPoreza As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(local_row("osnovica"))
                        Dim local_IznosPoreza As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(local_row("porez"))

                        Call API_PRINT_NORMAL_3_Columns(local_NazivPoreza, local_OsnovicaPoreza.ToString("####,##0.00"), local_IznosPoreza.ToString("####,##0.00"))
                    Next
                End If
            End If

            '------------------------------------------------
            'IZVJESTAJ NAPOJNICA
            '------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            ' The tips part of the report opens with two blank lines and the same ruled bold
            ' banner used for the turnover part.
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Line_Full()
            Call API_PRINT_BOLD_1_Centered(str_PRINT_IZVJESTAJ_NAPOJNICA)
            Call API_PRINT_NORMAL_Line_Full()

            '-----------
            'NAPOJNICE
            '-----------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_NAPOJNICE_PO_KONOBARIMA)
            Call API_PRINT_NORMAL_Enter()
            If in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count - 1
                    ' Tip totals per waiter are cast implicitly from the row's TOTAL column, and
                    ' names come from kn_name through the TEXT helper.
                    Dim local_Total As Double = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows(i).Item("TOTAL")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows(i).Item("kn_name")), local_Total.ToString("####,##0.00"))
                Next
            End If
            '-------------------
            'NAPOJNICE - PO PLACANJIMA - OSNOVNO
            '-------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_NAPOJNICE_PO_PLACANJIMA_OSNOVNO)
            Call API_PRINT_NORMAL_Enter()
            ' Tips by basic payment type list np_name with its total. The caption above is printed
            ' even when this table is empty.
            If in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count - 1
                    Dim local_Total As Double = in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(i).Item("TOTAL")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(i).Item("np_name")), local_Total.ToString("####,##0.00"))
                Next
            End If

            '-------------------
            'NAPOJNICE - PO PLACANJIMA - SYS
            '-------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_NAPOJNICE_PO_PLACANJIMA_SYS)
            Call API_PRINT_NORMAL_Enter()
            ' Tips by system payment type list the long name sypl_name_long with its total, one
            ' line per row.
            If in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count - 1
                    Dim local_Total As Double = in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(i).Item("TOTAL")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(i).Item("sypl_name_long")), local_Total.ToString("####,##0.00"))
                Next
            End If


            '--------------
            'NAPOJNICE PO KONOBARIMA I PLACANJIMA
            '---------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_NAPOJNICE_PO_KONOBARIMA_I_PLACANJIMA)
            Call API_PRINT_NORMAL_Enter()

            ' This loop has no row-count guard. An empty data set gives zero iterations, leaving
            ' only the caption, while each table still prints as a block with its TableName
            ' heading.
            For i = 0 To in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Count - 1
                Dim local_tablename As String = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).TableName
                ' As in the turnover breakdown, each table's Namespace text is read as that
                ' block's total through an implicit string-to-Double conversion.
                Dim local_ukupno As Double = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Namespace

                Call API_PRINT_NORMAL_Line_Full()
                Call API_PRINT_NORMAL_LeftAndRight_Smart(local_tablename, local_ukupno.ToString("####,##0.00"))
                Call API_PRINT_NORMAL_Line_Full()

                For k = 0 To in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Rows.Count - 1
                    ' Tip amounts per row are cast directly from TOTAL, and the label is the long
                    ' system payment name rather than np_name.
                    Dim tot_Stavka As Double = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Rows(k).Item("TOTAL")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(i).Rows(k).Item("sypl_name_long")), tot_Stavka.ToString("####,##0.00"))
                Next
            Next

            '------------------------------------------------
            'IZVJESTAJ PROMETA I NAPOJNICA
            '------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Line_Full()
            ' The third part of the report shows turnover and tips added together, with the same
            ' banner layout as the first two parts.
            Call API_PRINT_BOLD_1_Centered(str_PRINT_IZVJESTAJ_PROMETA_I_NAPOJNICA)
            Call API_PRINT_NORMAL_Line_Full()


            '---------------------------------
            'stanje gotovine u blagajni
            '---------------------------------
            If in_OBJ.enum_PeriodType = enum_Period_Type.DNEVNO Then
                ' The combined cash block, like the turnover one, appears only for daily reports.
                ' It repeats the cash deposit and then prints the combined till total from
                ' ukupno_UkupnoUKasi_PROMET_I_NAPOJNICE.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                ' The total-in-till caption is printed alone on its own line, and the next line
                ' pairs the combined-caption label with the amount.
                Call API_PRINT_NORMAL(str_PRINT_UKUPNO_U_KASI)
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PROMET_I_NAPOJNICE_ZBIRNO, in_OBJ.ukupno_UkupnoUKasi_PROMET_I_NAPOJNICE.ToString("####,##0.00"))

            End If

            '------------------------------------------------
            'PROMET I NAPOJNICE PO KONOBARIMA
            '------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_I_NAPOJNICE_PO_KONOBARIMA)
            Call API_PRINT_NORMAL_Enter()
            ' The combined turnover-and-tips per waiter uses the same one-line-per-row layout as
            ' the turnover and tips sections.
            If in_OBJ.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows.Count - 1
                    Dim local_Total As Double = in_OBJ.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows(i).Item("TOTAL")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows(i).Item("kn_name")), local_Total.ToString("####,##0.00"))
                Next
            End If

            '------------------------------------------------
            'VRSTE PLACANJA osnovno
            '------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_I_NAPOJNICE_PO_PLACANJIMA_OSNOVNO)
            Call API_PRINT_NORMAL_Enter()
            ' Combined totals by basic payment type come from the MAIN table and are labelled with
            ' np_name.
            If in_OBJ.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows.Count - 1
                    Dim local_Total As Double = in_OBJ.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows(i).Item("TOTAL")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows(i).Item("np_name")), local_Total.ToString("####,##0.00"))
                Next
            End If

            '------------------------------------------------
            'SYS VRSTE PLACANJA
            '------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_I_NAPOJNICE_PO_PLACANJIMA_SYS)
            Call API_PRINT_NORMAL_Enter()
            ' Combined totals by system payment type are labelled with sypl_name_long.
            If in_OBJ.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows.Count - 1
                    Dim local_Total As Double = in_OBJ.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows(i).Item("TOTAL")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows(i).Item("sypl_name_long")), local_Total.ToString("####,##0.00"))
                Next
            End If


            '-----------------------------------------------------------------------
            'PROMET I NAPOJNICE PO KONOBARIMA I VRSTAMA PLACANJA
            '-----------------------------------------------------------------------
            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_I_NAPOJNICE_PO_KONOBARIMA_I_PLACANJIMA)
            Call API_PRINT_NORMAL_Enter()
            ' The guard tests the turnover-per-waiter table, while the loop walks the combined
            ' details data set. An empty turnover table therefore skips this whole section even if
            ' the combined data set has tables.
            If in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0 Then
                For i = 0 To in_OBJ.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Count - 1
                    Dim local_table As System.Data.DataTable = in_OBJ.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(i)
                    Dim local_tablename As String = in_OBJ.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(i).TableName
                    ' Each combined block's total again comes from the table's Namespace string,
                    ' converted implicitly to Double.
                    Dim local_ukupno As Double = in_OBJ.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(i).Namespace

                    Call API_PRINT_NORMAL_Line_Full()
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(local_tablename, local_ukupno.ToString("####,##0.00"))
                    Call API_PRINT_NORMAL_Line_Full()

                    For k = 0 To local_table.Rows.Count - 1
                        Dim NazivVrstePlacanja As String = mod_convert_data_DB_To_APP_Get_TEXT(local_table.Rows(k).Item("np_name"))
                        Dim tot_Stavka As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(local_table.Rows(k).Item("TOTAL"))

                        Call API_PRINT_NORMAL_LeftAndRight_Smart(NazivVrstePlacanja, tot_Stavka.ToString("####,##0.00"))
                    Next
                Next
            End If

            '-------------------
            'footer PLAVO
            '------------------
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' The footer line prints only when the layout config's footer flag is on, after a
                ' blank line.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            '------------------
            'reset
            '------------------
            Call API_PRINT_NORMAL_Enter_Feed() 'ENTER_FEED
            ' The cut comes after the feed so the last printed lines clear the cutter before the
            ' paper is cut.
            Call API_PRINT_REZAC()

            '-------------------
            'PRINT FINITION
            '-------------------
            Call StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The log entry puts a fixed code before the full exception text. The interface is
            ' then closed here because the close call in the Try was skipped by the exception.
            Call mod_log_ErrorFileWrite("4098789443" & vbNewLine & ex.ToString)
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

End Class
