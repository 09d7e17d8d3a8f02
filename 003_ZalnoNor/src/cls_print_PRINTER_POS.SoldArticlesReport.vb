' Prints a sales report of sold articles on a POS receipt printer, reading everything from one
' report object that a caller has already filled with article views, per-category totals and tax
' recap tables. The single method opens the print interface, resets the printer and prints the
' logo, header, print time, caption and period. It then prints up to four category sections in a
' fixed order (PICE, HRANA, OSTALO, TRGOVINA), followed by grand totals and two tax summaries, and
' finishes with the footer, paper feed and API_PRINT_REZAC. Each section has the same shape: a
' title, an item count, a column header, one or two lines per article, section totals and an
' optional tax recap. Configuration flags decide between one-line and two-line rows, whether the
' article code is shown, and whether the PDV lines and recaps appear. The interface is closed on
' both the normal and the error path.
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_LOG_ERRORS
Imports BluePOS.mod_print_INTERFACE
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_TXT_extra
Partial Public Class cls_print_PRINTER_POS
#Region "IZVJESTAJ_MAT_PRODANI_ARTICLI"

    ''' <summary>
    ''' Builds the whole report from In_Obj and does no arithmetic of its own. Every total, count
    ''' and recap row printed here is read from the object exactly as supplied, so the caller must
    ''' fill the article views, the v_* totals and every RekapitulacijaPoreza table before calling.
    ''' A category whose article view is empty prints nothing at all, not even its title. The grand
    ''' totals block and the footer print whether or not any category had rows.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_MATERIJALNO_PRODANI_ARTIKLI(In_Obj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno)
        ' Wraps the entire print job so that any exception raised by data access or the printer
        ' calls is logged and the interface is still closed. Output already sent before the
        ' failure is not undone.
        Try

            ' Scratch variables shared by every loop below. Each row overwrites them in turn, so
            ' no value from one row or section is ever read by a later one.
            Dim I_armasterID As Integer = 0
            Dim str_ArticleName As String = ""
            Dim d_Price As Double = 0
            Dim d_Quantity As Double = 0
            Dim d_Total As Double = 0

            Dim d_PDV As Double = 0
            Dim d_PNP As Double = 0
            Dim d_OSNOVICA As Double = 0
            Dim d_TOTAL_POREZ As Double = 0
            Dim str_PDVNAME As String = ""
            Dim str_PNPNAME As String = ""
            Dim STR_Helper As String = ""
            Dim str_ArticlePROPERTY As String = ""

            ' Row index reused by every For loop in the method; each For resets it to 0.
            Dim I_ROW As Integer = 0

            ' Opens the print interface before any API_PRINT_* call. It is paired with
            ' StartOption_PRINT_INTERFACE_CLOSE at the end of the Try block and again in the Catch
            ' block, so every exit from this method closes it.
            StartOption_PRINT_INTERFACE_OPEN()

            ' The reset comes right after opening and before any content, so each later formatting
            ' call starts from whatever state the reset leaves.
            API_PRINT_RESET()

            '...ISPIS LOGA
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is printed only when the receipt layout config asks for it. It uses the
                ' configured bitmap, width and height, and comes before the header so it sits at
                ' the top of the slip.
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            '...ISPIS HEADER-A PODATAKA O RACUNU (NARUCILAC - NORMALNI RACUN ILI PROFORMA) 
            MAIN_PRINT_HEADER()

            '...vrijeme ispisa
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The time shown is the machine clock at the moment of printing, formatted as
                ' day.month.year hour:minute, and is unrelated to the report period.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & DateAndTime.Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'NAZIV IZVJESCA
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_MATERIJALO_IZVJESCE_1)
            ' The report title is printed as two separate bold lines from two caption strings.
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_MATERIJALO_IZVJESCE_2)

            ' Chooses how the report period is described. DNEVNO prints a single date from
            ' SelDate. PERIOD prints the start and end dates in bold. VRIJEME prints the start and
            ' end with hours and minutes in normal size. Any other enum value prints no period
            ' line.
            Select Case In_Obj.enum_PeriodType
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
                    ' Only SelDate is used for a daily report; SelDate_Start and SelDate_End are
                    ' ignored here.
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & In_Obj.SelDate.ToString("dd.MM.yyyy"))
                Case mod_CONSTANTS.Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(In_Obj.SelDate_Start.ToString("dd.MM.yyyy") & "-" & In_Obj.SelDate_End.ToString("dd.MM.yyyy"))
                ' Only this case adds HH:mm to the dates, because a time-bounded period needs the
                ' hour to be meaningful. It is also the only case that uses normal rather than
                ' bold text.
                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(In_Obj.SelDate_Start.ToString("dd.MM.yyyy HH:mm") & "-" & In_Obj.SelDate_End.ToString("dd.MM.yyyy HH:mm"))
            End Select
            ' The overall article count is taken from ArticlesDView_FULL, not computed from the
            ' four category views printed below.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & In_Obj.ArticlesDView_FULL.Count)
            'Podjela podatak po polju trazenja - 0-Sifarnik artikala/1-Program rada
            API_PRINT_NORMAL_Centered(In_Obj.SortBy_Description)


            '-------------------------------------------------------------PICE
            If In_Obj.ArticlesDView_PICE.Count Then

                ' The section is entered only when the PICE view has rows; VB converts the Integer
                ' Count to Boolean, so a count of 0 skips everything. The section opens with a
                ' blank line, a bold title and its own article count.
                API_PRINT_NORMAL_Enter()
                API_PRINT_BOLD_2_Centered(str_PRINT_PICE)
                API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & In_Obj.ArticlesDView_PICE.Count)
                '...zaglavlje izvjestaja
                API_PRINT_NORMAL_Line_Full()

                ' The column header must match the row layout chosen inside the loop. With
                ' 2_LINIJE on, each article takes two lines: name and quantity first, then price
                ' and amount indented by three spaces on both edges. With it off, everything goes
                ' on one four-column line. SIFRA_ARTIKALA adds the code column label in front of
                ' the name label.
                If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    Else
                        API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    End If
                Else
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        ' In the single-line layout the column order is name, price, quantity,
                        ' amount. This differs from the two-line layout, where quantity shares the
                        ' first line with the name.
                        API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                    Else
                        API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                    End If
                End If
                API_PRINT_NORMAL_Line_Full()

                ' Walks every row of the PICE view in its current order. Any sort or filter
                ' applied to the view by the caller therefore decides the print order.
                For I_ROW = 0 To In_Obj.ArticlesDView_PICE.Count - 1

                    ' Each cell is converted from its database value through the shared conversion
                    ' helpers. The article code column ar_sifra is read as an Integer and printed
                    ' joined to the name with a hyphen, for example code 15 and name Cola give
                    ' "15-Cola".
                    I_armasterID = mod_convert_data_DB_To_APP_Get_INTEGER(In_Obj.ArticlesDView_PICE(I_ROW).Item("ar_sifra"))
                    str_ArticleName = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_PICE(I_ROW).Item("ar_naziv"))
                    d_Price = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_PICE(I_ROW).Item("ar_cijena"))
                    d_Quantity = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_PICE(I_ROW).Item("Kolicina"))
                    d_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_PICE(I_ROW).Item("Total"))

                    ' PDV and PNP are read for every row, but the rows in this section print only
                    ' price, quantity and total; tax figures appear in the totals and recap below.
                    d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_PICE(I_ROW).Item("PDV"))
                    d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_PICE(I_ROW).Item("PNP"))

                    str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_PICE(I_ROW).Item("gpdv_name"))

                    ' The same two flags as in the header pick one of four row shapes, so header
                    ' and rows stay aligned whenever either flag changes.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                            ' Numbers use the "####,##0.00" pattern: a group separator and exactly
                            ' two decimals, with separators taken from the current culture. For
                            ' example, quantity 3 becomes "3.00" and a total of 1234.5 becomes
                            ' "1,234.50" in a culture that groups with commas.
                            API_PRINT_NORMAL_LeftAndRight(I_armasterID & "-" & str_ArticleName, d_Quantity.ToString("####,##0.00"))
                            API_PRINT_NORMAL_LeftAndRight("   " & d_Price.ToString("####,##0.00"), d_Total.ToString("####,##0.00") & "   ")
                        Else
                            API_PRINT_NORMAL_LeftAndRight(str_ArticleName, d_Quantity.ToString("####,##0.00"))
                            API_PRINT_NORMAL_LeftAndRight("   " & d_Price.ToString("####,##0.00"), d_Total.ToString("####,##0.00") & "   ")
                        End If
                    Else
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                            API_PRINT_NORMAL_4_Columns(I_armasterID & "-" & str_ArticleName, d_Price.ToString("####,##0.00"), d_Quantity.ToString("####,##0.00"), d_Total.ToString("####,##0.00"))
                        Else
                            API_PRINT_NORMAL_4_Columns(str_ArticleName, d_Price.ToString("####,##0.00"), d_Quantity.ToString("####,##0.00"), d_Total.ToString("####,##0.00"))
                        End If
                    End If
                Next
                ' Closes the article list before the section totals.
                API_PRINT_NORMAL_Line_Full()

                ' Section totals come from the precomputed v_PICE_* fields rather than from
                ' summing the rows above. If the object's totals and rows disagree, the slip shows
                ' both values as they are. PNP is always printed, while PDV appears only when
                ' SHOW_POREZI is on; the section total is printed in bold.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, In_Obj.v_PICE_OSNOVICA.ToString("####,##0.00"))
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, In_Obj.v_PICE_PDV.ToString("####,##0.00"))
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, In_Obj.v_PICE_PNP.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, In_Obj.v_PICE_TOTAL.ToString("####,##0.00"))

                'REKAPITULACIJA
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                    ' The tax recap prints only when taxes are enabled and the PICE recap table
                    ' has rows; an empty table suppresses the title and header too. Its header
                    ' takes two lines, tax name with base on the first and PDV, PNP and total
                    ' right-aligned on the second, matching the two lines printed for each recap
                    ' row.
                    If In_Obj.RekapitulacijaPoreza_DTable_PICE.Rows.Count Then
                        API_PRINT_NORMAL_Enter()
                        API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                        API_PRINT_NORMAL_Line_Full()
                        API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                        API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                        API_PRINT_NORMAL_Line_Full()
                        ' One recap entry per row of RekapitulacijaPoreza_DTable_PICE, reading the
                        ' PDV, PNP, OSNOVICA and TOTAL amounts and both tax group names.
                        For I_ROW = 0 To In_Obj.RekapitulacijaPoreza_DTable_PICE.Rows.Count - 1

                            d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_PICE.Rows(I_ROW).Item("PDV"))
                            d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_PICE.Rows(I_ROW).Item("PNP"))
                            d_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_PICE.Rows(I_ROW).Item("OSNOVICA"))
                            d_TOTAL_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_PICE.Rows(I_ROW).Item("TOTAL"))

                            str_PDVNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_PICE.Rows(I_ROW).Item("gpdv_name"))
                            str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_PICE.Rows(I_ROW).Item("gpnp_name"))

                            ' A single label is built from the PDV group name and the PNP group
                            ' name, so one recap line identifies the combination of the two taxes.
                            STR_Helper = TXT_FORMAT_GetCombinedPorezName(str_PDVNAME, str_PNPNAME)

                            ' Each recap row uses two lines: the label with its base on the left
                            ' and right edges, then PDV, PNP and total in three right-aligned
                            ' columns under the matching header.
                            API_PRINT_NORMAL_LeftAndRight_Smart(STR_Helper, d_OSNOVICA.ToString("####,##0.00"))
                            API_PRINT_NORMAL_3_Columns_RightAlign(d_PDV.ToString("####,##0.00"), d_PNP.ToString("####,##0.00"), d_TOTAL_POREZ.ToString("####,##0.00"))

                        Next
                        ' Closes the recap table; nothing is printed here when the table was
                        ' skipped.
                        API_PRINT_NORMAL_Line_Full()
                    End If
                End If

            End If

            '-------------------------------------------------------------HRANA
            If In_Obj.ArticlesDView_HRANA.Count Then

                ' The HRANA section follows the same layout and flags as PICE, reading from
                ' ArticlesDView_HRANA, the v_HRANA_* totals and RekapitulacijaPoreza_DTable_HRANA.
                ' It prints only when that view is non-empty.
                API_PRINT_NORMAL_Enter()
                API_PRINT_BOLD_2_Centered(str_PRINT_HRANA)
                API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & In_Obj.ArticlesDView_HRANA.Count)
                API_PRINT_NORMAL_Line_Full()
                If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    Else
                        API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    End If
                Else
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                    Else
                        API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                    End If
                End If
                API_PRINT_NORMAL_Line_Full()

                ' Same per-article row logic as the PICE loop. I_ROW and the scratch variables are
                ' simply reused.
                For I_ROW = 0 To In_Obj.ArticlesDView_HRANA.Count - 1

                    I_armasterID = mod_convert_data_DB_To_APP_Get_INTEGER(In_Obj.ArticlesDView_HRANA(I_ROW).Item("ar_sifra"))
                    str_ArticleName = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_HRANA(I_ROW).Item("ar_naziv"))
                    d_Price = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_HRANA(I_ROW).Item("ar_cijena"))
                    d_Quantity = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_HRANA(I_ROW).Item("Kolicina"))
                    d_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_HRANA(I_ROW).Item("Total"))

                    d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_HRANA(I_ROW).Item("PDV"))
                    d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_HRANA(I_ROW).Item("PNP"))

                    str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_HRANA(I_ROW).Item("gpdv_name"))

                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                            API_PRINT_NORMAL_LeftAndRight(I_armasterID & "-" & str_ArticleName, d_Quantity.ToString("####,##0.00"))
                            API_PRINT_NORMAL_LeftAndRight("   " & d_Price.ToString("####,##0.00"), d_Total.ToString("####,##0.00") & "   ")
                        Else
                            API_PRINT_NORMAL_LeftAndRight(str_ArticleName, d_Quantity.ToString("####,##0.00"))
                            API_PRINT_NORMAL_LeftAndRight("   " & d_Price.ToString("####,##0.00"), d_Total.ToString("####,##0.00") & "   ")
                        End If
                    Else
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                            API_PRINT_NORMAL_4_Columns(I_armasterID & "-" & str_ArticleName, d_Price.ToString("####,##0.00"), d_Quantity.ToString("####,##0.00"), d_Total.ToString("####,##0.00"))
                        Else
                            API_PRINT_NORMAL_4_Columns(str_ArticleName, d_Price.ToString("####,##0.00"), d_Quantity.ToString("####,##0.00"), d_Total.ToString("####,##0.00"))
                        End If
                    End If
                Next
                API_PRINT_NORMAL_Line_Full()

                ' HRANA totals come precomputed from the object, with PDV shown only when taxes
                ' are enabled.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, In_Obj.v_HRANA_OSNOVICA.ToString("####,##0.00"))
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, In_Obj.v_HRANA_PDV.ToString("####,##0.00"))
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, In_Obj.v_HRANA_PNP.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, In_Obj.v_HRANA_TOTAL.ToString("####,##0.00"))

                'REKAPITULACIJA
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                    ' The HRANA recap is shown only when taxes are on and its table is non-empty.
                    If In_Obj.RekapitulacijaPoreza_DTable_HRANA.Rows.Count Then
                        API_PRINT_NORMAL_Enter()
                        API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                        API_PRINT_NORMAL_Line_Full()
                        API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                        API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                        API_PRINT_NORMAL_Line_Full()

                        For I_ROW = 0 To In_Obj.RekapitulacijaPoreza_DTable_HRANA.Rows.Count - 1

                            d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_HRANA.Rows(I_ROW).Item("PDV"))
                            d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_HRANA.Rows(I_ROW).Item("PNP"))
                            d_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_HRANA.Rows(I_ROW).Item("OSNOVICA"))
                            d_TOTAL_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_HRANA.Rows(I_ROW).Item("TOTAL"))

                            str_PDVNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_HRANA.Rows(I_ROW).Item("gpdv_name"))
                            str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_HRANA.Rows(I_ROW).Item("gpnp_name"))

                            STR_Helper = TXT_FORMAT_GetCombinedPorezName(str_PDVNAME, str_PNPNAME)

                            API_PRINT_NORMAL_LeftAndRight_Smart(STR_Helper, d_OSNOVICA.ToString("####,##0.00"))
                            API_PRINT_NORMAL_3_Columns_RightAlign(d_PDV.ToString("####,##0.00"), d_PNP.ToString("####,##0.00"), d_TOTAL_POREZ.ToString("####,##0.00"))

                        Next
                        API_PRINT_NORMAL_Line_Full()
                    End If
                End If
            End If

            '------------------------------------------------------------- OSTALO
            If In_Obj.ArticlesDView_OSTALO.Count Then

                ' The OSTALO section mirrors PICE and HRANA, reading from ArticlesDView_OSTALO,
                ' the v_OSTALO_* totals and RekapitulacijaPoreza_DTable_OSTALO.
                API_PRINT_NORMAL_Enter()
                API_PRINT_BOLD_2_Centered(str_PRINT_OSTALO)
                API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & In_Obj.ArticlesDView_OSTALO.Count)
                API_PRINT_NORMAL_Line_Full()
                If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    Else
                        API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    End If

                Else
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)

                    Else
                        API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)

                    End If
                End If
                API_PRINT_NORMAL_Line_Full()

                ' Prints one or two lines per OSTALO article, chosen by the same two flags as the
                ' header above.
                For I_ROW = 0 To In_Obj.ArticlesDView_OSTALO.Count - 1

                    I_armasterID = mod_convert_data_DB_To_APP_Get_INTEGER(In_Obj.ArticlesDView_OSTALO(I_ROW).Item("ar_sifra"))
                    str_ArticleName = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_OSTALO(I_ROW).Item("ar_naziv"))
                    d_Price = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_OSTALO(I_ROW).Item("ar_cijena"))
                    d_Quantity = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_OSTALO(I_ROW).Item("Kolicina"))
                    d_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_OSTALO(I_ROW).Item("Total"))

                    d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_OSTALO(I_ROW).Item("PDV"))
                    d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_OSTALO(I_ROW).Item("PNP"))

                    str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_OSTALO(I_ROW).Item("gpdv_name"))

                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                            API_PRINT_NORMAL_LeftAndRight(I_armasterID & "-" & str_ArticleName, d_Quantity.ToString("####,##0.00"))
                            API_PRINT_NORMAL_LeftAndRight("   " & d_Price.ToString("####,##0.00"), d_Total.ToString("####,##0.00") & "   ")
                        Else
                            API_PRINT_NORMAL_LeftAndRight(str_ArticleName, d_Quantity.ToString("####,##0.00"))
                            API_PRINT_NORMAL_LeftAndRight("   " & d_Price.ToString("####,##0.00"), d_Total.ToString("####,##0.00") & "   ")
                        End If

                    Else
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                            API_PRINT_NORMAL_4_Columns(I_armasterID & "-" & str_ArticleName, d_Price.ToString("####,##0.00"), d_Quantity.ToString("####,##0.00"), d_Total.ToString("####,##0.00"))
                        Else
                            API_PRINT_NORMAL_4_Columns(str_ArticleName, d_Price.ToString("####,##0.00"), d_Quantity.ToString("####,##0.00"), d_Total.ToString("####,##0.00"))
                        End If

                    End If

                Next
                API_PRINT_NORMAL_Line_Full()

                ' OSTALO totals follow the same rule: PNP and the bold total always appear, PDV
                ' only with SHOW_POREZI.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, In_Obj.v_OSTALO_OSNOVICA.ToString("####,##0.00"))
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, In_Obj.v_OSTALO_PDV.ToString("####,##0.00"))
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, In_Obj.v_OSTALO_PNP.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, In_Obj.v_OSTALO_TOTAL.ToString("####,##0.00"))

                'REKAPITULACIJA
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                    ' The OSTALO recap is skipped when taxes are off or its table is empty.
                    If In_Obj.RekapitulacijaPoreza_DTable_OSTALO.Rows.Count Then
                        API_PRINT_NORMAL_Enter()
                        API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                        API_PRINT_NORMAL_Line_Full()
                        API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                        API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                        API_PRINT_NORMAL_Line_Full()
                        For I_ROW = 0 To In_Obj.RekapitulacijaPoreza_DTable_OSTALO.Rows.Count - 1

                            d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_OSTALO.Rows(I_ROW).Item("PDV"))
                            d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_OSTALO.Rows(I_ROW).Item("PNP"))
                            d_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_OSTALO.Rows(I_ROW).Item("OSNOVICA"))
                            d_TOTAL_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_OSTALO.Rows(I_ROW).Item("TOTAL"))

                            str_PDVNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_OSTALO.Rows(I_ROW).Item("gpdv_name"))
                            str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_OSTALO.Rows(I_ROW).Item("gpnp_name"))

                            STR_Helper = TXT_FORMAT_GetCombinedPorezName(str_PDVNAME, str_PNPNAME)

                            API_PRINT_NORMAL_LeftAndRight_Smart(STR_Helper, d_OSNOVICA.ToString("####,##0.00"))
                            API_PRINT_NORMAL_3_Columns_RightAlign(d_PDV.ToString("####,##0.00"), d_PNP.ToString("####,##0.00"), d_TOTAL_POREZ.ToString("####,##0.00"))

                        Next
                        API_PRINT_NORMAL_Line_Full()
                    End If
                End If
            End If

            '-------------------------------------------------------------TRGOVINA
            If In_Obj.ArticlesDView_TRGOVINA.Count Then

                ' TRGOVINA uses a different row layout from the other three sections. The first
                ' line of each article is always the four-column line. When 2_LINIJE is on, a
                ' second line shows the tax group, PDV and PNP for that article.
                API_PRINT_NORMAL_Enter()
                API_PRINT_BOLD_2_Centered(str_PRINT_TRGOVINA)
                API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & In_Obj.ArticlesDView_TRGOVINA.Count)
                '...zaglavlje izvjestaja
                API_PRINT_NORMAL_Line_Full()

                ' The first header line is always four columns here, whatever 2_LINIJE says; only
                ' SIFRA_ARTIKALA changes it.
                If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                    API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)

                Else
                    API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)

                End If
                ' With 2_LINIJE on, a second header line labels the per-article tax line. It is
                ' indented three spaces on the left and padded two spaces on the right to line up
                ' with the rows.
                If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                    API_PRINT_NORMAL_3_Columns("   " & str_PRINT_GR_HEAD_PDV_GRUPA, str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP & "  ")
                End If
                API_PRINT_NORMAL_Line_Full()

                For I_ROW = 0 To In_Obj.ArticlesDView_TRGOVINA.Count - 1

                    ' Besides price, quantity and total, this loop uses the row's PDV, PNP and the
                    ' value read from gpdv_name, all of which feed the optional second line.
                    I_armasterID = mod_convert_data_DB_To_APP_Get_INTEGER(In_Obj.ArticlesDView_TRGOVINA(I_ROW).Item("ar_sifra"))
                    str_ArticleName = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_TRGOVINA(I_ROW).Item("ar_naziv"))
                    d_Price = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_TRGOVINA(I_ROW).Item("ar_cijena"))
                    d_Quantity = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_TRGOVINA(I_ROW).Item("Kolicina"))
                    d_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_TRGOVINA(I_ROW).Item("Total"))

                    d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_TRGOVINA(I_ROW).Item("PDV"))
                    d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_TRGOVINA(I_ROW).Item("PNP"))

                    str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_TRGOVINA(I_ROW).Item("gpdv_name"))

                    ' The first line of every TRGOVINA article is the four-column line, with the
                    ' code-hyphen-name form when SIFRA_ARTIKALA is on.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        API_PRINT_NORMAL_4_Columns(I_armasterID & "-" & str_ArticleName, d_Price.ToString("####,##0.00"), d_Quantity.ToString("####,##0.00"), d_Total.ToString("####,##0.00"))

                    Else
                        API_PRINT_NORMAL_4_Columns(str_ArticleName, d_Price.ToString("####,##0.00"), d_Quantity.ToString("####,##0.00"), d_Total.ToString("####,##0.00"))

                    End If
                    ' The tax line appears only in two-line mode.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                        If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                            ' With taxes shown, the tax line prints the value read from gpdv_name,
                            ' the row's PDV and its PNP. For example, PDV 2.3 and PNP 0 print as
                            ' "2.30" and "0.00", keeping the same indentation as the header.
                            API_PRINT_NORMAL_3_Columns("   " & str_PNPNAME, d_PDV.ToString("####,##0.00"), d_PNP.ToString("####,##0.00") & "  ")
                        Else
                            ' With taxes hidden, the group and PDV columns print as dashes, but
                            ' PNP is still printed, matching the totals lines where PNP is never
                            ' hidden.
                            API_PRINT_NORMAL_3_Columns("   -", "-", d_PNP.ToString("####,##0.00") & "  ")
                        End If
                    End If
                Next
                API_PRINT_NORMAL_Line_Full()

                ' TRGOVINA totals come from the v_TRGOVINA_* fields, with the same PDV visibility
                ' rule as the other sections.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, In_Obj.v_TRGOVINA_OSNOVICA.ToString("####,##0.00"))
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, In_Obj.v_TRGOVINA_PDV.ToString("####,##0.00"))
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, In_Obj.v_TRGOVINA_PNP.ToString("####,##0.00"))
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, In_Obj.v_TRGOVINA_TOTAL.ToString("####,##0.00"))

                'REKAPITULACIJA
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                    ' The TRGOVINA recap is shown only when taxes are on and its table has rows.
                    If In_Obj.RekapitulacijaPoreza_DTable_TRGOVINA.Rows.Count Then
                        API_PRINT_NORMAL_Enter()
                        API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                        API_PRINT_NORMAL_Line_Full()
                        API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                        API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                        API_PRINT_NORMAL_Line_Full()
                        For I_ROW = 0 To In_Obj.RekapitulacijaPoreza_DTable_TRGOVINA.Rows.Count - 1

                            d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_TRGOVINA.Rows(I_ROW).Item("PDV"))
                            d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_TRGOVINA.Rows(I_ROW).Item("PNP"))
                            d_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_TRGOVINA.Rows(I_ROW).Item("OSNOVICA"))
                            d_TOTAL_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_TRGOVINA.Rows(I_ROW).Item("TOTAL"))

                            str_PDVNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_TRGOVINA.Rows(I_ROW).Item("gpdv_name"))
                            str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_TRGOVINA.Rows(I_ROW).Item("gpnp_name"))

                            STR_Helper = TXT_FORMAT_GetCombinedPorezName(str_PDVNAME, str_PNPNAME)

                            API_PRINT_NORMAL_LeftAndRight_Smart(STR_Helper, d_OSNOVICA.ToString("####,##0.00"))
                            API_PRINT_NORMAL_3_Columns_RightAlign(d_PDV.ToString("####,##0.00"), d_PNP.ToString("####,##0.00"), d_TOTAL_POREZ.ToString("####,##0.00"))

                        Next
                        API_PRINT_NORMAL_Line_Full()
                    End If
                End If
            End If

            '------------------------------------------------------------- UKUPNE VRIJEDNOSTI
            API_PRINT_NORMAL_Enter()
            ' The grand totals block always prints, even when every category section was skipped.
            ' In that case it shows whatever the caller stored in the v__T_O_T_A_L fields.
            API_PRINT_BOLD_2_Centered(str_PRINT_UKUPNE_VRIJEDNOSTI)
            API_PRINT_NORMAL_Enter()

            ' Grand totals are read from the object's v__T_O_T_A_L__* fields, not summed from the
            ' section totals printed above. PNP is always printed and PDV only when taxes are on.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, In_Obj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00"))
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, In_Obj.v__T_O_T_A_L__PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, In_Obj.v__T_O_T_A_L__PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, In_Obj.v__T_O_T_A_L.ToString("####,##0.00"))
            ' This blank line also serves as the gap before the full recap, which unlike the
            ' section recaps does not print its own leading blank line.
            API_PRINT_NORMAL_Enter()

            ' The combined recap over all categories uses RekapitulacijaPoreza_DTable_FULL, with
            ' the same two-line header and row layout as the section recaps.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                If In_Obj.RekapitulacijaPoreza_DTable_FULL.Rows.Count Then
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()
                    ' One recap entry per row of the full table, read and printed the same way as
                    ' in the sections.
                    For I_ROW = 0 To In_Obj.RekapitulacijaPoreza_DTable_FULL.Rows.Count - 1

                        d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_FULL.Rows(I_ROW).Item("PDV"))
                        d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_FULL.Rows(I_ROW).Item("PNP"))
                        d_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_FULL.Rows(I_ROW).Item("OSNOVICA"))
                        d_TOTAL_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_DTable_FULL.Rows(I_ROW).Item("TOTAL"))

                        str_PDVNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_FULL.Rows(I_ROW).Item("gpdv_name"))
                        str_PNPNAME = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_DTable_FULL.Rows(I_ROW).Item("gpnp_name"))

                        ' Same combined PDV and PNP label as the section recaps, here over all
                        ' categories.
                        STR_Helper = TXT_FORMAT_GetCombinedPorezName(str_PDVNAME, str_PNPNAME)

                        API_PRINT_NORMAL_LeftAndRight_Smart(STR_Helper, d_OSNOVICA.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(d_PDV.ToString("####,##0.00"), d_PNP.ToString("####,##0.00"), d_TOTAL_POREZ.ToString("####,##0.00"))

                    Next
                    API_PRINT_NORMAL_Line_Full()
                End If
            End If


            '...rekapitulacija poreza po porezima - vidi se ukupna OSNOVICA i POREZ
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The last tax summary lists each tax with its total base and tax amount, from
                ' RekapitulacijaPoreza_UKUPNO_DView. It is printed only when taxes are on and the
                ' view has rows.
                If In_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)
                    API_PRINT_NORMAL_Line_Full()
                    ' This table uses a single three-column line per tax (name, base, tax) with
                    ' the plain three-column call, unlike the two-line recaps above.
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
                    API_PRINT_NORMAL_Line_Full()

                    Dim str_NAME_POREZ As String
                    Dim d_OSNOVICA_POREZ As Double
                    Dim d_POREZ As Double
                    Dim I_ROW_POREZ As Integer
                    ' Uses its own variables and index, reading the name, osnovica and porez
                    ' columns of each row in the view's current order.
                    For I_ROW_POREZ = 0 To In_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count - 1

                        str_NAME_POREZ = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_UKUPNO_DView(I_ROW_POREZ).Item("name"))
                        d_OSNOVICA_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_UKUPNO_DView(I_ROW_POREZ).Item("osnovica"))
                        d_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_UKUPNO_DView(I_ROW_POREZ).Item("porez"))

                        ' One line per tax. No closing line is printed after the last row; the
                        ' footer or the feed follows directly.
                        API_PRINT_NORMAL_3_Columns(str_NAME_POREZ, d_OSNOVICA_POREZ.ToString("####,##0.00"), d_POREZ.ToString("####,##0.00"))

                    Next
                End If
            End If

            '...PLAVO_INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The optional footer text is separated from the report by a blank line and shown
                ' only when the receipt layout config enables it.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Paper is fed before API_PRINT_REZAC so that the last printed lines are past the
            ' print head when that call runs.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            ' Normal-path close, matching the open at the start of the Try block.
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' Logs a fixed numeric code followed by the full exception text, so this method's
            ' failures can be found in the error file.
            mod_log_ErrorFileWrite("474200011" & vbNewLine & ex.ToString)
            ' Closes the interface on the error path as well, since control never reaches the
            ' normal close once an exception is thrown.
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

#End Region

End Class
