' Prints warehouse document lists and a stock-level report on the POS printer as part of the
' partial print class. Each public sub follows the same sequence: open the print interface, reset,
' optional logo, shared header, optional print time, then a caption with its filter lines. After
' that come a table built row by row from a data view through the DB-to-app conversion helpers,
' optional totals and footer, a final feed and the closing call. The varConfig globals decide
' which optional blocks appear, and the str_PRINT strings supply every label. On an exception the
' method logs a method-specific numeric tag with the exception text and still closes the
' interface, so the close call is made on both the normal and the error path.
Imports System.Drawing.Printing
Imports System.Drawing
Imports Microsoft.VisualBasic

Partial Public Class cls_print_PRINTER_POS

#Region "MAIN PRINT FUNCTIONS SKLADISTE"
    ''' <summary>
    ''' Prints the PRIMKA list. Each row takes two printed lines: supplier name and date first, then
    ''' posting date and row total. The footer totals are read from InObj's Total_ fields rather
    ''' than summed from the printed rows.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_LISTA_PRIMKI(InObj As cls_sklad_PRIMKA_MAIN_List)
        Try

            Dim str_dobavljac_naziv As String = ""
            ' Assigning Nothing to a Date gives its default value, whose Year is 1. That is the
            ' same value the Year checks at 63 and 68 treat as "no date".
            Dim date_pr_datum As Date = Nothing
            Dim date_pr_datum_knjizenje As Date = Nothing
            Dim date_pr_datum_str As String = ""
            Dim date_pr_datum_knjizenje_str As String = ""
            ' Declared as Double despite the int_ prefix, because the row total carries decimals
            ' and is printed with two decimal places.
            Dim int_count_ukupno As Double = 0
            Dim i As Integer = 0
            '####################################################################
            'OPEN INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()
            '####################################################################
            'ZAGLAVLJE
            '-------------------------------------------------------------------
            API_PRINT_RESET()
            ' The logo is sent only when the layout config enables it. Its width and height also
            ' come from that config.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            ' The shared header always prints after the optional logo and before the time line and
            ' caption, so every list opens the same way.
            MAIN_PRINT_HEADER()
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time is the current local clock at printing, not a date taken from the
                ' documents, formatted dd.MM.yyyy HH:mm.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '-------------------------------
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_PRIMKI)
            ' When Is_All is False, the query period prints as two dd.MM.yyyy dates joined by a
            ' hyphen with no spaces. Otherwise a single all-documents label replaces both lines.
            If InObj.QueryObj.Is_All = False Then
                API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                API_PRINT_BOLD_1_Centered(InObj.QueryObj.DateStart.ToString("dd.MM.yyyy") + "-" + InObj.QueryObj.DateEnd.ToString("dd.MM.yyyy"))
            Else
                API_PRINT_BOLD_1_Centered(str_PRINT_SVI_DOKUMENTI)
            End If
            ' A Dobavljac_ID of -1 is treated as no supplier filter. Any other value prints the
            ' supplier label, the supplier name and a blank line.
            If InObj.QueryObj.Dobavljac_ID <> -1 Then
                API_PRINT_NORMAL_Centered(str_frmPrintA4_lbl_DOBAVLJAC)
                API_PRINT_NORMAL_Centered(InObj.QueryObj.Dobavljac_Name)
                API_PRINT_NORMAL_Enter()
            End If
            ' The count printed is the view's Count, so it matches the number of rows the loop
            ' below prints.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_PRIMKI_U_LISTI + " " & InObj.PrimkeDView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            ' An empty view skips the separator lines, column heads and rows. The totals block
            ' after it still prints.
            If InObj.PrimkeDView.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()

                ' These two header lines mirror the two lines printed per row, so each caption
                ' sits above the value in the same position.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_DOBAVLJAC, str_PRINT_GR_HEAD_NADNEVAK)
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_DAT_KNJIZENJA, str_PRINT_GR_HEAD_UKUPNO)

                API_PRINT_NORMAL_Line_Full()
                '###################################################################
                'LISTA PRIMKI
                For i = 0 To InObj.PrimkeDView.Count - 1
                    ' Each field goes through a conversion helper by column name. If a name is not
                    ' found, the exception jumps to the catch block and the rest of the document
                    ' is not printed.
                    str_dobavljac_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.PrimkeDView(i)("do_name"))
                    date_pr_datum = mod_convert_data_DB_To_APP_Get_DATE(InObj.PrimkeDView(i)("pr_datum"))
                    date_pr_datum_knjizenje = mod_convert_data_DB_To_APP_Get_DATE(InObj.PrimkeDView(i)("pr_datum_knjizenja"))
                    int_count_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.PrimkeDView(i)("count_ukupno"))

                    ' A converted date whose Year is 1 (the Date default) is shown as "-" instead
                    ' of a formatted date. The posting date gets the same treatment below.
                    If date_pr_datum.Year <> 1 Then
                        date_pr_datum_str = date_pr_datum.ToString("dd.MM.yyyy")
                    Else
                        date_pr_datum_str = "-"
                    End If
                    If date_pr_datum_knjizenje.Year <> 1 Then
                        date_pr_datum_knjizenje_str = date_pr_datum_knjizenje.ToString("dd.MM.yyyy")
                    Else
                        date_pr_datum_knjizenje_str = "-"
                    End If

                    API_PRINT_NORMAL_LeftAndRight_Smart(str_dobavljac_naziv, date_pr_datum_str)
                    ' The format "####,##0.00" groups thousands and always keeps two decimals. For
                    ' example, 1234.5 becomes 1,234.50, with the group and decimal separators
                    ' taken from the current culture.
                    API_PRINT_NORMAL_LeftAndRight_Smart(date_pr_datum_knjizenje_str, int_count_ukupno.ToString("####,##0.00"))
                Next
                '###################################################################
                'FOODTER
                '-------------------------------
            End If
            '#############
            API_PRINT_NORMAL_Enter()
            ' The POVRATNA_NAKNADA line appears only for a nonzero amount. OSNOVICA and UKUPNO
            ' always print, even for an empty list.
            If InObj.Total_POVRATNA_NAKNADA <> 0 Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POVRATNA_NAKNADA, InObj.Total_POVRATNA_NAKNADA.ToString("####,##0.00"))
            End If
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Total_OSNOVICA.ToString("####,##0.00"))
            ' The PDV line depends on the print-options flag. Hiding it does not change the UKUPNO
            ' value printed below.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Total_PDV.ToString("####,##0.00"))
            End If
            ' The grand total is the only footer amount printed in bold.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Total_UKUPNO.ToString("####,##0.00"))
            '#############
            API_PRINT_NORMAL_Enter()
            ' Total_STAVKE_Count prints with plain ToString, without the thousands format. Of
            ' these lists, only the PRIMKA list prints an item count.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNAN_BROJ_STAVKI, InObj.Total_STAVKE_Count.ToString)
            ' The optional footer text is preceded by a blank line and appears only when the
            ' layout config enables it.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            ' The feed and the API_PRINT_REZAC call end the document. Both must come before the
            ' interface is closed, because closing is the last step of the sequence.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            '####################################################################
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The error is only logged, not rethrown, so the caller gets no signal that printing
            ' failed. Closing the interface here matches the normal path.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("476550003" + vbNewLine + ex.ToString)
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the OTPIS list with one line per row: number and date on the left, row total on the
    ''' right. The footer reads InObj's count_ fields.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_LISTA_OTPISA(InObj As cls_sklad_OTPIS_List)
        Try

            Dim int_ot_broj As Integer = 0
            Dim date_ot_datum As Date = Nothing
            ' Holds the row total as a Double with two printed decimals, despite the Dec_ prefix.
            Dim Dec_count_ukupno As Double = 0
            Dim i As Integer = 0
            '####################################################################
            'OPEN INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()
            '####################################################################
            'ZAGLAVLJE
            '-------------------------------------------------------------------
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            MAIN_PRINT_HEADER()
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '-------------------------------
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_OTPISA)
            ' The period flag and dates are read directly from InObj, not from a nested query
            ' object as in the PRIMKA list.
            If InObj.IsAll = False Then
                API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                API_PRINT_BOLD_1_Centered(InObj.DateStart.ToString("dd.MM.yyyy") + "-" + InObj.DateEnd.ToString("dd.MM.yyyy"))
            Else
                API_PRINT_BOLD_1_Centered(str_PRINT_SVI_DOKUMENTI)
            End If
            ' The row count comes from the same view the loop walks, so the number matches the
            ' printed lines.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_OTPISA_U_LISTI + " " & InObj.OtpisDView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            If InObj.OtpisDView.Count <> 0 Then

                API_PRINT_NORMAL_Line_Full()

                ' A single header line: number and date captions combined on the left, total
                ' caption on the right, matching the one-line rows.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ + " (" + str_PRINT_GR_HEAD_NADNEVAK + ")", str_PRINT_GR_HEAD_UKUPNO)

                API_PRINT_NORMAL_Line_Full()
                '###################################################################
                'LISTA OTPISA
                For i = 0 To InObj.OtpisDView.Count - 1
                    ' The number is converted to Integer and later joined with CStr, so it prints
                    ' without grouping separators.
                    int_ot_broj = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.OtpisDView(i)("ot_broj"))
                    ' There is no Year-1 check here, unlike the PRIMKA list, so a default date
                    ' prints formatted as it is.
                    date_ot_datum = mod_convert_data_DB_To_APP_Get_DATE(InObj.OtpisDView(i)("ot_datum"))
                    Dec_count_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.OtpisDView(i)("count_ukupno"))

                    ' Example: number 15 with a total of 250 prints "15 (dd.MM.yyyy)" on the left
                    ' and "250.00" on the right.
                    API_PRINT_NORMAL_LeftAndRight_Smart(CStr(int_ot_broj) + " (" + date_ot_datum.ToString("dd.MM.yyyy") + ")", Dec_count_ukupno.ToString("####,##0.00"))
                Next
                '###################################################################
                'FOODTER
                '-------------------------------
            End If
            '#############
            API_PRINT_NORMAL_Enter()
            ' The footer mirrors the PRIMKA list except that it prints no item-count line.
            ' POVRATNA_NAKNADA still appears only when nonzero.
            If InObj.count_POVRATNA_NAKNADA <> 0 Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POVRATNA_NAKNADA, InObj.count_POVRATNA_NAKNADA.ToString("####,##0.00"))
            End If
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.count_OSNOVICA.ToString("####,##0.00"))
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.count_PDV.ToString("####,##0.00"))
            End If
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.count_UKUPNO.ToString("####,##0.00"))
            '#############
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            '####################################################################
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("476550004" + vbNewLine + ex.ToString)
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the IZDATNICA list with one line per row. The right side combines the mo_oznaka label
    ''' with the row total in parentheses.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_LISTA_IZDATNICA(InObj As cls_sklad_IZDATNICA_List)
        Try

            Dim int_iz_broj As Integer = 0
            Dim date_iz_datum As Date = Nothing
            ' Despite its name, this variable is filled from the mo_oznaka column at 233.
            Dim str_mo_naziv As String = ""
            Dim Dec_count_ukupno As Double = 0
            Dim i As Integer = 0
            '####################################################################
            'OPEN INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()
            '####################################################################
            'ZAGLAVLJE
            '-------------------------------------------------------------------
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            MAIN_PRINT_HEADER()
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '-------------------------------
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_IZDATNICA)
            If InObj.IsAll = False Then
                API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                API_PRINT_BOLD_1_Centered(InObj.DateStart.ToString("dd.MM.yyyy") + "-" + InObj.DateEnd.ToString("dd.MM.yyyy"))
            Else
                API_PRINT_BOLD_1_Centered(str_PRINT_SVI_DOKUMENTI)
            End If
            API_PRINT_NORMAL_Centered(str_PRINT_BR_IZDATNICA_U_LISTI + " " & InObj.IzdatnicaDView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            If InObj.IzdatnicaDView.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()

                ' The header pairs captions the same way the row line does: number (date) on the
                ' left, MJ_OTPREME (total) on the right.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ + " (" + str_PRINT_GR_HEAD_NADNEVAK + ")", str_PRINT_GR_HEAD_MJ_OTPREME + " (" + str_PRINT_GR_HEAD_UKUPNO + ")")

                API_PRINT_NORMAL_Line_Full()
                '###################################################################
                'LISTA IZDATNICA
                For i = 0 To InObj.IzdatnicaDView.Count - 1
                    int_iz_broj = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.IzdatnicaDView(i)("iz_broj"))
                    date_iz_datum = mod_convert_data_DB_To_APP_Get_DATE(InObj.IzdatnicaDView(i)("iz_datum"))
                    ' Read as text, so an empty label leaves the right column starting with a
                    ' space before the parenthesised total.
                    str_mo_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.IzdatnicaDView(i)("mo_oznaka"))
                    Dec_count_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.IzdatnicaDView(i)("count_ukupno"))

                    ' Example: number 7, label A and a total of 1234.5 print "7 (dd.MM.yyyy)" on
                    ' the left and "A (1,234.50)" on the right.
                    API_PRINT_NORMAL_LeftAndRight_Smart(CStr(int_iz_broj) + " (" + date_iz_datum.ToString("dd.MM.yyyy") + ")", str_mo_naziv + " (" + Dec_count_ukupno.ToString("####,##0.00") + ")")
                Next
                '###################################################################
                'FOODTER
                '-------------------------------
            End If
            '#############
            API_PRINT_NORMAL_Enter()
            ' The totals come from the count_ fields. PDV is again gated by the print-options
            ' flag, and the bold UKUPNO line always prints.
            If InObj.count_POVRATNA_NAKNADA <> 0 Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POVRATNA_NAKNADA, InObj.count_POVRATNA_NAKNADA.ToString("####,##0.00"))
            End If
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.count_OSNOVICA.ToString("####,##0.00"))
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.count_PDV.ToString("####,##0.00"))
            End If
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.count_UKUPNO.ToString("####,##0.00"))
            '#############
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            '####################################################################
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("476550005" + vbNewLine + ex.ToString)
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    '#####################################
    Public Sub MAIN_PRINT_SKLADISTE_LISTA_INVENTURA(InObj As cls_sklad_INVENTURA_List)
        ' Prints the INVENTURA list as date and posting text, one line per row. There is no
        ' period, sort description or totals block, so the document goes straight from rows to the
        ' optional footer.
        Try

            ' Despite its name, date_in_naziv holds the in_nadnevak date. str_sv_naziv holds the
            ' in_knjizenje_str text as read.
            Dim date_in_naziv As Date
            Dim str_sv_naziv As String
            Dim i As Integer = 0
            '####################################################################
            'OPEN INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()
            '####################################################################
            'ZAGLAVLJE
            '-------------------------------------------------------------------
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            MAIN_PRINT_HEADER()
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '-------------------------------
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_INVENTURA)
            ' The count is printed before the empty check, so an empty list still shows its count
            ' of zero.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_INVENTURA_U_LISTI + " " & InObj.InventuraList_DView.Count)

            If InObj.InventuraList_DView.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()

                ' The header captions match the two values per row: date on the left, posting text
                ' on the right.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NADNEVAK, str_PRINT_GR_HEAD_KNJIZENJE)

                API_PRINT_NORMAL_Line_Full()
                '###################################################################
                'LISTA INVENTURA
                For i = 0 To InObj.InventuraList_DView.Count - 1
                    ' This date is formatted without a Year-1 check, so a default value prints as
                    ' it is.
                    date_in_naziv = mod_convert_data_DB_To_APP_Get_DATE(InObj.InventuraList_DView(i)("in_nadnevak"))
                    str_sv_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.InventuraList_DView(i)("in_knjizenje_str"))

                    ' The posting column prints the stored text as it is, with no formatting
                    ' applied.
                    API_PRINT_NORMAL_LeftAndRight_Smart(date_in_naziv.ToString("dd.MM.yyyy"), str_sv_naziv)
                Next
            End If
            ' No feed or blank line is added between the last row and this optional footer other
            ' than its own blank line.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            '####################################################################
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4563245324555" + vbNewLine + ex.ToString)
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the basic stock-level report in three columns. A minimum of -1 prints as "-". No
    ''' totals block is printed.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO(InObj As cls_sklad_REPORT_Stanje_Osnovno)
        Try

            Dim str_sk_naziv As String
            Dim dec_min_kolicina As Double
            Dim str_dec_min_kolicina As String
            Dim dec_kolicina As Double
            Dim i As Integer = 0
            '####################################################################
            'OPEN INTERFACE
            StartOption_PRINT_INTERFACE_OPEN()
            '####################################################################
            'ZAGLAVLJE
            '-------------------------------------------------------------------
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            MAIN_PRINT_HEADER()
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            '-------------------------------
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_STANJE_SKLADISTA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_STANJE_SKLADISTA_2)
            API_PRINT_BOLD_1_Centered(str_PRINT_NaDan)
            ' The report date is InObj.DateEnd and includes hours and minutes, unlike the
            ' date-only periods of the lists.
            API_PRINT_BOLD_1_Centered(InObj.DateEnd.ToString("dd.MM.yyyy HH:mm"))
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            ' Each filter line prints only when its string is non-empty, so the header grows with
            ' the active filters.
            If InObj.Filter_Search_Text <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_SEARCH_TEXT + " " + InObj.Filter_Search_Text)
            End If

            ' The row count prints between the search text and the other filter lines, and comes
            ' from the same view the loop walks.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI + " " & InObj.ResultListDView_STANJE_SKLADISTA.Count)
            If InObj.Filter_Main_Description <> "" Then
                API_PRINT_NORMAL_Centered(str_PT_FILTER + " " + InObj.Filter_Main_Description)
            End If
            If InObj.Filter_GrupaSirovina <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_GRUPA_SIROVINA + " " + InObj.Filter_GrupaSirovina)
            End If
            If InObj.Filter_KategorijaSirovina <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_KATEGORIJA_SIROVINA + " " + InObj.Filter_KategorijaSirovina)
            End If


            If InObj.ResultListDView_STANJE_SKLADISTA.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()
                ' The three-column call lays out name, minimum quantity and current quantity, both
                ' as caption and in every row.
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_KOL_MIN, str_PRINT_GR_HEAD_KOL_NA_SKLADISTU)
                API_PRINT_NORMAL_Line_Full()

                ' Rows print in the view's order, which the SortBy_Description line above
                ' describes.
                For i = 0 To InObj.ResultListDView_STANJE_SKLADISTA.Count - 1
                    str_sk_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResultListDView_STANJE_SKLADISTA(i)("SirName"))
                    dec_min_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultListDView_STANJE_SKLADISTA(i)("SirMinKolicina"))
                    dec_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultListDView_STANJE_SKLADISTA(i)("KolicinaNaSkladistu"))
                    ' A minimum of -1 is treated as "no minimum" and printed as "-". Otherwise it
                    ' prints with four decimals, so 2.5 becomes 2.5000.
                    If dec_min_kolicina <> -1 Then
                        str_dec_min_kolicina = dec_min_kolicina.ToString("####,##0.0000")
                    Else
                        str_dec_min_kolicina = "-"
                    End If
                    ' The stock quantity is always formatted with four decimals. Negative values
                    ' keep their sign, for example -3 becomes -3.0000.
                    API_PRINT_NORMAL_3_Columns(str_sk_naziv, str_dec_min_kolicina, dec_kolicina.ToString("####,##0.0000"))
                Next
                ' Only this report draws a closing separator after the rows, and only when the
                ' view has at least one row.
                API_PRINT_NORMAL_Line_Full()
            End If
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            '####################################################################
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' As in the other methods, the error is logged with its own tag and the interface is
            ' closed without rethrowing.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("476554339" + vbNewLine + ex.ToString)
            'CLOSE INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub
#End Region

End Class
