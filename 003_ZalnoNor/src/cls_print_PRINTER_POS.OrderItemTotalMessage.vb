' Builds three kinds of order slips for a POS printer from order objects and the layout settings:
' one for a single article of one order, a combined slip listing an order's articles with a summed
' total, and a free-text message slip. Each public method runs the same sequence: open the print
' interface, reset, print a header, captions and order details, a table or message between
' full-width rules, optional footer lines, then feed, call API_PRINT_REZAC and close the
' interface. Layout choices come from the shared order-layout settings, while the register-name
' and footer flags come from the receipt-layout settings. Any exception is logged with a numeric
' code and the handler closes the interface, so it is closed on both the normal and the failing
' path.
Imports BluePOS.mod_CONVERT_DATA

Partial Public Class cls_print_PRINTER_POS

#Region "MAIN PRINT FUNCTIONS - NARUDZBA (MANAGEMENT) - posebna stavka"

    ''' <summary>
    ''' Prints one article of one order. in_NarudzbaList_Index picks the order from
    ''' In_ObjFull.NarudzbaList and in_Artikal_Index picks the row position in that order's
    ''' ArticleDTable. Both must be in range, otherwise the exception is logged and the slip is
    ''' never finished with feed and API_PRINT_REZAC.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_STAVKA(In_ObjFull As cls_man_NARUDZBA_Full, _
                                                     in_NarudzbaList_Index As Integer, _
                                                     in_Artikal_Index As Integer)

        Try

            '1. dohvati
            Dim NarudzbaLocal As cls_man_NARUDZBA_Item
            ' The order is fetched before the interface is opened, so a bad order index fails with
            ' nothing printed; the handler still calls the close routine.
            NarudzbaLocal = In_ObjFull.NarudzbaList.Item(in_NarudzbaList_Index)

            '2. PRINT
            StartOption_PRINT_INTERFACE_OPEN()

            ' The reset is sent right after opening and before any text, so every later style call
            ' starts from whatever state the reset leaves.
            API_PRINT_RESET()
            ' HEADER_NORMAL chooses between the two header routines here and on the message slip;
            ' the combined slip ignores it and always calls MAIN_PRINT_HEADER.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_HEADER_NORMAL = True Then
                MAIN_PRINT_HEADER_NORMAL()
            Else
                MAIN_PRINT_HEADER()
            End If

            ' Only the insert action gets the plain order caption; any other action type falls to
            ' the two-line cancel caption, not just an explicit cancel value.
            If NarudzbaLocal.str_ACTION_TYPE = str_LogOrders_INSERT Then
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD = True Then
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NARUDZBA)
                Else
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_NARUDZBA)
                End If

            Else
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD = True Then
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NARUDZBA_CANCEL_1)
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NARUDZBA_CANCEL_2)
                Else
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_NARUDZBA_CANCEL_1)
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_NARUDZBA_CANCEL_2)
                End If
            End If

            ' The total number and the daily number each need their flag on and a non-zero value,
            ' so a number of 0 prints no line even when enabled.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_UKUPNI = True Then
                If NarudzbaLocal.Broj_Total <> 0 Then
                    API_PRINT_BOLD_1_Centered(str_PRINT_SYS_BROJ & " " & NarudzbaLocal.Broj_Total)
                End If
            End If

            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_DNEVNI = True Then
                If NarudzbaLocal.Broj_Dnevni <> 0 Then
                    API_PRINT_BOLD_1_Centered(str_PRINT_DNEVNI_BROJ & " " & NarudzbaLocal.Broj_Dnevni)
                End If
            End If

            ' This flag is read from the receipt-layout settings, not the order ones, so changing
            ' it there affects this slip as well; an empty register name prints nothing.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KASA = True Then
                If NarudzbaLocal.Kasa_Name <> "" Then
                    API_PRINT_NORMAL(str_PRINT_KASA & " " & NarudzbaLocal.Kasa_Name)
                End If
            End If

            '-- mjesto isporuke (mjesto izdavanja)
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_LOKACIJA_ISPORUKE = 1 Then
                ' SHOW_LOKACIJA_ISPORUKE is a three-way setting: 1 prints the place in normal
                ' text, 2 in bold, any other value prints no place line. The name is printed even
                ' when empty.
                API_PRINT_NORMAL(str_PRINT_MJESTO_IZDAVANJA & " " & NarudzbaLocal.MjestoIzdavanja_Name)

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_LOKACIJA_ISPORUKE = 2 Then
                API_PRINT_BOLD_1(str_PRINT_MJESTO_IZDAVANJA & " " & NarudzbaLocal.MjestoIzdavanja_Name)
            End If

            '-- konobar oznaka
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA = 1 Then
                ' The waiter mark and the waiter name below follow the same 1 normal, 2 bold,
                ' otherwise hidden scheme, and neither checks for an empty value.
                API_PRINT_NORMAL(str_PRINT_KONOBAR_OZNAKA & " " & NarudzbaLocal.Konobar_Oznaka)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA = 2 Then
                API_PRINT_BOLD_1(str_PRINT_KONOBAR_OZNAKA & " " & NarudzbaLocal.Konobar_Oznaka)
            End If

            '-- konobar - ime
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME = 1 Then
                API_PRINT_NORMAL(str_PRINT_KONOBAR_NAME & " " & NarudzbaLocal.Konobar_Name)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME = 2 Then
                API_PRINT_BOLD_1(str_PRINT_KONOBAR_NAME & " " & NarudzbaLocal.Konobar_Name)
            End If

            ' An empty table name suppresses the table line whatever SHOW_STOL says; otherwise
            ' SHOW_STOL uses the same 1 normal, 2 bold scheme.
            If NarudzbaLocal.Stol_Name <> "" Then
                '-- stol naziv
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_STOL = 1 Then
                    API_PRINT_NORMAL(str_PRINT_STOL_NAZIV & " " & NarudzbaLocal.Stol_Name)
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_STOL = 2 Then
                    API_PRINT_BOLD_1(str_PRINT_STOL_NAZIV & " " & NarudzbaLocal.Stol_Name)
                End If
            End If

            '-- datum i vrijeme narudzbe
            API_PRINT_NORMAL(str_PRINT_NADNEVAK & " " & NarudzbaLocal.Vrijeme.ToString("dd.MM.yyyy HH:mm"))

            ' The date line above always prints, as day.month.four-digit year with a 24-hour
            ' clock. This rule opens the column-header block.
            API_PRINT_NORMAL_Line_Full()

            ' STAVKE_2_REDA and SHOW_CIJENA are Booleans, so there are exactly four layouts and
            ' this chain covers all of them. The row printing further down repeats the same
            ' four-way test, and both must stay in step so values sit under their headers. With
            ' prices, one-row mode prints four columns, and two-row mode puts the name alone above
            ' right-aligned price, quantity and amount.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, _
                                           str_PRINT_GR_HEAD_CIJENA, _
                                           str_PRINT_GR_HEAD_KOL, _
                                           str_PRINT_GR_HEAD_IZNOS)

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_NAZIV_ARTIKLA)
                API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_CIJENA, _
                                                      str_PRINT_GR_HEAD_KOL, _
                                                      str_PRINT_GR_HEAD_IZNOS)

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                ' Without prices only the name and quantity headers appear, side by side in
                ' one-row mode or on two lines in two-row mode.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, _
                                                    str_PRINT_GR_HEAD_KOL)

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_NAZIV_ARTIKLA)
                API_PRINT_NORMAL_RightAlign(str_PRINT_GR_HEAD_KOL)
            End If

            API_PRINT_NORMAL_Line_Full()


            Dim ADRArticleLocal As DataRow
            ' The row comes from the same order item as NarudzbaLocal. An out-of-range article
            ' index throws here, after the header and captions have already been sent, and the
            ' handler then logs and closes without feed or API_PRINT_REZAC.
            ADRArticleLocal = In_ObjFull.NarudzbaList.Item(in_NarudzbaList_Index).ArticleDTable.Rows(in_Artikal_Index)

            Dim Artikal_naziv As String
            Dim Napomena As String
            Dim Kolicina As Double
            Dim Cijena As Double
            Dim Iznos As Double

            ' These are the ns_ columns of the order's article table, read through the shared
            ' conversion helpers. The combined slip reads wkss_ columns from a different table, so
            ' names cannot be copied between the two methods.
            Artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(ADRArticleLocal.Item("ar_naziv"))
            Napomena = mod_convert_data_DB_To_APP_Get_TEXT(ADRArticleLocal.Item("ns_napomena"))
            Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(ADRArticleLocal.Item("ns_kolicina"))
            Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ADRArticleLocal.Item("ns_ar_cijena"))
            Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(ADRArticleLocal.Item("ns_iznos"))


            ' Numbers use the custom format ####,##0.00, which gives digit grouping, at least one
            ' integer digit and exactly two decimals. For example 1234.5 becomes 1,234.50 and 0
            ' becomes 0.00, with separators taken from the current culture.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                API_PRINT_NORMAL_4_Columns(Artikal_naziv, _
                                           Cijena.ToString("####,##0.00"), _
                                           Kolicina.ToString("####,##0.00"), _
                                           Iznos.ToString("####,##0.00"))

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                API_PRINT_NORMAL(Artikal_naziv)
                API_PRINT_NORMAL_3_Columns_RightAlign(Cijena.ToString("####,##0.00"), _
                                                      Kolicina.ToString("####,##0.00"), _
                                                      Iznos.ToString("####,##0.00"))

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                ' FONT_STAVKI matters only in the two price-less layouts: 2 selects bold size 1, 3
                ' selects bold size 2, and any other value normal text. The priced layouts always
                ' print in normal text.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                    API_PRINT_BOLD_1_LeftAndRight_Smart(Artikal_naziv, Kolicina.ToString("####,##0.00"))

                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                    API_PRINT_BOLD_2_LeftAndRight_Smart(Artikal_naziv, Kolicina.ToString("####,##0.00"))

                Else
                    API_PRINT_NORMAL_LeftAndRight_Smart(Artikal_naziv, Kolicina.ToString("####,##0.00"))
                End If

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                    API_PRINT_BOLD_1(Artikal_naziv)
                    API_PRINT_BOLD_1_RightAlign(Kolicina.ToString("####,##0.00"))

                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                    API_PRINT_BOLD_2(Artikal_naziv)
                    API_PRINT_BOLD_2_RightAlign(Kolicina.ToString("####,##0.00"))

                Else
                    API_PRINT_NORMAL(Artikal_naziv)
                    API_PRINT_NORMAL_RightAlign(Kolicina.ToString("####,##0.00"))
                End If
            End If


            ' A non-empty note prints after the row with a dash prefix, wrapped by the multiline
            ' call. It uses the FONT_STAVKI size even in priced layouts, where the row itself was
            ' printed in normal text.
            If Napomena <> "" Then
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                    API_PRINT_BOLD_1_Multiline("----  " & Napomena)

                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                    API_PRINT_BOLD_2_Multiline("----  " & Napomena)

                Else
                    API_PRINT_NORMAL_Multiline("----  " & Napomena)
                End If
            End If

            ' The notice string is printed centred after a blank line, only when prices are shown
            ' on the slip.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Multiline_Centered(str_PRINT_OVO_NIJE_FISKALIZIRANI_RACUN)
            End If


            ' This optional bottom space is three blank lines, placed before the footer.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_EXTRA_SPACE_ON_BOTTOM = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
            End If

            '-- footer (plavo info)
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer flag is also read from the receipt-layout settings; when it is on, a
                ' blank line and the centred footer string are printed.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' The feed comes first and API_PRINT_REZAC second, and closing the interface follows.
            ' All three methods end in this same order.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' ex.ToString adds the exception type, message and stack trace after the numeric code.
            ' Closing here keeps the interface from staying open after a failed job.
            mod_log_ErrorFileWrite("474200038" & vbNewLine & ex.ToString)

            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

#End Region


#Region "MAIN PRINT FUNCTIONS - NARUDZBA (MANAGEMENT) - ukupna"

    ''' <summary>
    ''' Prints one combined slip for the whole order object, with one line per row of its article
    ''' table, optional prices with a summed total, an optional order note and optional signature
    ''' space. It uses the UKUPNA variants of the layout flags, but shares the caption-bold, waiter
    ''' and table settings with the single-article slip.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_UKUPNA(In_Obj As cls_man_NARUDZBA_Full)

        Try
            '2. PRINT
            StartOption_PRINT_INTERFACE_OPEN()

            API_PRINT_RESET()
            MAIN_PRINT_HEADER()

            ' KONTROLNI_ISPIS swaps the combined-order caption for a two-line caption. NASLOV_BOLD
            ' then sets the size in either case.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_NASLOV_KONTROLNI_ISPIS = True Then
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD = True Then
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_KONTROLNI)
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_ISPIS)
                Else
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_KONTROLNI)
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_ISPIS)
                End If
            Else
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD = True Then
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_UKUPNA_NARUDZBA)
                Else
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_UKUPNA_NARUDZBA)
                End If
            End If

            ' This slip prints no register name, place or order numbers; it starts the details
            ' directly with the waiter mark, under the same 1 normal, 2 bold scheme.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA = 1 Then
                API_PRINT_NORMAL(str_PRINT_KONOBAR_OZNAKA & " " & In_Obj.Konobar_Oznaka)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA = 2 Then
                API_PRINT_BOLD_1(str_PRINT_KONOBAR_OZNAKA & " " & In_Obj.Konobar_Oznaka)
            End If

            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME = 1 Then
                API_PRINT_NORMAL(str_PRINT_KONOBAR_NAME & " " & In_Obj.Konobar_Name)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME = 2 Then
                API_PRINT_BOLD_1(str_PRINT_KONOBAR_NAME & " " & In_Obj.Konobar_Name)
            End If

            If In_Obj.Stol_Name <> "" Then
                '-- stol naziv
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_STOL = 1 Then
                    API_PRINT_NORMAL(str_PRINT_STOL_NAZIV & " " & In_Obj.Stol_Name)
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_STOL = 2 Then
                    API_PRINT_BOLD_1(str_PRINT_STOL_NAZIV & " " & In_Obj.Stol_Name)
                End If
            End If

            '-- datum i vrijeme narudzbe
            API_PRINT_NORMAL(str_PRINT_NADNEVAK & " " & In_Obj.Vrijeme.ToString("dd.MM.yyyy HH:mm"))

            API_PRINT_NORMAL_Line_Full()

            ' The same four layouts as the single slip, written as nested tests.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA = False Then
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA = True Then
                    API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_UKUPNO)
                Else
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                End If
            Else
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA = True Then
                    API_PRINT_NORMAL(str_PRINT_GR_HEAD_NAZIV_ARTIKLA)
                    ' In the two-row priced layout, plain three columns are used with five leading
                    ' spaces on the first column. The row values get the same padding, so header
                    ' and values stay aligned only while both are changed together.
                    API_PRINT_NORMAL_3_Columns("     " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_UKUPNO)
                Else
                    API_PRINT_NORMAL(str_PRINT_GR_HEAD_NAZIV_ARTIKLA)
                    API_PRINT_NORMAL_RightAlign(str_PRINT_GR_HEAD_KOL)
                End If
            End If

            API_PRINT_NORMAL_Line_Full()


            Dim ADT_Articles As DataTable

            ' With grouping on, the rows come from Get_Narudzba_Ukupna_GRUPIRANE_STAVKE; otherwise
            ' the full article table is used as it stands. Either table must have ar_naziv and the
            ' wkss_ columns read in the loop.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_GRUPIRANJE_STAVKI = True Then
                ADT_Articles = In_Obj.Get_Narudzba_Ukupna_GRUPIRANE_STAVKE()
            Else
                ADT_Articles = In_Obj.OtvRacun_ArticleDTable_Full
            End If


            Dim Artikal_naziv As String
            Dim Kolicina As Double
            Dim Cijena As Double
            Dim Iznos As Double
            Dim Napomena As String


            ' UkupniIznos starts at 0, the default for Double, and adds each row's stored amount
            ' rather than price times quantity. For example, rows with amounts 12.50 and 7.00 give
            ' 19.50, and an empty table gives 0.00.
            Dim UkupniIznos As Double

            For Each ADRArticleLocal As DataRow In ADT_Articles.Rows()

                Artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(ADRArticleLocal("ar_naziv"))
                Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(ADRArticleLocal("wkss_kolicina"))
                Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ADRArticleLocal("wkss_cijena"))
                Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(ADRArticleLocal("wkss_iznos"))
                Napomena = mod_convert_data_DB_To_APP_Get_TEXT(ADRArticleLocal("wkss_nar_napomena"))

                '-- ukupni iznos (zbroj jer ova dt sadrzi samo izdane artikle - za COUNT)
                UkupniIznos = UkupniIznos + Iznos

                ' Rows are printed in normal text only; FONT_STAVKI is not used on this slip.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA = False Then
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA = True Then
                        API_PRINT_NORMAL_4_Columns(Artikal_naziv, Cijena.ToString("####,##0.00"), Kolicina.ToString("####,##0.00"), Iznos.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_LeftAndRight_Smart(Artikal_naziv, Kolicina.ToString("####,##0.00"))
                    End If
                Else
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA = True Then
                        API_PRINT_NORMAL(Artikal_naziv)
                        API_PRINT_NORMAL_3_Columns("     " & Cijena.ToString("####,##0.00"), Kolicina.ToString("####,##0.00"), Iznos.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL(Artikal_naziv)
                        API_PRINT_NORMAL_RightAlign(Kolicina.ToString("####,##0.00"))
                    End If
                End If

                '-- napomena
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKA_NAPOMENA = True Then
                    ' Item notes need both the UKUPNA_STAVKA_NAPOMENA flag and a non-empty note.
                    If Napomena <> "" Then
                        API_PRINT_NORMAL_Multiline("----  " & Napomena)
                    End If
                End If
            Next

            '-- ukupni iznos (zbroj jer ova dt sadrzi samo izdane artikle - za COUNT)
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA = True Then
                ' The total block appears only with prices, between two full rules, with the label
                ' on the left and the sum on the right. The sum is still accumulated when prices
                ' are hidden.
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_EUR, UkupniIznos.ToString("####,##0.00"))
                API_PRINT_NORMAL_Line_Full()
            End If

            '-- napomena (nalog nije gotov - cekamo tebe - ... )
            API_PRINT_NORMAL_Enter()

            ' The blank line above always prints. The order-level note adds its own blank lines
            ' before and after and is centred across wrapped lines; an empty note prints nothing.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_NAPOMENA = True Then
                If In_Obj.Napomena <> "" Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Multiline_Centered(In_Obj.Napomena)
                    API_PRINT_NORMAL_Enter()
                End If
            End If

            ' The signature space is three blank lines, a rule on the right-hand side, the
            ' right-aligned caption and one more blank line.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_PROSTOR_ZA_POTPIS = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()

                API_PRINT_NORMAL_Line_Right()
                API_PRINT_NORMAL_RightAlign(str_PRINT_POTPIS)
                API_PRINT_NORMAL_Enter()
            End If

            ' This is the same notice string as on the single slip, here after two blank lines and
            ' gated by the UKUPNA price flag.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Multiline_Centered(str_PRINT_OVO_NIJE_FISKALIZIRANI_RACUN)
            End If

            ' Three blank lines when enabled, placed before the footer.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_UKUPNA_EXTRA_SPACE_ON_BOTTOM = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
            End If

            '-- footer (plavo info)
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_log_ErrorFileWrite("474200038" & vbNewLine & ex.ToString)

            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

#End Region


#Region "MAIN PRINT FUNCTIONS - NARUDZBA (MANAGEMENT) - PORUKA"

    ''' <summary>
    ''' Prints a free-text message slip. Most detail lines here do not depend on settings: the
    ''' place, waiter name and date always print, the register name follows the receipt setting, and
    ''' the table line needs a non-empty description.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_PORUKA(In_Obj As cls_man_NARUDZBA_Poruka)

        Try
            '2. PRINT
            StartOption_PRINT_INTERFACE_OPEN()

            API_PRINT_RESET()
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_HEADER_NORMAL = True Then
                MAIN_PRINT_HEADER_NORMAL()
            Else
                MAIN_PRINT_HEADER()
            End If


            ' Both captions are always bold size 1; NASLOV_BOLD is not consulted here.
            API_PRINT_BOLD_1_Centered(str_PRINT_Caption_NARUDZBA_PORUKA_1)
            API_PRINT_BOLD_1_Centered(str_PRINT_Caption_NARUDZBA_PORUKA_2)


            ' A blank line separates the captions from the details; the place line after the
            ' register check prints even when the name is empty.
            API_PRINT_NORMAL_Enter()

            '-- kasa
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KASA = True Then
                If In_Obj.Kasa_Name <> "" Then
                    API_PRINT_NORMAL(str_PRINT_KASA & " " & In_Obj.Kasa_Name)
                End If
            End If

            '-- mjesto izdavanja
            API_PRINT_NORMAL(str_PRINT_MJESTO_IZDAVANJA & " " & In_Obj.MjIzdavanjaName)

            API_PRINT_NORMAL(str_PRINT_KONOBAR_NAME & " " & In_Obj.Konobar_Name)

            If In_Obj.Stol_Description <> "" Then
                API_PRINT_NORMAL(str_PRINT_STOL_NAZIV & " " & In_Obj.Stol_Description)
            End If

            ' The date comes from PrintTime, not from an order time, in the same day.month.year
            ' 24-hour format as the other slips.
            API_PRINT_NORMAL(str_PRINT_NADNEVAK & " " & In_Obj.PrintTime.ToString("dd.MM.yyyy HH:mm"))

            ' The message itself follows after this rule and a blank line, in bold size 1 and
            ' wrapped across lines. This slip has no extra-space or notice options.
            API_PRINT_NORMAL_Line_Full()

            '-- SPACE
            API_PRINT_NORMAL_Enter()

            '-- PORUKA
            API_PRINT_BOLD_1_Multiline(In_Obj.PORUKA)

            '-- footer (plavo info)
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer flag is again read from the receipt-layout settings.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' This method logs under its own code, which differs from the code used by the two
            ' order slips.
            mod_log_ErrorFileWrite("4742344338" & vbNewLine & ex.ToString)

            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

#End Region

End Class
