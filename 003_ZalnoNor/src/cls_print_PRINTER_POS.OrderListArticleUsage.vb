' Prints four order reports on the POS slip printer: an order list, article usage in orders, and
' two reports that compare ordered quantities with quantities on receipts. Each method takes a
' report object that already holds its filter values, a sort description and a DataView of result
' rows, and only reads them to build the slip. All four run the same sequence: open the print
' interface, reset, optional logo, shared header, optional print time, bold captions, period and
' filters, row count and sort text, a ruled table when there are rows, optional footer, feed, cut
' and close. An exception inside the Try block is written to the error log under a numeric prefix,
' and the interface is closed on that path as well.
Partial Public Class cls_print_PRINTER_POS

    'LISTA NA UPIT
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_LIST(ByVal InObj As cls_man_NARUDZBA_List)
        ' Every printer call sits inside the Try, so a failure at any step reaches the catch, and
        ' the catch closes the interface opened just below.
        Try

            'OTVARANJE
            StartOption_PRINT_INTERFACE_OPEN()

            'POCETAK
            API_PRINT_RESET()

            'PRINT IMAGE
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo prints only when the layout setting enables it. The bitmap, width and
                ' height all come from configuration, so a new logo size needs no change here.
                API_PRINT_IMAGE(mod_CONFIGURATION.varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'PRINT HEADER
            MAIN_PRINT_HEADER()

            'PRINT VRIJEME ISPISA
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses the local clock in 24-hour form, for example 14:05 rather
                ' than 2:05 PM, and prints only when its print option is on.
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'PRINT CAPTION
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE.str_PRINT_Caption_LISTA_NARUDZBI)

            'ENTER
            API_PRINT_NORMAL_Enter()

            'OPCIJE PRETRAGE
            API_PRINT_BOLD_1_Centered(mod_LANGUAGE.str_PRINT_ZaPeriod)
            ' The period prints as two dates joined by a hyphen with no time part, so a query that
            ' ends late in a day still shows only that day.
            API_PRINT_BOLD_1_Centered(InObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy"))

            'AKCIJA
            If InObj.QueryObj.var_UseType_Name <> "" Then
                ' Each filter row prints only when its name is non-empty, so an unfiltered query
                ' prints none of these rows. The label goes on the left and the chosen name on the
                ' right.
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE_NEW.str_PRINT_AKCIJA, InObj.QueryObj.var_UseType_Name)
            End If

            'ARTIKAL
            If InObj.QueryObj.var_UseArtikal_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_ARTIKAL, InObj.QueryObj.var_UseArtikal_Name)
            End If

            'KASA
            If InObj.QueryObj.var_UseKasa_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_KASA, InObj.QueryObj.var_UseKasa_Name)
            End If

            'KONOBAR
            If InObj.QueryObj.var_UseKonobar_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_KONOBAR, InObj.QueryObj.var_UseKonobar_Name)
            End If

            'STOL
            If InObj.QueryObj.var_UseStol_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_STOL, InObj.QueryObj.var_UseStol_Name)
            End If

            'ENTER
            API_PRINT_NORMAL_Enter()

            'PRINT CAPTION
            API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_BR_NARUDZBI_U_LISTI & " " & InObj.ListaNarudzbi_DView.Count)
            ' The count line prints even when the view is empty, so a zero count still appears on
            ' paper. The sort description follows exactly as the report object supplies it.
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            'ENTER
            API_PRINT_NORMAL_Enter()

            'RESULT
            If InObj.ListaNarudzbi_DView.Count <> 0 Then

                'LINE FULL
                API_PRINT_NORMAL_Line_Full()
                ' The header spans two lines to match each data row: number and time on the first
                ' line, waiter indented on the second. The two trailing spaces after the time
                ' caption mirror the two after each printed time, so caption and values end at the
                ' same column.
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_GR_HEAD_BROJ_FULL_DNEVNI, mod_LANGUAGE.str_PRINT_GR_HEAD_VRIJEME & "  ")
                ' The empty right part leaves only the indented caption on this line. The two
                ' leading spaces match the indent of each waiter name below.
                API_PRINT_NORMAL_LeftAndRight_Smart("  " & mod_LANGUAGE.str_PRINT_GR_HEAD_KONOBAR, "")
                ' This rule closes the header, and another rule follows the last row.
                API_PRINT_NORMAL_Line_Full()

                'FILL ARTIKLI
                For i As Integer = 0 To InObj.ListaNarudzbi_DView.Count - 1
                    ' Each value is read by column name from the row at index i of the view, so
                    ' rows print in whatever sort order the view already has.
                    Dim var_KN_Naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaNarudzbi_DView(i)("kn_name"))
                    Dim var_Vrijeme As Date = mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaNarudzbi_DView(i)("nz_vrijeme"))
                    Dim var_BrojFull As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.ListaNarudzbi_DView(i)("nz_broj_full"))
                    Dim var_BrojDnevni As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.ListaNarudzbi_DView(i)("nz_broj_dnevni"))
                    Dim var_Iznos As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaNarudzbi_DView(i)("nz_iznos"))
                    ' The full and daily numbers are joined with a slash, so full number 1523 and
                    ' daily number 17 print as 1523/17 on the left. The order time plus two spaces
                    ' goes on the right.
                    API_PRINT_NORMAL_LeftAndRight_Smart(var_BrojFull & "/" & var_BrojDnevni, var_Vrijeme.ToString("dd.MM.yyyy HH:mm") & "  ")
                    API_PRINT_NORMAL_LeftAndRight_Smart("  " & var_KN_Naziv, "")
                Next

                'LINE FULL
                API_PRINT_NORMAL_Line_Full()

            End If

            'SHOW_FOOTER
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                'ENTER
                API_PRINT_NORMAL_Enter()
                ' The footer gets a blank line before it and prints only when its layout flag is
                ' set.
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_FOOTER_PLAVO)
            End If

            'ENTER
            API_PRINT_NORMAL_Enter_Feed()

            'REZAC
            API_PRINT_REZAC()

            'ZATVARANJE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The numeric prefix marks this method's entries in the error log, and the full
            ' exception text follows on the next line.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200032" & vbNewLine & ex.ToString)
            ' Closing again here balances the open at the top when an earlier step throws, so the
            ' interface is not left open after an error.
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    'UTROSAK ARTIKALA U NARUDZBAMA
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_ARTIKALA(ByVal InObj As cls_man_NARUDZBA_Utrosak_Artikala)
        ' Uses the same sequence as the order list, but the table holds article quantities, prices
        ' and totals.
        Try

            'OTVARANJE
            StartOption_PRINT_INTERFACE_OPEN()

            'POCETAK
            API_PRINT_RESET()

            'PRINT IMAGE
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(mod_CONFIGURATION.varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'PRINT HEADER
            MAIN_PRINT_HEADER()

            'PRINT VRIJEME ISPISA
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'PRINT CAPTION
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_UTROSAK_ARTIKALA)
            ' The caption takes two bold lines, and the second continues the first.
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_U_NARUDZBAMA)

            'ENTER
            API_PRINT_NORMAL_Enter()

            'OPCIJE PRETRAGE
            API_PRINT_BOLD_1_Centered(mod_LANGUAGE.str_PRINT_ZaPeriod)
            API_PRINT_BOLD_1_Centered(InObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.QueryObj.var_UseTime_end.ToString("dd.MM.yyyy"))

            'AKCJA
            If InObj.QueryObj.var_Akcija_Name <> "" Then
                ' Unlike the order list, every filter row always prints. An empty name becomes a
                ' hyphen, so the slip shows which filters were not used.
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE_NEW.str_PRINT_AKCIJA, InObj.QueryObj.var_Akcija_Name)
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE_NEW.str_PRINT_AKCIJA, "-")
            End If

            'ARTIKAL_KATEGORIJA
            If InObj.QueryObj.var_Artikal_Kategorija_Name <> "" Then
                ' Category and group filters replace the single article filter here. The row order
                ' also differs from the order list: the till prints last.
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE_NEW.str_PRINT_ARTIKAL_KATEGORIJA, InObj.QueryObj.var_Artikal_Kategorija_Name)
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE_NEW.str_PRINT_ARTIKAL_KATEGORIJA, "-")
            End If

            'ARTIKAL_GRUPA
            If InObj.QueryObj.var_Artikal_Grupa_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE_NEW.str_PRINT_ARTIKAL_GRUPA, InObj.QueryObj.var_Artikal_Grupa_Name)
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE_NEW.str_PRINT_ARTIKAL_GRUPA, "-")
            End If

            'KONOBAR
            If InObj.QueryObj.var_UseKonobar_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_KONOBAR, InObj.QueryObj.var_UseKonobar_Name)
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_KONOBAR, "-")
            End If

            'STOL
            If InObj.QueryObj.var_UseStol_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_STOL, InObj.QueryObj.var_UseStol_Name)
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_STOL, "-")
            End If

            'KASA
            If InObj.QueryObj.var_UseKasa_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_KASA, InObj.QueryObj.var_UseKasa_Name)
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_KASA, "-")
            End If

            'ENTER
            API_PRINT_NORMAL_Enter()

            'PRINT CAPTION
            API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.Result_DView_FULL.Count)
            ' The entry count and sort text print before the emptiness check, so they appear even
            ' when no table follows.
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            'RESULT
            If InObj.Result_DView_FULL.Count <> 0 Then

                'LINE FULL
                API_PRINT_NORMAL_Line_Full()
                ' Each article takes two lines: the name with its quantity on the right, then
                ' price and total. The header repeats that layout so each caption sits over its
                ' value.
                API_PRINT_NORMAL_LeftAndRight(mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_ARTIKAL, mod_LANGUAGE.str_PRINT_GR_HEAD_KOLICINA)
                ' Price and total are separated by a fixed six spaces rather than aligned columns,
                ' so a longer price pushes the total further right.
                API_PRINT_NORMAL(mod_LANGUAGE.str_PRINT_GR_HEAD_CIJENA & "      " & mod_LANGUAGE.str_PRINT_GR_HEAD_UKUPNO)
                API_PRINT_NORMAL_Line_Full()

                'FILL ARTIKLI
                For i As Integer = 0 To InObj.Result_DView_FULL.Count - 1
                    ' Values are read by column name from row i, in the order the view already
                    ' has.
                    Dim var_Artikal As String = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView_FULL(i)("ar_naziv"))
                    Dim var_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Kolicina"))
                    Dim var_Cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("ns_ar_cijena"))
                    Dim var_TOTAL As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Total"))
                    ' Quantities use the format ####,##0.00, which adds group separators from the
                    ' current culture and always shows two decimals. Under an English culture,
                    ' 1234.5 prints as 1,234.50 and 0 prints as 0.00.
                    API_PRINT_NORMAL_LeftAndRight(var_Artikal, var_Kolicina.ToString("####,##0.00"))
                    ' This uses the same six-space gap as the header. The price comes from the
                    ' ns_ar_cijena column and the total from Total, and neither is recomputed
                    ' here.
                    API_PRINT_NORMAL(var_Cijena.ToString("####,##0.00") & "      " & var_TOTAL.ToString("####,##0.00"))
                Next

                'LINE FULL
                API_PRINT_NORMAL_Line_Full()

            End If

            'SHOW_FOOTER
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                'ENTER
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_FOOTER_PLAVO)
            End If

            'ENTER
            API_PRINT_NORMAL_Enter_Feed()

            'REZAC
            API_PRINT_REZAC()

            'ZATVARANJE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' Logs under its prefix with the exception text, then closes the interface as the
            ' other methods do.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4786580032" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    'UTROSAK ARTIKALA U NARUDZBAMA RAZLIKA
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA(ByVal InObj As cls_man_NARUDZBA_Utrosak_Artikala_Razlika)
        ' Compares quantities per article between orders and receipts. It reads the period
        ' directly from the report object rather than from a query object, and it prints no filter
        ' rows.
        Try

            'OTVARANJE
            StartOption_PRINT_INTERFACE_OPEN()

            'POCETAK
            API_PRINT_RESET()

            'PRINT IMAGE
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(mod_CONFIGURATION.varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'PRINT HEADER
            MAIN_PRINT_HEADER()

            'PRINT VRIJEME ISPISA
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'PRINT CAPTION
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_UTROSAK_ARTIKALA)
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_U_NARUDZBAMA)
            ' The third caption line is what sets this slip apart from the plain usage report.
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_RAZLIKA)

            'ENTER
            API_PRINT_NORMAL_Enter()

            'OPCIJE PRETRAGE
            API_PRINT_BOLD_1_Centered(mod_LANGUAGE.str_PRINT_ZaPeriod)
            ' Start and end are read from the report object itself, not from a QueryObj.
            API_PRINT_BOLD_1_Centered(InObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.var_UseTime_end.ToString("dd.MM.yyyy"))

            'ENTER
            API_PRINT_NORMAL_Enter()

            'PRINT CAPTION
            API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.Result_DView_FULL.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            'RESULT
            If InObj.Result_DView_FULL.Count <> 0 Then

                'LINE FULL
                API_PRINT_NORMAL_Line_Full()
                ' The article name gets its own full line so the three quantity columns below can
                ' use the whole width.
                API_PRINT_NORMAL(mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_ARTIKAL)
                ' The header captions go through the same three-column call as the data, so
                ' captions and numbers right-align to the same column edges.
                API_PRINT_NORMAL_3_Columns_RightAlign(mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_KOL_NARUDZBA, mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_KOL_RACUNI, mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_KOL_RAZLIKA)
                API_PRINT_NORMAL_Line_Full()

                'FILL ARTIKLI
                For i As Integer = 0 To InObj.Result_DView_FULL.Count - 1
                    Dim var_Artikal As String = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView_FULL(i)("ar_naziv"))
                    Dim var_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Kolicina"))
                    ' Receipt quantity and difference come ready-made from the result columns. The
                    ' difference is not calculated here, so it shows whatever the query produced.
                    Dim var_Kolicina_Racuni As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Kolicina_RACUNI"))
                    Dim var_Kolicina_Razlika As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Kolicina_RAZLIKA"))
                    Dim var_Cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("ns_ar_cijena"))
                    Dim var_TOTAL As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Total"))
                    API_PRINT_NORMAL(var_Artikal)
                    ' All three quantities use ####,##0.00, so 12, 10 and 2 print as 12.00, 10.00
                    ' and 2.00 under a culture that uses a point as the decimal separator.
                    API_PRINT_NORMAL_3_Columns_RightAlign(var_Kolicina.ToString("####,##0.00"), var_Kolicina_Racuni.ToString("####,##0.00"), var_Kolicina_Razlika.ToString("####,##0.00"))
                Next

                'LINE FULL
                API_PRINT_NORMAL_Line_Full()

            End If

            'SHOW_FOOTER
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                'ENTER
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_FOOTER_PLAVO)
            End If

            'ENTER
            API_PRINT_NORMAL_Enter_Feed()

            'REZAC
            API_PRINT_REZAC()

            'ZATVARANJE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' This uses the same log prefix as the usage report above, so entries from these two
            ' methods share one prefix in the log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4786580032" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    'UTROSAK ARTIKALA U NARUDZBAMA RAZLIKA FULL
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL(ByVal InObj As cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full)
        ' Prints the same difference table as the previous method, but from a different report
        ' type. Within the body, only the fourth caption and the log prefix differ.
        Try

            'OTVARANJE
            StartOption_PRINT_INTERFACE_OPEN()

            'POCETAK
            API_PRINT_RESET()

            'PRINT IMAGE
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(mod_CONFIGURATION.varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'PRINT HEADER
            MAIN_PRINT_HEADER()

            'PRINT VRIJEME ISPISA
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'PRINT CAPTION
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_UTROSAK_ARTIKALA)
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_U_NARUDZBAMA)
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_RAZLIKA)
            ' The fourth bold caption line is what sets this detailed slip apart from the plain
            ' difference slip on paper.
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_DETALJNO)

            'ENTER
            API_PRINT_NORMAL_Enter()

            'OPCIJE PRETRAGE
            API_PRINT_BOLD_1_Centered(mod_LANGUAGE.str_PRINT_ZaPeriod)
            ' As in the plain difference slip, the period comes straight from the report object
            ' and no filter rows follow.
            API_PRINT_BOLD_1_Centered(InObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.var_UseTime_end.ToString("dd.MM.yyyy"))

            'ENTER
            API_PRINT_NORMAL_Enter()

            'PRINT CAPTION
            API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.Result_DView_FULL.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            'RESULT
            If InObj.Result_DView_FULL.Count <> 0 Then

                'LINE FULL
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL(mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_ARTIKAL)
                ' Captions go through the same right-aligned three-column call as the rows below,
                ' so they line up with the numbers.
                API_PRINT_NORMAL_3_Columns_RightAlign(mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_KOL_NARUDZBA, mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_KOL_RACUNI, mod_LANGUAGE_NEW.str_PRINT_GR_HEAD_KOL_RAZLIKA)
                API_PRINT_NORMAL_Line_Full()

                'FILL ARTIKLI
                For i As Integer = 0 To InObj.Result_DView_FULL.Count - 1
                    Dim var_Artikal As String = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView_FULL(i)("ar_naziv"))
                    Dim var_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Kolicina"))
                    Dim var_Kolicina_Racuni As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Kolicina_RACUNI"))
                    Dim var_Kolicina_Razlika As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Kolicina_RAZLIKA"))
                    Dim var_Cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("ns_ar_cijena"))
                    Dim var_TOTAL As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL(i)("Total"))
                    API_PRINT_NORMAL(var_Artikal)
                    ' Order, receipt and difference quantities print in that order under the
                    ' matching captions, each with two decimals.
                    API_PRINT_NORMAL_3_Columns_RightAlign(var_Kolicina.ToString("####,##0.00"), var_Kolicina_Racuni.ToString("####,##0.00"), var_Kolicina_Razlika.ToString("####,##0.00"))
                Next

                'LINE FULL
                API_PRINT_NORMAL_Line_Full()

            End If

            'SHOW_FOOTER
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                'ENTER
                API_PRINT_NORMAL_Enter()
                ' The optional footer closes the slip exactly as in the other three reports.
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_FOOTER_PLAVO)
            End If

            'ENTER
            API_PRINT_NORMAL_Enter_Feed()

            'REZAC
            API_PRINT_REZAC()

            'ZATVARANJE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' This prefix differs from the two previous methods, so its log entries can be told
            ' apart.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4786545452" & vbNewLine & ex.ToString)
            ' The interface is closed on the error path too, balancing the open at the top of the
            ' method.
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

End Class
