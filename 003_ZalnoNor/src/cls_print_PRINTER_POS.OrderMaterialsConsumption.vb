' Prints four management reports on the POS printer, each as one self-contained slip. Every method
' follows the same order: it opens the print interface, resets the printer, prints the optional
' logo and the shared header, then captions, a table of rows, an optional footer, a feed and a
' cut, and finally closes the interface. Rows are read by column name from a data view or data
' table on the input object and converted with the mod_convert_data_DB_To_APP helpers. Quantities
' and amounts are formatted as "####,##0.00". Flags on the varConfig objects decide which optional
' lines appear. Any exception is written to the error log with a fixed code, the interface is
' closed again, and nothing is rethrown to the caller.
Partial Public Class cls_print_PRINTER_POS


    ''' <summary>
    ''' Prints the consumption list for the filters held in InObj.QueryObj. It prints the period,
    ''' six filter lines, the row count and the sort text, then one name/quantity line per row of
    ''' Result_DView.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_SIROVINA(ByVal InObj As cls_man_NARUDZBA_Utrosak_Sirovina)
        Try
            ' The open call must come before any API_PRINT call. Both the normal path and the
            ' Catch block end with StartOption_PRINT_INTERFACE_CLOSE, so each open is matched by a
            ' close.
            Me.StartOption_PRINT_INTERFACE_OPEN()
            Me.API_PRINT_RESET()

            ' The logo is printed before MAIN_PRINT_HEADER so that it heads the slip. Its size
            ' comes from the configured width and height.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then Me.API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            MAIN_PRINT_HEADER()

            ' This timestamp is the moment of printing, taken from Now, and is independent of the
            ' reported period.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then Me.API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_UTROSAK_SIROVINA)
            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_U_NARUDZBAMA)
            Me.API_PRINT_NORMAL_Enter()

            Me.API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' Only the date parts of the start and end values are printed, as
            ' "dd.MM.yyyy-dd.MM.yyyy", so any time of day in the query is not shown.
            Me.API_PRINT_BOLD_1_Centered(InObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.QueryObj.var_UseTime_end.ToString("dd.MM.yyyy"))

            ' An empty name prints "-" so that every filter label still gets a line. In VB, a
            ' Nothing string compares equal to "", so Nothing also falls into the "-" branch.
            If InObj.QueryObj.var_Akcija_Name <> "" Then
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_AKCIJA, InObj.QueryObj.var_Akcija_Name)
            Else
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_AKCIJA, "-")
            End If

            If InObj.QueryObj.var_Sirovina_Kategorija_Name <> "" Then
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_SIROVINA_KATEGORIJA, InObj.QueryObj.var_Sirovina_Kategorija_Name)
            Else
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_SIROVINA_KATEGORIJA, "-")
            End If

            If InObj.QueryObj.var_Sirovina_Grupa_Name <> "" Then
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_SIROVINA_GRUPA, InObj.QueryObj.var_Sirovina_Grupa_Name)
            Else
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_SIROVINA_GRUPA, "-")
            End If

            If InObj.QueryObj.var_UseKonobar_Name <> "" Then
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KONOBAR, InObj.QueryObj.var_UseKonobar_Name)
            Else
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KONOBAR, "-")
            End If

            If InObj.QueryObj.var_UseStol_Name <> "" Then
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_STOL, InObj.QueryObj.var_UseStol_Name)
            Else
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_STOL, "-")
            End If

            If InObj.QueryObj.var_UseKasa_Name <> "" Then
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KASA, InObj.QueryObj.var_UseKasa_Name)
            Else
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KASA, "-")
            End If

            Me.API_PRINT_NORMAL_Enter()

            ' The count is printed even when it is zero. In that case the table below is skipped,
            ' and the slip shows only the header, filters, count and footer.
            Me.API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.Result_DView.Count)
            Me.API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            If InObj.Result_DView.Count <> 0 Then
                Me.API_PRINT_NORMAL_Line_Full()

                ' PRINT GORNJI DIO
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_KOLICINA)
                Me.API_PRINT_NORMAL_Line_Full()

                For i As Integer = 0 To InObj.Result_DView.Count - 1
                    ' The view must contain the columns "si_ime" and "KOLICINA". If a column is
                    ' missing, an exception jumps to the Catch block, which closes the interface
                    ' without reaching the cut, so the slip is left partly printed.
                    Dim varName As String = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView.Item(i).Item("si_ime"))
                    Dim varKolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView.Item(i).Item("KOLICINA"))

                    ' The number follows current-culture separators. For example, 1234.5 prints as
                    ' "1,234.50" under en-US or "1.234,50" under hr-HR, and 0.004 prints as
                    ' "0.00".
                    Me.API_PRINT_NORMAL_LeftAndRight_Smart(varName, varKolicina.ToString("####,##0.00"))
                Next

                Me.API_PRINT_NORMAL_Line_Full()

            End If

            Me.API_PRINT_NORMAL_Enter()

            ' PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' The footer gets an extra blank line above it, and only when the flag is set.
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            Me.API_PRINT_NORMAL_Enter_Feed()

            Me.API_PRINT_REZAC()

            Me.StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The Catch block needs its own close, because an exception raised earlier in the Try
            ' skips the close call at the end of the normal path.
            Call mod_log_ErrorFileWrite("4734880032" & vbNewLine & ex.ToString)
            Me.StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the difference report. The period comes straight from InObj rather than from a
    ''' QueryObj, and no filter lines are printed. Each row of Result_DView_FULL takes two printer
    ''' lines: the name with the difference, then the receipt quantity and the order quantity.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA(ByVal InObj As cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika)
        Try
            Me.StartOption_PRINT_INTERFACE_OPEN()
            Me.API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then Me.API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then Me.API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_UTROSAK_SIROVINA)
            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_U_NARUDZBAMA)
            ' A third bold caption is added to the two used by the plain consumption report.
            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_RAZLIKA)
            Me.API_PRINT_NORMAL_Enter()

            Me.API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            Me.API_PRINT_BOLD_1_Centered(InObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.var_UseTime_end.ToString("dd.MM.yyyy"))
            Me.API_PRINT_NORMAL_Enter()
            Me.API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.Result_DView_FULL.Count)
            Me.API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            If InObj.Result_DView_FULL.Count <> 0 Then
                Me.API_PRINT_NORMAL_Line_Full()

                ' PRINT GORNJI DIO
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_KOL_RAZLIKA)
                ' This second header line uses the same ten-space separator as the second line of
                ' each row. The columns line up only through that fixed spacing, not through a
                ' computed width.
                Me.API_PRINT_NORMAL(str_PRINT_GR_HEAD_KOL_RACUNI & "          " & str_PRINT_GR_HEAD_KOL_NARUDZBA)
                Me.API_PRINT_NORMAL_Line_Full()

                For i As Integer = 0 To InObj.Result_DView_FULL.Count - 1
                    Dim varName As String = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView_FULL.Item(i).Item("si_ime"))
                    Dim varKolicina_NARUDZBA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL.Item(i).Item("KOLICINA_NARUDZBE"))
                    Dim varKolicina_RACUNI As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL.Item(i).Item("KOLICINA_RACUNI"))
                    ' The difference is read from the KOLICINA_RAZLIKA column, not computed here
                    ' from the other two quantities.
                    Dim varKolicina_RAZLIKA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView_FULL.Item(i).Item("KOLICINA_RAZLIKA"))

                    ' The first line pairs the name with the difference. For example, if receipts
                    ' are 5.00, orders 3.00 and the column holds 2.00, the lines are "name ...
                    ' 2.00" and then "5.00          3.00".
                    Me.API_PRINT_NORMAL_LeftAndRight_Smart(varName, varKolicina_RAZLIKA.ToString("####,##0.00"))
                    Me.API_PRINT_NORMAL(varKolicina_RACUNI.ToString("####,##0.00") & "          " & varKolicina_NARUDZBA.ToString("####,##0.00"))
                Next

                Me.API_PRINT_NORMAL_Line_Full()

            End If

            Me.API_PRINT_NORMAL_Enter()

            ' PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            Me.API_PRINT_NORMAL_Enter_Feed()

            Me.API_PRINT_REZAC()

            Me.StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4734880032" & vbNewLine & ex.ToString)
            Me.StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ' management konzumacija
    Public Sub MAIN_PRINT_MANAGEMENT_KONZUMACIJA(ByVal InObj As cls_man_KONZUMACIJA_Item)
        ' Prints one consumption document. It shows the caption with InObj.Broj_Full, the document
        ' time, an optional customer block, the waiter, register, person and table lines, then the
        ' items in a layout chosen by var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA.
        Try

            Dim varIME As String
            Dim varCijena As Double
            Dim varKolicina As Double
            Dim varIznos As Double

            Dim i As Integer = 0

            Me.StartOption_PRINT_INTERFACE_OPEN()
            Me.API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then Me.API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            ' PRINT TVRTKA
            MAIN_PRINT_HEADER()

            ' PRINT VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then Me.API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_KONZUMACIJA & ": " & InObj.Broj_Full)
            Me.API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME & " " & InObj.Vrijeme.ToString("dd.MM.yyyy HH:mm"))

            ' A Tvrtka_ID of -1 means no customer block is printed. Inside the block, the address
            ' line is skipped when the combined address is empty, and the OIB line is skipped when
            ' the OIB is empty.
            If InObj.Tvrtka_ID <> -1 Then
                Me.API_PRINT_NORMAL_RightAlign(str_PRINT_KUPAC)
                Me.API_PRINT_NORMAL_RightAlign(InObj.Tvrtka_Name)
                Dim varAdresa As String = TXT_FORMAT_GetCombinedNameWithComma(InObj.Tvrtka_Address_Name, InObj.Tvrtka_Address_Number, InObj.Tvrtka_Mjesto_PostanskiBroj, InObj.Tvrtka_Mjesto_Name)

                If varAdresa <> "" Then Me.API_PRINT_NORMAL_RightAlign(varAdresa)
                If InObj.Tvrtka_OIB <> "" Then Me.API_PRINT_NORMAL_RightAlign(str_PRINT_OIB & " " & InObj.Tvrtka_OIB)
            End If

            Me.API_PRINT_NORMAL_Centered(str_PRINT_KONOBAR & " " & InObj.Konobar_Name)
            If varConfig_KASA_INFO.Kasa_Name <> "" Then Me.API_PRINT_NORMAL_Centered(str_PRINT_KASA & " " & InObj.Kasa_Name)
            ' The person line needs both the configuration flag and a Narucitelj_ID other than -1.
            If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_PRIKAZ_OSOBE1 Then
                If InObj.Narucitelj_ID <> -1 Then
                    Me.API_PRINT_NORMAL_Enter()
                    Me.API_PRINT_NORMAL_Centered(str_PRINT_OSOBA & " " & InObj.Narucitelj_Name)
                End If
            End If

            ' The table line is printed only when tables are enabled in the licence settings, and
            ' it is printed left-aligned rather than centered.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES Then Me.API_PRINT_NORMAL(str_PRINT_STOL_OZNAKA & " " & InObj.Stol_Name)

            Me.API_PRINT_NORMAL_Line_Full()

            ' PRINT GORNJI DIO
            If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA Then
                ' The same SHOW_CIJENA flag is tested again for the rows, the total and the
                ' notice. This keeps the four-column header with the four-column rows, and the
                ' two-column header with name/quantity rows.
                Me.API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
            Else
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
            End If

            Me.API_PRINT_NORMAL_Line_Full()

            ' If the table has zero rows, the two rules print with nothing between them.
            For i = 0 To InObj.StavkeDTable.Rows.Count - 1
                varIME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.StavkeDTable.Rows(i)("ar_naziv"))
                varCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.StavkeDTable.Rows(i)("kzs_cijena"))
                varKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.StavkeDTable.Rows(i)("kzs_kolicina"))
                ' The amount is taken from kzs_iznos as stored, not recalculated from price times
                ' quantity.
                varIznos = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.StavkeDTable.Rows(i)("kzs_iznos"))

                If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA Then
                    Me.API_PRINT_NORMAL_4_Columns(varIME, varCijena.ToString("####,##0.00"), varKolicina.ToString("####,##0.00"), varIznos.ToString("####,##0.00"))
                Else
                    Me.API_PRINT_NORMAL_LeftAndRight_Smart(varIME, varKolicina.ToString("####,##0.00"))
                End If
            Next

            Me.API_PRINT_NORMAL_Line_Full()

            ' The total comes from InObj.Total_Ukupno, not from summing the printed rows, and
            ' appears only in the price layout.
            If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA Then Me.API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Total_Ukupno.ToString("####,##0.00"))

            ' Two blank lines leave room for a handwritten signature above a right-aligned rule of
            ' 18 underscores, with the label printed under it.
            If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS Then
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_RightAlign("__________________")
                Me.API_PRINT_NORMAL_RightAlign(str_PRINT_POTPIS)
            End If

            If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA Then
                Me.API_PRINT_NORMAL_Enter()
                ' The multiline centered call lets the notice wrap over several printer lines. The
                ' notice appears only when prices are shown.
                Me.API_PRINT_NORMAL_Multiline_Centered(str_PRINT_OVO_NIJE_FISKALIZIRANI_RACUN)
            End If

            ' PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            Me.API_PRINT_NORMAL_Enter_Feed()
            Me.API_PRINT_REZAC()


            Me.StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' This method logs with its own error code, which tells its failures apart in the log.
            Call mod_log_ErrorFileWrite("476463400" & vbNewLine & ex.ToString)
            Call Me.StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the combined consumption. The item rows come from
    ''' InObj.racun_archive.StavkeRacunaDTable using the columns ar_naziv and rs_kolicina. The
    ''' layout is always name and quantity, whatever the SHOW_CIJENA setting, and no total is
    ''' printed.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_KONZUMACIJA_UKUPNA(ByVal InObj As cls_man_KONZUMACIJA_Naplata)
        Try

            Dim varIME As String
            Dim varKolicina As Double
            Dim i As Integer = 0

            Me.StartOption_PRINT_INTERFACE_OPEN()
            Me.API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then Me.API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            ' PRINT TVRTKA
            MAIN_PRINT_HEADER()

            ' PRINT VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then Me.API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_KONZUMACIJA)
            Me.API_PRINT_BOLD_2_Centered(str_PRINT_CAP_UKUPNO)

            If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_PRIKAZ_OSOBE1 Then
                ' The person is read from the query of KonzumacijeZaglavljeObj. When shown, the
                ' name is framed by blank lines, and no label precedes it.
                If InObj.KonzumacijeZaglavljeObj.QueryObj.var_UseNarucitelj_ID <> -1 Then
                    Me.API_PRINT_NORMAL_Enter()
                    Me.API_PRINT_NORMAL_Centered(InObj.KonzumacijeZaglavljeObj.QueryObj.var_UseNarucitelj_Name)
                    Me.API_PRINT_NORMAL_Enter()
                End If
            End If

            Me.API_PRINT_NORMAL_Line_Full()

            ' PRINT GORNJI DIO
            Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
            Me.API_PRINT_NORMAL_Line_Full()

            ' Each row gives one name/quantity line. An empty table leaves only the header between
            ' the rules.
            For i = 0 To InObj.racun_archive.StavkeRacunaDTable.Rows.Count - 1
                varIME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.racun_archive.StavkeRacunaDTable.Rows(i)("ar_naziv"))
                varKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.racun_archive.StavkeRacunaDTable.Rows(i)("rs_kolicina"))
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(varIME, varKolicina.ToString("####,##0.00"))
            Next

            Me.API_PRINT_NORMAL_Line_Full()

            ' The signature block matches the one on the single consumption document and depends
            ' on the same flag.
            If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS Then
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_RightAlign("__________________")
                Me.API_PRINT_NORMAL_RightAlign(str_PRINT_POTPIS)
            End If

            ' PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            Me.API_PRINT_NORMAL_Enter_Feed()
            Me.API_PRINT_REZAC()


            Me.StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("476463499" & vbNewLine & ex.ToString)
            ' As in the other methods, closing here keeps the interface from staying open after a
            ' failure.
            Call Me.StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub


End Class
