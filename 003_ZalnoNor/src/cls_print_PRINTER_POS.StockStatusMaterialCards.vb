' Prints four stock reports on the receipt printer, each built only from the report object passed
' in. Every method follows the same order: open the print interface, reset, an optional logo, the
' shared header, an optional print time, report captions and filters, a table of rows read by
' column name from a DataView or DataTable, totals, an optional footer, then feed, cut and close.
' On any exception the method logs its own numeric code with the exception text and closes the
' interface, so a failed print does not leave it open.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Linq
Imports System.IO.Ports

Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints the detailed stock state as of InObj.DateEnd. There is one table row per entry of
    ''' ResultListDView_STANJE_SKLADISTA, showing the name, the minimum quantity and the quantity on
    ''' hand, followed by InObj.Total.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO(ByVal InObj As cls_sklad_REPORT_Stanje_Detaljno)
        Try
            ' kol_min_display holds either the formatted minimum quantity or "-". It is set on
            ' every pass, so no value carries over from the previous row.
            Dim str_sir_naziv As String, kol_min As Double, kol_min_display As String, kol_na_skl As Double
            Dim b_x As Integer = 0

            ' The interface must be opened before any API_PRINT call. Every path out of this
            ' method, including the Catch, ends with StartOption_PRINT_INTERFACE_CLOSE.
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            ' The logo is sent only when the layout config enables it. The argument 2 and the
            ' configured width and height are passed through unchanged.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, _
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, _
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER() 'ISPIS HEADER

            'VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The print time is the current clock, not the report date, so two prints of the
                ' same report differ here.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '***********************************************************************************

            'HEADER SPECIFIC
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_STANJE_SKLADISTA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_STANJE_SKLADISTA_2)

            API_PRINT_BOLD_1_Centered(str_PRINT_NaDan)
            ' The report date is printed with hours and minutes, unlike the period report, which
            ' prints dates only.
            API_PRINT_BOLD_1_Centered(InObj.DateEnd.ToString("dd.MM.yyyy HH:mm"))
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            ' Each optional filter line is printed only when its text is non-empty. An empty
            ' string means that filter is left out of the printout.
            If InObj.Filter_Search_Text <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_SEARCH_TEXT & " " & InObj.Filter_Search_Text)
            End If
            ' The row count is printed even when it is zero. In that case the table below is
            ' skipped but the total is still printed.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.ResultListDView_STANJE_SKLADISTA.Count)

            If InObj.Filter_Main_Description <> "" Then
                API_PRINT_NORMAL_Centered(str_PT_FILTER & " " & InObj.Filter_Main_Description)
            End If
            If InObj.Filter_GrupaSirovina <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_GRUPA_SIROVINA & " " & InObj.Filter_GrupaSirovina)
            End If
            If InObj.Filter_KategorijaSirovina <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_KATEGORIJA_SIROVINA & " " & InObj.Filter_KategorijaSirovina)
            End If
            '***********************************************************************************


            If InObj.ResultListDView_STANJE_SKLADISTA.Count <> 0 Then
                ' The table is framed by full-width rules above and below the column headings and
                ' after the last row. It appears only when there are rows.
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_SIROVINA, _
                                           str_PRINT_GR_HEAD_KOL_MIN, _
                                           str_PRINT_GR_HEAD_KOL_NA_SKLADISTU)
                API_PRINT_NORMAL_Line_Full()

                ' Rows are read by index. Each cell is fetched by column name and converted
                ' through the mod_convert helpers before formatting.
                For b_x = 0 To InObj.ResultListDView_STANJE_SKLADISTA.Count - 1
                    str_sir_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResultListDView_STANJE_SKLADISTA.Item(b_x).Item("SirName"))
                    kol_min = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultListDView_STANJE_SKLADISTA.Item(b_x).Item("SirMinKolicina"))
                    kol_na_skl = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultListDView_STANJE_SKLADISTA.Item(b_x).Item("KolicinaNaSkladistu"))

                    ' A minimum of -1 is treated as "no minimum" and printed as "-". Any other
                    ' value gets four decimals; with a comma group separator, for example, 1234.5
                    ' prints as "1,234.5000". The separators come from the current culture.
                    If kol_min <> -1 Then
                        kol_min_display = kol_min.ToString("####,##0.0000")
                    Else
                        kol_min_display = "-"
                    End If

                    ' The quantity on hand is always printed with four decimals, with no special
                    ' case for -1, unlike the minimum.
                    API_PRINT_NORMAL_3_Columns(str_sir_naziv, _
                                               kol_min_display, _
                                               kol_na_skl.ToString("####,##0.0000"))
                Next b_x

                API_PRINT_NORMAL_Line_Full()
            End If

            'UKUPNO ISPOD/NA
            API_PRINT_NORMAL_Enter()
            ' The total uses two decimals while row quantities use four, so the total is not meant
            ' to be checked against the printed rows digit for digit.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Total.ToString("####,##0.00"))
            '***********************************************************************************

            'FOOTER PRINT LINES
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' The footer text is printed only when the layout config enables it, preceded by a
                ' blank line.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            '***********************************************************************************

            API_PRINT_NORMAL_Enter_Feed()
            ' The paper is fed before the cut, and the interface is closed only after the cut has
            ' been sent.
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The code string identifies this method in the error log. The interface is closed
            ' again here because the exception may have skipped the close above.
            mod_log_ErrorFileWrite("476555229" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints one item's card: item details, opening values, the entries of the period, closing
    ''' values, and the totals in and out. Each period entry takes two printed lines.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_MAT_KARTICA_SIROVINE(ByVal InObj As cls_sklad_REPORT_Sirovina_Info_Full)
        Try
            ' row_datum is a Date, so the text read from the Datum column is converted to a date
            ' before it is formatted.
            Dim b_x As Integer = 0, row_name As String, row_datum As Date, row_kolicina As Double, row_stanje As Double

            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, _
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, _
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER() 'ISPIS HEADER

            'VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '***********************************************************************************


            'HEADER SPECIFIC
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_MAT_KARTICA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_MAT_KARTICA_2)
            ' Name and category are always printed. The unit line is skipped when the unit is
            ' empty, and the group line is skipped when GrupaSir_ID is -1.
            API_PRINT_NORMAL(str_PRINT_NAZIV_SIROVINE & " " & InObj.SirovinaObj.Naziv)
            If InObj.SirovinaObj.JMJ <> "" Then
                API_PRINT_NORMAL(str_PRINT_JMJ & " " & InObj.SirovinaObj.JMJ)
            End If
            API_PRINT_NORMAL(str_PRINT_KATEGORIJA & " " & InObj.SirovinaObj.Kategorija_Naziv)
            If InObj.SirovinaObj.GrupaSir_ID <> -1 Then
                API_PRINT_NORMAL(str_PRINT_GRUPA_SIROVINA & " " & InObj.SirovinaObj.GrupaSir_Naziv)
            End If

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_Caption_POCETNE_VRIJEDNOSTI)
            ' Quantities use three decimals and prices and values use two. For example, 1234.5
            ' prints as "1,234.500" here and as "1,234.50" on the next two lines, with separators
            ' taken from the current culture.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POC_STANJE_SKLADISTA, InObj.v_kartica_Start_KOLICINA.ToString("###,##0.000"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POC_SREDNJA_CIJENA_JMJ, InObj.v_kartica_Start_CIJENA_PROSJECNA.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POC_FIN_VRIJ_SKLADISTA, InObj.v_kartica_Start_UKUPNO.ToString("####,##0.00"))

            API_PRINT_NORMAL_Enter()
            ' The entry count is printed before the table, even when it is zero.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.DTable_KARTICA_SIROVINE_PERIOD.Rows.Count)

            If InObj.DTable_KARTICA_SIROVINE_PERIOD.Rows.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()
                ' The heading uses two lines to match the two-line rows: type with date, then
                ' quantity and balance right-aligned.
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_TIP & "     (" & str_PRINT_GR_HEAD_NADNEVAK & ")")
                API_PRINT_NORMAL_3_Columns_RightAlign("", str_PRINT_GR_HEAD_KOLICINA, str_PRINT_GR_HEAD_STANJE)
                API_PRINT_NORMAL_Line_Full()

                For b_x = 0 To InObj.DTable_KARTICA_SIROVINE_PERIOD.Rows.Count - 1
                    row_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DTable_KARTICA_SIROVINE_PERIOD.Rows(b_x).Item("RowTypeName"))
                    ' The Datum value goes through the text converter and is then assigned to a
                    ' Date variable, so it relies on implicit string-to-date conversion under the
                    ' current culture. Only the day part is printed.
                    row_datum = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DTable_KARTICA_SIROVINE_PERIOD.Rows(b_x).Item("Datum"))
                    row_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DTable_KARTICA_SIROVINE_PERIOD.Rows(b_x).Item("Doc_Kolicina"))
                    row_stanje = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DTable_KARTICA_SIROVINE_PERIOD.Rows(b_x).Item("Ukupno_Stanje"))
                    API_PRINT_NORMAL(row_name & "     (" & row_datum.ToString("dd.MM.yyyy") & ")")
                    ' The row's own quantity and the running balance from Ukupno_Stanje are both
                    ' printed with four decimals, while the opening and closing quantities use
                    ' three.
                    API_PRINT_NORMAL_3_Columns_RightAlign(" ", row_kolicina.ToString("####,##0.0000"), row_stanje.ToString("####,##0.0000"))
                Next
            End If

            ' The closing values and the totals below are printed even when the period has no
            ' entries.
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_Caption_ZAVRSNE_VRIJEDNOSTI)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAV_STANJE_SKLADISTA, InObj.v_kartica_End_KOLICINA.ToString("###,##0.000"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAV_SREDNJA_CIJENA, InObj.v_kartica_End_CIJENA_PROSJECNA.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAV_FIN_VRIJ_SKLADISTA, InObj.v_kartica_End_UKUPNO.ToString("####,##0.00"))

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_Caption_UKUPNE_VRIJEDNOSTI)
            ' Incoming quantity and value are followed by outgoing quantity and value. All four
            ' come from InObj and are not summed from the printed rows.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_NAB_KOL_JMJ, InObj.v_kartica_Ulaz_KOLICINA.ToString("###,##0.000"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_NAB_FIN_VRIJ, InObj.v_kartica_Ulaz_UKUPNO.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_UTROS_KOL, InObj.v_kartica_Izlaz_KOLICINA.ToString("###,##0.000"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_UTROS_FIN_NAB_VRIJ, InObj.v_kartica_Izlaz_UKUPNO.ToString("####,##0.00"))
            '***********************************************************************************

            API_PRINT_NORMAL_Enter()

            'FOOTER PRINT LINES
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            '***********************************************************************************

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' This is the log code for this method; the interface is then closed as in the other
            ' reports.
            mod_log_ErrorFileWrite("476550010" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the procured and consumed quantities per item for the period DateStart to DateEnd,
    ''' then the financial totals for procurement and consumption.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE(ByVal InObj As cls_sklad_REPORT_Nabava_Utrosak_Sirovine)
        Try
            Dim str_sir_naziv As String, str_kategorija As String

            Dim kol_nab As Double, kol_uts As Double

            Dim b_x As Integer = 0

            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, _
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, _
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER() 'ISPIS HEADER

            'VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '***********************************************************************************

            'HEADER SPECIFIC
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NABAVA_UTROSAK_SIROVINA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NABAVA_UTROSAK_SIROVINA_2)

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' The period is printed as the two dates joined by "-", without times.
            API_PRINT_BOLD_1_Centered(InObj.DateStart.ToString("dd.MM.yyyy") & "-" & InObj.DateEnd.ToString("dd.MM.yyyy"))
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            ' The category and group filter lines are printed only when their text is non-empty.
            If InObj.Filter_KategorijaSirovina <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_KATEGORIJA & " " & InObj.Filter_KategorijaSirovina)
            End If

            If InObj.Filter_GrupaSirovina <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_GRUPA & " " & InObj.Filter_GrupaSirovina)
            End If

            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.ResultDataView.Count)
            '***********************************************************************************


            If InObj.ResultDataView.Count <> 0 Then
                ' Each item takes two lines: the name on its own, then the procured and consumed
                ' quantities right-aligned in four decimals.
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_SIROVINA)
                API_PRINT_NORMAL_3_Columns_RightAlign("", str_PRINT_GR_HEAD_NABAVLJENO, str_PRINT_GR_HEAD_UTROSENO)
                API_PRINT_NORMAL_Line_Full()

                For b_x = 0 To InObj.ResultDataView.Count - 1
                    str_sir_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResultDataView(b_x).Item("si_ime"))
                    str_kategorija = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResultDataView(b_x).Item("sysk_name"))

                    kol_nab = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDataView(b_x).Item("kol_nabavljeno"))
                    kol_uts = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDataView(b_x).Item("kol_utroseno"))

                    API_PRINT_NORMAL(str_sir_naziv)
                    API_PRINT_NORMAL_3_Columns_RightAlign("", kol_nab.ToString("####,##0.0000"), kol_uts.ToString("####,##0.0000"))
                Next

            End If

            ' This rule closes the table when there are rows. When the list is empty, it is the
            ' only rule printed before the totals.
            API_PRINT_NORMAL_Line_Full()
            ' Both financial totals come from InObj with two decimals. They are printed even with
            ' no rows.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_FIN_NABAVA, InObj.Total_FinVrijednostNabave.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_FIN_UTROSAK, InObj.Total_UtrosenaFinVrijednost.ToString("####,##0.00"))

            API_PRINT_NORMAL_Enter()

            'FOOTER PRINT LINES
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            '***********************************************************************************

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' This is the log code for this method.
            mod_log_ErrorFileWrite("476550011" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints the items in Result_DView with their difference, then a summary of totals, matched
    ''' and unmatched counts, and the total difference split into its minus and plus parts.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_NEUSKLADENE_SIROVINE(ByVal InObj As cls_sklad_SERVIS_Neuskladene_Sirovine)
        Try
            Dim sirovina_naziv As String
            Dim v_razlika As Double
            Dim b_x As Integer = 0

            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, _
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, _
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER() 'ISPIS HEADER

            'VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '***********************************************************************************


            'HEADER SPECIFIC
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NEUSKLADENE)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_SIROVINE)

            ' The filter line is always printed here, even with an empty description, unlike the
            ' other reports, which skip empty filters.
            API_PRINT_NORMAL_Centered(str_PRINT_FILTER & " " & InObj.Filter_Main_Description)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.Result_DView.Count)
            '***********************************************************************************


            If InObj.Result_DView.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()
                ' The column headings use the same left-and-right layout as the rows, so names and
                ' differences line up under them.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_SIROVINE, str_PRINT_GR_HEAD_RAZLIKA)
                API_PRINT_NORMAL_Line_Full()

                For b_x = 0 To InObj.Result_DView.Count - 1
                    sirovina_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView(b_x).Item("si_ime"))
                    ' Count_RAZLIKA is printed per row with two decimals; its sign is kept as
                    ' read.
                    v_razlika = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView(b_x).Item("Count_RAZLIKA"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(sirovina_naziv, v_razlika.ToString("####,##0.00"))
                Next
            End If
            ' This rule is printed whether or not there were rows, so it separates the list, or
            ' the header lines, from the summary.
            API_PRINT_NORMAL_Line_Full()

            'SUMARNO DIO
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNA_NABAVA, InObj.Count_NABAVA.ToString("####,##0.00"))
            ' The summary values are taken from InObj as they are; none of them is recomputed from
            ' the printed rows.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNI_UTROSAK, InObj.Count_UTROSAK.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_STANJE_SKLADISTA, InObj.Count_STANJE_SKLADISTA.ToString("####,##0.00"))

            API_PRINT_NORMAL_Enter()
            ' The counts of unmatched and matched items use the same two-decimal format as the
            ' amounts, so a count of 7 prints as "7.00".
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NEUSKLADENE_SIROVINE, InObj.Count_SIROVINE_COUNT_NEUSKLADENI.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_USKLADENE_SIROVINE, InObj.Count_SIROVINE_COUNT_USKLADENI.ToString("####,##0.00"))

            API_PRINT_NORMAL_Enter()
            ' The total difference is printed in bold, followed by its minus and plus parts.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_RAZLIKA_UKUPNO, InObj.Count_RAZLIKA_TOTAL.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_RAZLIKA_MINUS, InObj.Count_RAZLIKA_MINUS.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_RAZLIKA_PLUS, InObj.Count_RAZLIKA_PLUS.ToString("####,##0.00"))


            'FOOTER PRINT LINES
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            '***********************************************************************************

            API_PRINT_NORMAL_Enter_Feed()
            ' As in the other reports, the cut is sent after the feed and before the interface is
            ' closed.
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' This is the log code for this method; the Catch closes the interface even when
            ' printing stopped partway.
            mod_log_ErrorFileWrite("5644944504" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

End Class
