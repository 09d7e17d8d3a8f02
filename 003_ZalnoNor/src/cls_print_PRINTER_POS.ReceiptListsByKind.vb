' Prints receipt-list reports on the POS printer, one public method per kind of list: companies,
' credit cards, cancelled receipts, one payment method, and one single company. Each method takes
' a list object and prints the same sequence: open the print interface, reset, optional logo, the
' shared header, optional print time, two bold captions, the period, the record count and the sort
' description. Then, only when the list view has rows, it prints a ruled grid of three lines per
' receipt. It ends with a bold grand total, an optional footer, a paper feed and a cut. The
' methods read the shared varConfig_* settings and str_PRINT_* captions.
' StartOption_PRINT_INTERFACE_OPEN must come first and StartOption_PRINT_INTERFACE_CLOSE last, and
' the close also runs from the Catch block. The methods differ only in their input type, their
' second caption, and the extra centred line naming the payment method or the company in the last
' two.
Partial Public Class cls_print_PRINTER_POS

#Region "New Code - 2014"

#Region "Print Function PREGLEDI - 2014"

    ''' <summary>
    ''' Prints the list of receipts issued to companies from InObj.ListaRacuna_DView, with
    ''' InObj.TOT_Total as the closing total. It reads the view, the period and the sort text and
    ''' never changes InObj. Any exception is logged under this method's own code and the interface
    ''' is closed, so the caller gets no error back.
    ''' </summary>
    Public Sub MAIN_PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE(ByVal InObj As cls_preg_Racuni_TVRTKE_List)
        Try
            Dim rz_broj_full As String = ""
            ' A Date set to Nothing holds Date.MinValue, so every receipt row must overwrite this
            ' before it is formatted.
            Dim rz_vrijeme As Date = Nothing
            Dim rz_vrijeme_str As String = ""
            Dim rz_iznos As Double = 0.0
            Dim np_name As String = ""
            Dim rz_fis_jir As String = ""
            Dim intIndex As Integer = 0

            'OPEN PRINT INTERFACE - MUST DO FIRST
            Call StartOption_PRINT_INTERFACE_OPEN()
            'STAMPAČ RESET
            Call API_PRINT_RESET()

            '******************************************************
            '*** HEADER OF PRINT
            '******************************************************

            'LOGO SLIKA - UPISUJE SAMU SE PRE IMENA TVRTKE U HEADER-U
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' Runs before MAIN_PRINT_HEADER so the bitmap prints above the company header.
                ' Width and height come from configuration, and 2 is passed through unchanged.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'ISPIS HEADER-A PREDEFINIRANOG
            Call MAIN_PRINT_HEADER()

            'ISPIS STVARNOG VRIJEMEN
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' Prints the moment of printing from Now at minute precision, not the time of any
                ' receipt. The whole line is left out when the option is off.
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_ZA_LISTA_TVRTKE)
            ' Prints both ends of the period as dd.MM.yyyy joined by a hyphen. The end date goes
            ' from InObj and is not checked against the rows.
            Call API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE & " " & InObj.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
            ' Counts rows of the same view the loop walks, so the printed count always matches the
            ' number of record blocks below.
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI & " " & CStr(InObj.ListaRacuna_DView.Count))
            ' Rows print in the view's current order, so this line tells the reader which sort
            ' produced it.
            Call API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            '******************************************************
            '*** DATA OF PRINT
            '******************************************************
            If InObj.ListaRacuna_DView.Count <> 0 Then

                ' Everything from this rule to the closing rule prints only when the view has
                ' rows. An empty list gets just the header, the total and the footer, with no
                ' grid.
                Call API_PRINT_NORMAL_Line_Full()

                ' These three column-heading lines mirror each record's layout: receipt number and
                ' amount, then time and np_name, then the JIR alone.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
                Call API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
                Call API_PRINT_NORMAL_Line_Full()

                ' Walks the view by index from 0 to Count-1. For one row, only index 0 runs, and
                ' the view must not change while printing.
                For intIndex = 0 To (InObj.ListaRacuna_DView.Count - 1) Step 1

                    ' Each field is read by column name through the DB-to-app helpers, which turn
                    ' a database value into a text, date or double for printing.
                    rz_broj_full = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_broj_full)
                    rz_vrijeme = mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView(intIndex)!rz_vrijeme)
                    rz_fis_jir = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_fis_jir)
                    np_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!np_name)
                    rz_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView(intIndex)!rz_iznos)

                    ' A receipt with no JIR prints "-" so its third line is never empty and every
                    ' block keeps the same shape.
                    If rz_fis_jir = "" Then rz_fis_jir = "-"

                    ' The format gives a two-digit day and month, a four-digit year and a 24-hour
                    ' clock with seconds.
                    rz_vrijeme_str = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

                    ' "####,##0.00" always shows two decimals and at least one integer digit, with
                    ' grouping and separators from the current culture: under an English culture
                    ' 1234.5 gives "1,234.50", 0 gives "0.00" and -5 gives "-5.00".
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_broj_full, rz_iznos.ToString("####,##0.00"))
                    ' np_name goes in the slot under the str_PRINT_GR_HEAD_VRSTA_PLACANJA heading,
                    ' opposite the receipt time.
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_vrijeme_str, np_name)
                    Call API_PRINT_NORMAL(rz_fis_jir)
                    ' The blank line separates one receipt's block from the next, so each row
                    ' takes four printed lines.
                    Call API_PRINT_NORMAL_Enter()

                Next

                Call API_PRINT_NORMAL_Line_Full()
            End If

            '******************************************************
            '*** FOOTER OF PRINT
            '******************************************************

            'PRAZAN RED
            Call API_PRINT_NORMAL_Enter()

            ' The total comes from InObj.TOT_Total and is not summed from the printed rows. It
            ' uses the same amount format and prints even when the list is empty.
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))

            ' When enabled, the fixed str_PRINT_FOOTER_PLAVO text follows one blank line.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Feeds paper after the last printed line, before API_PRINT_REZAC cuts.
            Call API_PRINT_NORMAL_Enter_Feed()

            'REZANJE PAPIRA
            Call API_PRINT_REZAC()

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The log entry starts with a numeric code that differs in each of the five methods,
            ' followed by the full exception text. The feed and cut inside the Try are skipped
            ' once an exception is thrown, but the interface is still closed.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200018" & vbNewLine & ex.ToString)

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Same report as the company list, but for receipts paid by credit card, taken from a
    ''' cls_preg_Racuni_KARTICE_List. Only the second caption and the error code differ.
    ''' </summary>
    Public Sub MAIN_PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE(ByVal InObj As cls_preg_Racuni_KARTICE_List)
        Try
            Dim rz_broj_full As String = ""
            Dim rz_vrijeme As Date = Nothing
            Dim rz_vrijeme_str As String = ""
            Dim rz_iznos As Double = 0.0
            Dim np_name As String = ""
            Dim rz_fis_jir As String = ""
            Dim intIndex As Integer = 0

            'OPEN PRINT INTERFACE - MUST DO FIRST
            Call StartOption_PRINT_INTERFACE_OPEN()
            'STAMPAČ RESET
            Call API_PRINT_RESET()

            '******************************************************
            '*** HEADER OF PRINT
            '******************************************************

            'LOGO SLIKA - UPISUJE SAMU SE PRE IMENA TVRTKE U HEADER-U
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' Drawn before the header so the logo sits above it, using the same configured
                ' size as the other reports.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'ISPIS HEADER-A PREDEFINIRANOG
            Call MAIN_PRINT_HEADER()

            'ISPIS STVARNOG VRIJEMEN
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
            ' Only this caption marks the printout as the credit-card list. The grid and total
            ' below are identical to the other reports.
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_ZA_LISTA_KRED_KARTICE)
            Call API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE & " " & InObj.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
            ' Counted from the same view the loop prints, so the stated count equals the blocks
            ' printed.
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI & " " & CStr(InObj.ListaRacuna_DView.Count))
            Call API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            '******************************************************
            '*** DATA OF PRINT
            '******************************************************
            If InObj.ListaRacuna_DView.Count <> 0 Then

                ' Prints only when at least one card receipt exists. Otherwise the report goes
                ' straight to the total.
                Call API_PRINT_NORMAL_Line_Full()

                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
                Call API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
                Call API_PRINT_NORMAL_Line_Full()

                ' Each row becomes four lines: number and amount, time and np_name, JIR, then a
                ' blank line.
                For intIndex = 0 To (InObj.ListaRacuna_DView.Count - 1) Step 1

                    rz_broj_full = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_broj_full)
                    rz_vrijeme = mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView(intIndex)!rz_vrijeme)
                    rz_fis_jir = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_fis_jir)
                    np_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!np_name)
                    rz_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView(intIndex)!rz_iznos)

                    ' An empty JIR is shown as "-" so the third line of the block is never blank.
                    If rz_fis_jir = "" Then rz_fis_jir = "-"

                    rz_vrijeme_str = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

                    ' The amount uses the same culture-dependent format as the total, so the
                    ' column and the total line up in style.
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_broj_full, rz_iznos.ToString("####,##0.00"))
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_vrijeme_str, np_name)
                    Call API_PRINT_NORMAL(rz_fis_jir)
                    Call API_PRINT_NORMAL_Enter()

                Next

                ' Closes the grid opened by the rule above the column headings.
                Call API_PRINT_NORMAL_Line_Full()
            End If

            '******************************************************
            '*** FOOTER OF PRINT
            '******************************************************

            'PRAZAN RED
            Call API_PRINT_NORMAL_Enter()

            ' TOT_Total is printed as the list object supplies it, independent of the rows looped
            ' above.
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Feed comes before the cut so the printed lines are advanced out before
            ' API_PRINT_REZAC runs.
            Call API_PRINT_NORMAL_Enter_Feed()

            'REZANJE PAPIRA
            Call API_PRINT_REZAC()

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' Logs under this method's own code and still closes the interface. The caller gets no
            ' exception.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200019" & vbNewLine & ex.ToString)

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the list of cancelled receipts from a cls_preg_Racuni_STORNO_List, with the same
    ''' layout as the other lists. Amounts print exactly as the conversion helper returns them, so a
    ''' negative value keeps its minus sign under the amount format.
    ''' </summary>
    Public Sub MAIN_PRINT_PREGLEDI_LISTA_RACUNA_STORNO(ByVal InObj As cls_preg_Racuni_STORNO_List)
        Try
            Dim rz_broj_full As String = ""
            Dim rz_vrijeme As Date = Nothing
            Dim rz_vrijeme_str As String = ""
            Dim rz_iznos As Double = 0.0
            Dim np_name As String = ""
            Dim rz_fis_jir As String = ""
            Dim intIndex As Integer = 0

            'OPEN PRINT INTERFACE - MUST DO FIRST
            Call StartOption_PRINT_INTERFACE_OPEN()
            'STAMPAČ RESET
            Call API_PRINT_RESET()

            '******************************************************
            '*** HEADER OF PRINT
            '******************************************************

            'LOGO SLIKA - UPISUJE SAMU SE PRE IMENA TVRTKE U HEADER-U
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo prints only when the layout setting asks for it, and always ahead of
                ' the shared header.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'ISPIS HEADER-A PREDEFINIRANOG
            Call MAIN_PRINT_HEADER()

            'ISPIS STVARNOG VRIJEMEN
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
            ' The cancelled-receipt caption is the only header text that separates this printout
            ' from the others.
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_ZA_LISTA_STORNIRANI)
            Call API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE & " " & InObj.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI & " " & CStr(InObj.ListaRacuna_DView.Count))
            ' Sort text comes from the list object, and the rows below follow the view's order.
            Call API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            '******************************************************
            '*** DATA OF PRINT
            '******************************************************
            If InObj.ListaRacuna_DView.Count <> 0 Then

                ' An empty cancelled list skips this whole grid, including the column headings.
                Call API_PRINT_NORMAL_Line_Full()

                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
                Call API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
                Call API_PRINT_NORMAL_Line_Full()

                ' Index-based walk of the view. Row order on paper is the view order at the time
                ' of the call.
                For intIndex = 0 To (InObj.ListaRacuna_DView.Count - 1) Step 1

                    rz_broj_full = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_broj_full)
                    rz_vrijeme = mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView(intIndex)!rz_vrijeme)
                    rz_fis_jir = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_fis_jir)
                    np_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!np_name)
                    rz_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView(intIndex)!rz_iznos)

                    ' A missing JIR becomes "-" so each record keeps its three-line shape.
                    If rz_fis_jir = "" Then rz_fis_jir = "-"

                    ' Seconds are included here, unlike the minute-precision print time in the
                    ' header.
                    rz_vrijeme_str = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_broj_full, rz_iznos.ToString("####,##0.00"))
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_vrijeme_str, np_name)
                    Call API_PRINT_NORMAL(rz_fis_jir)
                    Call API_PRINT_NORMAL_Enter()

                Next

                ' Ends the grid. The total and footer follow whether or not rows were printed.
                Call API_PRINT_NORMAL_Line_Full()
            End If

            '******************************************************
            '*** FOOTER OF PRINT
            '******************************************************

            'PRAZAN RED
            Call API_PRINT_NORMAL_Enter()

            ' Grand total for the cancelled list, taken from TOT_Total and not recomputed from the
            ' printed rows.
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Advances the paper so the cut in API_PRINT_REZAC falls after the footer.
            Call API_PRINT_NORMAL_Enter_Feed()

            'REZANJE PAPIRA
            Call API_PRINT_REZAC()

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' A failure anywhere in the Try, including during open or reset, is logged here, and
            ' the close call below still runs.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200020" & vbNewLine & ex.ToString)

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints receipts for one payment method from a cls_preg_Racuni_VRSTA_PLACANJA_List. Besides
    ''' the usual header, it prints the payment method's name between blank lines before the count.
    ''' </summary>
    Public Sub MAIN_PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA(ByVal InObj As cls_preg_Racuni_VRSTA_PLACANJA_List)
        Try
            Dim rz_broj_full As String = ""
            Dim rz_vrijeme As Date = Nothing
            Dim rz_vrijeme_str As String = ""
            Dim rz_iznos As Double = 0.0
            Dim np_name As String = ""
            Dim rz_fis_jir As String = ""
            Dim intIndex As Integer = 0

            'OPEN PRINT INTERFACE - MUST DO FIRST
            Call StartOption_PRINT_INTERFACE_OPEN()
            'STAMPAČ RESET
            Call API_PRINT_RESET()

            '******************************************************
            '*** HEADER OF PRINT
            '******************************************************

            'LOGO SLIKA - UPISUJE SAMU SE PRE IMENA TVRTKE U HEADER-U
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' Same logo rule and order as in the other reports.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'ISPIS HEADER-A PREDEFINIRANOG
            Call MAIN_PRINT_HEADER()

            'ISPIS STVARNOG VRIJEMEN
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
            ' The caption names the list kind, and the line printed after the period names which
            ' payment method was chosen.
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_ZA_LISTA_NACIN_PLACANJA)
            Call API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE & " " & InObj.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
            ' These blank lines set the payment-method line apart from the period above and the
            ' count below.
            Call API_PRINT_NORMAL_Enter()
            ' Prints InObj.NacinPlacanja_Name after the str_PRINT_NACIN_PLACANJA label. An empty
            ' name leaves only the label on that line.
            Call API_PRINT_NORMAL_Centered(str_PRINT_NACIN_PLACANJA & " " & InObj.NacinPlacanja_Name)
            Call API_PRINT_NORMAL_Enter()
            ' Count of the rows in the view, matching the blocks printed in the grid below.
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI & " " & CStr(InObj.ListaRacuna_DView.Count))
            Call API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            '******************************************************
            '*** DATA OF PRINT
            '******************************************************
            If InObj.ListaRacuna_DView.Count <> 0 Then

                ' Prints the grid only when the filtered view has rows.
                Call API_PRINT_NORMAL_Line_Full()

                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
                Call API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
                Call API_PRINT_NORMAL_Line_Full()

                ' The loop body is identical to the other lists, so any layout change must be
                ' repeated in all five methods to keep them consistent.
                For intIndex = 0 To (InObj.ListaRacuna_DView.Count - 1) Step 1

                    rz_broj_full = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_broj_full)
                    rz_vrijeme = mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView(intIndex)!rz_vrijeme)
                    rz_fis_jir = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_fis_jir)
                    np_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!np_name)
                    rz_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView(intIndex)!rz_iznos)

                    ' The "-" keeps a receipt without a JIR from printing an empty line.
                    If rz_fis_jir = "" Then rz_fis_jir = "-"

                    rz_vrijeme_str = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

                    ' The amount is formatted with the same pattern as TOT_Total.
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_broj_full, rz_iznos.ToString("####,##0.00"))
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_vrijeme_str, np_name)
                    Call API_PRINT_NORMAL(rz_fis_jir)
                    Call API_PRINT_NORMAL_Enter()

                Next

                ' Closing rule of the grid, printed only when the grid was printed.
                Call API_PRINT_NORMAL_Line_Full()
            End If

            '******************************************************
            '*** FOOTER OF PRINT
            '******************************************************

            'PRAZAN RED
            Call API_PRINT_NORMAL_Enter()

            ' TOT_Total for the chosen payment method, as supplied by the list object.
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Feed, then cut, then close, in the same order as every report here.
            Call API_PRINT_NORMAL_Enter_Feed()

            'REZANJE PAPIRA
            Call API_PRINT_REZAC()

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The error code differs from the other methods, so log entries can be traced to this
            ' report.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200021" & vbNewLine & ex.ToString)

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints receipts for one chosen company from a cls_preg_Racuni_TVRTKA_List. Besides the usual
    ''' header, it prints the company's Naziv between blank lines.
    ''' </summary>
    Public Sub MAIN_PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE(ByVal InObj As cls_preg_Racuni_TVRTKA_List)
        Try
            Dim rz_broj_full As String = ""
            Dim rz_vrijeme As Date = Nothing
            Dim rz_vrijeme_str As String = ""
            Dim rz_iznos As Double = 0.0
            Dim np_name As String = ""
            Dim rz_fis_jir As String = ""
            Dim intIndex As Integer = 0

            'OPEN PRINT INTERFACE - MUST DO FIRST
            Call StartOption_PRINT_INTERFACE_OPEN()
            'STAMPAČ RESET
            Call API_PRINT_RESET()

            '******************************************************
            '*** HEADER OF PRINT
            '******************************************************

            'LOGO SLIKA - UPISUJE SAMU SE PRE IMENA TVRTKE U HEADER-U
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is optional and drawn before the shared header.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'ISPIS HEADER-A PREDEFINIRANOG
            Call MAIN_PRINT_HEADER()

            'ISPIS STVARNOG VRIJEMEN
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
            ' Caption for a single company's list. The company name follows on its own centred
            ' line below.
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_ZA_LISTA_POJED_TVRTKE)
            Call API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE & " " & InObj.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
            Call API_PRINT_NORMAL_Enter()
            ' Reads InObj.Tvrtka_Obj.Naziv. If Tvrtka_Obj is Nothing, the exception jumps to the
            ' Catch block, so the grid, the total and the cut are not printed.
            Call API_PRINT_NORMAL_Centered(str_PRINT_TVRTKA & " " & InObj.Tvrtka_Obj.Naziv)
            Call API_PRINT_NORMAL_Enter()
            ' The count reflects only the rows in the view, which is this company's receipts as
            ' supplied by the list object.
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI & " " & CStr(InObj.ListaRacuna_DView.Count))
            Call API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            '******************************************************
            '*** DATA OF PRINT
            '******************************************************
            If InObj.ListaRacuna_DView.Count <> 0 Then

                ' Prints the grid only when this company has rows in the view.
                Call API_PRINT_NORMAL_Line_Full()

                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
                Call API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
                Call API_PRINT_NORMAL_Line_Full()

                ' Same per-row layout as the other lists: three text lines and a blank line for
                ' each receipt.
                For intIndex = 0 To (InObj.ListaRacuna_DView.Count - 1) Step 1

                    rz_broj_full = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_broj_full)
                    rz_vrijeme = mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView(intIndex)!rz_vrijeme)
                    rz_fis_jir = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!rz_fis_jir)
                    np_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(intIndex)!np_name)
                    rz_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView(intIndex)!rz_iznos)

                    ' An empty JIR prints as "-".
                    If rz_fis_jir = "" Then rz_fis_jir = "-"

                    ' Full timestamp per receipt, down to the second.
                    rz_vrijeme_str = rz_vrijeme.ToString("dd.MM.yyyy HH:mm:ss")

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_broj_full, rz_iznos.ToString("####,##0.00"))
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(rz_vrijeme_str, np_name)
                    Call API_PRINT_NORMAL(rz_fis_jir)
                    Call API_PRINT_NORMAL_Enter()

                Next

                ' Closes the grid before the blank line and the total.
                Call API_PRINT_NORMAL_Line_Full()
            End If

            '******************************************************
            '*** FOOTER OF PRINT
            '******************************************************

            'PRAZAN RED
            Call API_PRINT_NORMAL_Enter()

            ' Bold total line with str_PRINT_UKUPNO on the left and the formatted TOT_Total on the
            ' right.
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))

            ' Optional footer, with the same flag and text as the other reports.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Paper feed before the cut, in the same order as in all five methods.
            Call API_PRINT_NORMAL_Enter_Feed()

            'REZANJE PAPIRA
            Call API_PRINT_REZAC()

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' Logs with this report's own code and then closes the interface, mirroring the normal
            ' end of the Try.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200022" & vbNewLine & ex.ToString)

            'CLOSE PRINT INTERFACE - MUST DO ON END
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

#End Region

#End Region

End Class
