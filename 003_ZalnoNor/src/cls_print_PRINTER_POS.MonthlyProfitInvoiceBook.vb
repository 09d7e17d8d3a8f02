' Prints four reports on the POS receipt printer: sales per month, basic profit, a book of
' outgoing invoices, and a filtered list of invoices. Every method follows the same order. It
' opens the print interface, resets the printer, and prints an optional logo, the shared header
' and the print time. Then come the report captions, the rows read from the report object passed
' in, the totals and an optional footer, followed by a line feed, a cut and closing the interface.
' The report objects already hold their rows and totals, and these methods only read and format
' them. On any exception the method logs it with its own numeric prefix and closes the interface
' without cutting the paper.
Imports BluePOS.cls_izvj_Rest_PROFIT
Imports BluePOS.cls_izvj_Rest_PRODAJA_PO_MJESECIMA
Imports BluePOS.cls_preg_Racuni_POSEBNA_List
Imports BluePOS.cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA


Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints one line per month from the view, with its total. The grand total comes from the
    ''' report object and is not added up from the printed rows.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_PROMET_PO_MJESECIMA(ByVal InObj As cls_izvj_Rest_PRODAJA_PO_MJESECIMA)

        Try

            'Var
            Dim TempMJ As String = ""
            ' Filled again for each row in the loop. The starting values are overwritten before
            ' they are used.
            Dim TempTotal As Double = 0.0#
            Dim n As Integer = 0

            '1. START OPEN PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()

            '2.RESET PRINTER
            API_PRINT_RESET()

            '3. LOGO OF COMPANY
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is printed only when the receipt layout settings ask for it, at the
                ' configured width and height. It comes before the header so it sits at the top of
                ' the slip.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2,
                                     varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                     varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            '4.HEADER
            MAIN_PRINT_HEADER()

            '5. IF VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses the fixed pattern dd.MM.yyyy HH:mm, for example 05.03.2024
                ' 14:07, regardless of the current culture's date pattern.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PROMET_PO_MJESECIMA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PROMET_PO_MJESECIMA_2)

            API_PRINT_BOLD_1_Centered(str_PRINT_POSLOVNA_GODINA)
            API_PRINT_BOLD_1_Centered(InObj.SelYear.ToString)

            ' The row count is always printed, even when it is 0, so an empty report still shows
            ' that nothing matched.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & CStr(InObj.Result_DView.Count))

            ' With no rows the whole table is skipped, including its header and ruling lines. The
            ' total below is still printed.
            If InObj.Result_DView.Count = 0 Then
            Else
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_MJESEC, str_PRINT_GR_HEAD_UKUPNO)
                API_PRINT_NORMAL_Line_Full()

                ' Walks the view by index, so rows print in the view's current sort and filter
                ' order, not the underlying table's order.
                For n = 0 To InObj.Result_DView.Count - 1

                    ' Column values go through the shared converters instead of being cast
                    ' directly, so database values are turned into application text and numbers in
                    ' one place.
                    TempMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView(n)("rz_mjesec"))
                    TempTotal = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView(n)("TOTAL"))

                    ' The pattern ####,##0.00 groups thousands and keeps two decimals. In an en-US
                    ' culture, 12345.6 prints as 12,345.60 and 0 prints as 0.00. The separators
                    ' follow the current culture.
                    API_PRINT_NORMAL_LeftAndRight_Smart(TempMJ, TempTotal.ToString("####,##0.00"))
                Next

                'LAST LINE
                API_PRINT_NORMAL_Line_Full()
            End If

            API_PRINT_NORMAL_Enter()
            ' Printed after the table whether or not there were rows. It shows InObj.TOTAL as the
            ' report object computed it.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOTAL.ToString("####,##0.00"))

            '7.1. IF PLAVO INFO IS SELECTED
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                'PLAVO INFO
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            '10.1. FEED LINES AND CUT
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            '11. CLOSE PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' The numeric prefix identifies which print method failed in the error file. Closing
            ' the interface here means a failed print does not leave it open for the next job.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4742521783" & vbNewLine & ex.ToString)

            'CLOSE PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        End Try


    End Sub

    ''' <summary>
    ''' Prints a single-page summary: the selected date range, the sales figure, the material usage
    ''' and the profit. It has no row table, so only the object's totals are read.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_PROFIT_OSNOVNO(ByVal InObj As cls_izvj_Rest_PROFIT)

        Try

            '1. START OPEN PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()

            '2.RESET PRINTER
            API_PRINT_RESET()

            '3. LOGO OF COMPANY
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2,
                                     varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                     varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            '4.HEADER
            MAIN_PRINT_HEADER()

            '5. IF VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PROFIT_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PROFIT_2)

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' Both ends of the period use dd.MM.yyyy joined by a hyphen, for example
            ' 01.03.2024-31.03.2024.
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))

            API_PRINT_NORMAL_Enter()
            ' Sales are taken from Osnovica_PROMET_BEZ_REPREZENTACIJA, and usage from the Total of
            ' Res_UTROSAK_SIROVINE_Obj. Neither value is recalculated here.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PRODAJA, InObj.Osnovica_PROMET_BEZ_REPREZENTACIJA.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UTROSAK, InObj.Res_UTROSAK_SIROVINE_Obj.Total.ToString("####,##0.00"))

            ' The profit line is bold to set it apart. Its value is Total_PROFIT read from the
            ' object, not derived here from the two lines above.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_PROFIT, InObj.Total_PROFIT.ToString("####,##0.00"))
            API_PRINT_NORMAL_Enter()


            '7.1. IF PLAVO INFO IS SELECTED
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                'PLAVO INFO
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            '10.1. FEED LINES AND CUT
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            '11. CLOSE PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' Logged with this method's own prefix, then the interface is closed. The cut is
            ' skipped, so a partly printed slip stays uncut.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4742521734" & vbNewLine & ex.ToString)

            'CLOSE PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        End Try


    End Sub

    ''' <summary>
    ''' Prints the invoice book in four parts. The first is a row table. Then come three blocks, for
    ''' PROMETI, TRANSAKCIJSKI_RACUNI and UKUPNO, and each block has four totals followed by a
    ''' per-tax table from its own DataTable.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA(ByVal InObj As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA)

        Try

            'Var
            Dim TempDate As DateTime = Nothing
            Dim TempStavka As String = ""
            Dim TempOpis As String = ""
            Dim TempKupac As String = ""
            Dim TempTotal As Double = 0.0#
            Dim n As Integer = 0

            ' These three values are reused by all three tax tables below, and each table row
            ' reassigns them.
            Dim TempNazivPoreza As String = ""
            Dim TempOsnovica As Double = 0.0#
            Dim TempPOREZ As Double = 0.0#

            '1. START OPEN PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()

            '2.RESET PRINTER
            API_PRINT_RESET()

            '3. LOGO OF COMPANY
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2,
                                     varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                     varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            '4.HEADER
            MAIN_PRINT_HEADER()

            '5. IF VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_KNJIGA_IZLAZNIH_RACUNA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_KNJIGA_IZLAZNIH_RACUNA_2)

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' The period is printed once for the whole book and applies to every block below.
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))

            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & CStr(InObj.Result_DView.Count))

            If InObj.Result_DView.Count = 0 Then
            Else
                API_PRINT_NORMAL_Line_Full()
                ' Each table row can span two lines. The first holds the date, the item and the
                ' total. The second, indented by four spaces, holds the description and the
                ' customer, which is what this two-line header mirrors.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NADNEVAK & "  " & str_PRINT_GR_HEAD_STAVKA, str_PRINT_GR_HEAD_UKUPNO)
                API_PRINT_NORMAL("    " & str_PRINT_GR_HEAD_KUPAC)
                API_PRINT_NORMAL_Line_Full()

                For n = 0 To InObj.Result_DView.Count - 1


                    ' NADNEVAK is read through the date converter. Further down it is joined to
                    ' the item text using the date's default string conversion, not the dd.MM.yyyy
                    ' pattern used in the captions.
                    TempDate = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.Result_DView(n)("NADNEVAK"))
                    TempStavka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView(n)("STAVKA"))
                    TempOpis = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView(n)("OPIS"))
                    TempKupac = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView(n)("KUPAC"))
                    TempTotal = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView(n)("TOTAL"))

                    ' The left part is the date, two spaces, then the item. The right part is
                    ' TOTAL in the two-decimal format.
                    API_PRINT_NORMAL_LeftAndRight_Smart(TempDate & "  " & TempStavka, TempTotal.ToString("####,##0.00"))
                    ' The second line is printed only when OPIS is non-empty. If a row has a
                    ' customer but no description, the customer is not printed at all.
                    If TempOpis <> "" Then
                        API_PRINT_NORMAL("    " & TempOpis & "    " & TempKupac)
                    End If
                Next


                'LAST LINE
                API_PRINT_NORMAL_Line_Full()
            End If

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()

            ' The first summary block reads the Count_Tot_Promet_* totals: base, PNP, PDV and
            ' total, one per line.
            API_PRINT_NORMAL_Centered(str_PRINT_DNEVNI_PROMETI)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Count_Tot_Promet_OSNOVICA.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Count_Tot_Promet_PNP.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Count_Tot_Promet_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Count_Tot_Promet_UKUPNO.ToString("####,##0.00"))
            API_PRINT_NORMAL_Line_Full()

            ' Column headers for the tax table: tax name, base and tax amount. The same header is
            ' printed again for each block.
            API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
            API_PRINT_NORMAL_Line_Full()
            ' One line per row of Rekap_Poreza_PROMETI. If that table is empty, only the header
            ' and the ruling line are printed.
            For Each r As DataRow In InObj.Rekap_Poreza_PROMETI.Rows
                TempNazivPoreza = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(r("POREZ_NAME"))
                TempOsnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(r("POREZ_OSNOVICA"))
                TempPOREZ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(r("POREZ_POREZ"))
                API_PRINT_NORMAL_3_Columns(TempNazivPoreza, TempOsnovica.ToString("####,##0.00"), TempPOREZ.ToString("####,##0.00"))
            Next

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()
            ' The second block repeats the same layout using the Count_Tot_Trans_* totals and the
            ' TRANSAKCIJSKI_RACUNI recap table.
            API_PRINT_NORMAL_Centered(str_PRINT_TRANSAKCIJSKI_RACUNI)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Count_Tot_Trans_OSNOVICA.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Count_Tot_Trans_PNP.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Count_Tot_Trans_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Count_Tot_Trans_UKUPNO.ToString("####,##0.00"))
            API_PRINT_NORMAL_Line_Full()

            API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
            API_PRINT_NORMAL_Line_Full()
            For Each r As DataRow In InObj.Rekap_Poreza_TRANSAKCIJSKI_RACUNI.Rows
                TempNazivPoreza = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(r("POREZ_NAME"))
                TempOsnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(r("POREZ_OSNOVICA"))
                TempPOREZ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(r("POREZ_POREZ"))
                API_PRINT_NORMAL_3_Columns(TempNazivPoreza, TempOsnovica.ToString("####,##0.00"), TempPOREZ.ToString("####,##0.00"))
            Next


            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()
            ' The third block repeats the layout for the overall values, using Count_Tot_Ukupno_*
            ' and Rekap_Poreza_UKUPNO.
            API_PRINT_NORMAL_Centered(str_PRINT_CAP_UKUPNE_VRIJEDNOSTI)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Count_Tot_Ukupno_OSNOVICA.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Count_Tot_Ukupno_PNP.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Count_Tot_Ukupno_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Count_Tot_Ukupno_UKUPNO.ToString("####,##0.00"))
            API_PRINT_NORMAL_Line_Full()

            API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)
            API_PRINT_NORMAL_Line_Full()
            ' Unlike the row table, this last tax table is not followed by a closing ruling line.
            ' The footer or feed comes right after it.
            For Each r As DataRow In InObj.Rekap_Poreza_UKUPNO.Rows
                TempNazivPoreza = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(r("POREZ_NAME"))
                TempOsnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(r("POREZ_OSNOVICA"))
                TempPOREZ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(r("POREZ_POREZ"))
                API_PRINT_NORMAL_3_Columns(TempNazivPoreza, TempOsnovica.ToString("####,##0.00"), TempPOREZ.ToString("####,##0.00"))
            Next

            '7.1. IF PLAVO INFO IS SELECTED
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                'PLAVO INFO
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            '10.1. FEED LINES AND CUT
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            '11. CLOSE PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' Logged with this method's prefix. The interface is then closed whichever block was
            ' printing when the exception was raised.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("474259896" & vbNewLine & ex.ToString)

            'CLOSE PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        End Try


    End Sub


    ''' <summary>
    ''' Prints a list of invoices. The search criteria that were used come first, then four lines
    ''' per invoice, then the bold grand total from the object.
    ''' </summary>
    Public Sub MAIN_PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA(ByVal InObj As cls_preg_Racuni_POSEBNA_List)

        Try

            'Var
            Dim TempBrojRacuna As String = ""
            ' Each row's time is converted to text in TempRZ_Date_str before printing.
            Dim TempRZ_Date As DateTime = Nothing
            Dim TempRZ_Date_str As String = ""
            Dim TempIznos As Double = 0.0#
            Dim TempNP_NAME As String = ""
            Dim TempJIR As String = ""
            Dim n As Integer = 0


            '1. START OPEN PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()

            '2.RESET PRINTER
            API_PRINT_RESET()

            '3. LOGO OF COMPANY
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2,
                                     varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                     varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            '4.HEADER
            MAIN_PRINT_HEADER()

            '5. IF VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_POSEBNA)

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_Cap_DETALJI_PRETRAGE)
            ' The period is always printed. The optional filters below are printed only when they
            ' were used.
            API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE & " " & InObj.var_QueryDetails.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.var_QueryDetails.var_UseTime_End.ToString("dd.MM.yyyy"))
            ' An ID of -1 marks a filter that was not used. Any other value prints that filter's
            ' stored name. For example, var_UseKasa_ID = 3 prints the KASA caption followed by
            ' var_UseKasa_Name.
            If InObj.var_QueryDetails.var_UseKonobar_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_KONOBAR_NAME & " " & InObj.var_QueryDetails.var_UseKonobar_Name)
            End If
            If InObj.var_QueryDetails.var_UseNacinPlacanja_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_NACIN_PLACANJA & " " & InObj.var_QueryDetails.var_UseNacinPlacanja_Name)
            End If
            If InObj.var_QueryDetails.var_UseTvrtka_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_TVRTKA & " " & InObj.var_QueryDetails.var_UseTvrtka_Name)
            End If
            If InObj.var_QueryDetails.var_UseNarucitelj_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_NARUCITELJ & " " & InObj.var_QueryDetails.var_UseNarucitelj_Name)
            End If
            If InObj.var_QueryDetails.var_UseKasa_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_KASA & " " & InObj.var_QueryDetails.var_UseKasa_Name)
            End If

            If InObj.var_QueryDetails.var_UseArtikal_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_ARTIKAL & " " & InObj.var_QueryDetails.var_UseArtikal_Name)
            End If

            If InObj.var_QueryDetails.var_UsePopust_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_POPUST & " " & InObj.var_QueryDetails.var_UsePopust_Name)
            End If

            If InObj.var_QueryDetails.var_UseNapojnica_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_NAPOJNICA & " " & InObj.var_QueryDetails.var_UseNapojnica_Name)
            End If

            If InObj.var_QueryDetails.var_UseFiskalizacija_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_PRINT_FISKALIZACIJA & " " & InObj.var_QueryDetails.var_UseFiskalizacija_Name)
            End If

            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI & " " & CStr(InObj.ListaRacuna_DView.Count))
            ' Shows how the list is sorted, so the reader knows why the rows below appear in this
            ' order.
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            If InObj.ListaRacuna_DView.Count = 0 Then
            Else
                API_PRINT_NORMAL_Line_Full()
                ' The header spans three lines to match each entry's layout: invoice number and
                ' amount, time and payment method, then JIR.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
                API_PRINT_NORMAL_Line_Full()

                ' Each invoice takes four printed lines, the last of them blank, so 10 invoices
                ' add 40 lines between the ruling lines.
                For n = 0 To InObj.ListaRacuna_DView.Count - 1

                    TempBrojRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(n)("rz_broj_full"))
                    TempRZ_Date = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView(n)("rz_vrijeme"))
                    TempJIR = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(n)("rz_fis_jir"))
                    TempNP_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(n)("np_name"))
                    TempIznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView(n)("rz_iznos"))

                    ' An empty JIR is printed as "-" so that its line is never blank and cannot be
                    ' confused with the spacer line.
                    If TempJIR = "" Then
                        TempJIR = "-"
                    End If
                    ' Unlike the captions, the invoice time includes seconds, for example
                    ' 05.03.2024 14:07:09.
                    TempRZ_Date_str = TempRZ_Date.ToString("dd.MM.yyyy HH:mm:ss")

                    API_PRINT_NORMAL_LeftAndRight_Smart(TempBrojRacuna, TempIznos.ToString("####,##0.00"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(TempRZ_Date_str, TempNP_NAME)
                    API_PRINT_NORMAL(TempJIR)
                    API_PRINT_NORMAL_Enter()
                Next


                'LAST LINE
                API_PRINT_NORMAL_Line_Full()
            End If

            API_PRINT_NORMAL_Enter()
            ' The grand total is printed in bold from TOT_Total, whether or not the list had any
            ' rows.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))

            '7.1. IF PLAVO INFO IS SELECTED
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                'PLAVO INFO
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            '10.1. FEED LINES AND CUT
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            '11. CLOSE PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' Logs with this method's own prefix and closes the interface. Lines printed before
            ' the failure stay on the uncut slip.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200017" & vbNewLine & ex.ToString)

            'CLOSE PORT FOR PRINT INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        End Try


    End Sub


End Class
