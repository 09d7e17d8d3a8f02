' Prints the OTPIS, IZDATNICA and INVENTURA stock documents on the receipt printer this partial
' class drives. Each public method takes one document object and follows the same fixed sequence:
' open the print interface, reset it, print an optional logo, the shared header from
' MAIN_PRINT_HEADER, an optional print time, then the caption and document fields. After that it
' prints one grid entry per row of InObj.SirovineList_DView and, except in the EMPTY form, the
' document's totals, before feeding, cutting and closing. Layout switches come from
' varConfig_IZGLED_RACUNA and varConfig_PRINT_OPTIONS, which are read on every call. Any exception
' is logged under a code specific to the method, the interface is closed, and the error is not
' passed back to the caller.
Partial Public Class cls_print_PRINTER_POS


    ''' <summary>
    ''' Lays out the grid with three columns per item: name, quantity and row total. Below the grid
    ''' it prints the totals stored on InObj. None of the printed amounts is computed here; each
    ''' comes from a row column or an InObj property.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_OTPIS(ByVal InObj As cls_sklad_OTPIS_Item)

        ' The Try block covers the open call as well, so a failure anywhere from opening to
        ' cutting ends in the catch at the bottom.
        Try
            Dim tmpSTR As String

            Dim tmpDOUBLE As Double
            Dim tmpDOUBLE_OSNOVICA As Double
            Dim tmpDOUBLE_PDV As Double
            Dim tmpDOUBLE_UKUPNO As Double
            Dim s As Integer = 0

            'PRINTER OPEN
            StartOption_PRINT_INTERFACE_OPEN()

            'PRINTER RESET
            API_PRINT_RESET()


            ' When this setting is on, the logo is printed before the header. The width and height
            ' come from the same configuration object as the switch, so changing the logo size
            ' needs no code change.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            ' The header runs after the optional logo and before the document caption on every
            ' document type, so the order on paper matches on all four printouts.
            MAIN_PRINT_HEADER()
            'PRINTER PRINT VRIJEME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' Now is the moment of printing, not the document's own time, which is printed
                ' further down. With the format shown, a print at 14:05 on 3 March 2024 reads
                ' "03.03.2024 14:05".
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If


            'PRINTER PRINT CAPTION
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_OTPIS)

            'PRINTER PRINT BROJ 
            API_PRINT_NORMAL(str_PRINT_BROJ_OTPISA & " " & InObj.Broj)

            ' An unset DateTime holds year 1. This check therefore skips the date line for a
            ' document whose Time was never filled in, rather than printing "01.01.0001".
            If InObj.Time.Year <> 1 Then
                API_PRINT_NORMAL(str_PRINT_NADNEVAK + " " + InObj.Time.ToString("dd.MM.yyyy"))
            End If

            'PRINTER PRINT DOZVOLA OTPIS
            If InObj.DozvoljeniOtpis = True Then
                ' The DozvoljeniOtpis flag is printed in both cases, as the configured yes text or
                ' no text, so the line is never missing from the printout.
                API_PRINT_NORMAL(str_PRINT_DOZVOLJENI_OTPIS + " " + str_PRINT_DA)
            Else
                API_PRINT_NORMAL(str_PRINT_DOZVOLJENI_OTPIS + " " + str_PRINT_NE)
            End If

            'PRINTER PRINT BR SIROVINA U LISTI
            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.SirovineList_DView.Count)

            'PRINT SORT BY
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            'ISPIS SIROVINA U GRID
            If InObj.SirovineList_DView.Count <> 0 Then

                'PRINTER PRINT LINE
                API_PRINT_NORMAL_Line_Full()

                'PRINTER PRINT GRID ROW HEADERS
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_UKUPNO)
                ' A second full rule closes the header block, so the item rows sit between two
                ' rules and a third rule after the loop.
                API_PRINT_NORMAL_Line_Full()

                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                For s = 0 To InObj.SirovineList_DView.Count - 1

                    'KONVERZIJE
                    tmpSTR = mod_convert_data_DB_To_APP_Get_TEXT(InObj.SirovineList_DView(s)("si_ime"))
                    ' Each value goes through the DB-to-app conversion helper instead of a direct
                    ' cast. The row fields are read by column name, so renaming a column in the
                    ' query that fills the view breaks these lookups.
                    tmpDOUBLE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("os_si_kolicina"))
                    tmpDOUBLE_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("os_tot_osnovica"))
                    tmpDOUBLE_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("os_tot_pdv"))
                    tmpDOUBLE_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("os_tot_ukupno"))

                    ' The quantity keeps four decimals and the total keeps two. For example, 2.5
                    ' prints as "2.5000" and 12.345 as "12.35", with group and decimal separators
                    ' taken from the current culture.
                    API_PRINT_NORMAL_3_Columns(tmpSTR, tmpDOUBLE.ToString("####,##0.0000"), tmpDOUBLE_UKUPNO.ToString("####,##0.00"))
                Next
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                'PRINTER PRINT LINE
                API_PRINT_NORMAL_Line_Full()

            End If

            ' This blank line is printed even when the list is empty and no grid was drawn, so the
            ' totals always start one line below the last header line.
            API_PRINT_NORMAL_Enter()

            'MAIN TOTAL
            '----------------------------------------------------------------------------------------------------
            'PRINTER PRINT POVRATNA NAKNADA
            If InObj.Count_POV_NAK <> 0 Then
                ' The Count_POV_NAK line appears only for a non-zero value. A negative amount
                ' still prints, for example "-1.50", while exactly 0 leaves the line out.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POVRATNA_NAKNADA, InObj.Count_POV_NAK.ToString("####,##0.00"))
            End If

            'PRINTER PRINT OSNOVICA
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Count_OSNOVICA.ToString("####,##0.00"))

            'PRINTER PRINT PDV
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' Only the tax line is hidden by this switch. The bold total below is
                ' InObj.Count_TOTAL taken as it is, so the printed total does not change whether
                ' or not the tax line appears.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Count_PDV.ToString("####,##0.00"))
            End If

            ' The grand total uses the bold left-right helper, which sets it apart from the
            ' normal-weight lines above it.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Count_TOTAL.ToString("####,##0.00"))

            ' When the footer is enabled, a blank line is printed first to separate it from the
            ' total.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            'PRINTER ENTER FEED
            API_PRINT_NORMAL_Enter_Feed()

            'PRINTER CUT
            API_PRINT_REZAC()

            'PRINTER CLOSE
            StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' The code tag at the front of the entry differs across the four methods, which lets a
            ' log entry be traced back to the document type that failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("476550001" & vbNewLine & ex.ToString)
            ' Closing here matches the open at the start of the Try. This keeps open and close
            ' paired when a print step throws partway through.
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try


    End Sub

    ''' <summary>
    ''' Follows the same sequence as the OTPIS printout, but each item takes two printed lines:
    ''' name, price and quantity, then OSNOVICA, PDV and total aligned to the right. The two header
    ''' rows printed before the loop line up with these two lines.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_IZDATNICA(ByVal InObj As cls_sklad_IZDATNICA_Item)

        Try
            Dim tmpSTR As String

            Dim tmpDOUBLE_CIJENA As Double
            Dim tmpDOUBLE_KOLICINA As Double
            Dim tmpDOUBLE_OSNOVICA As Double
            Dim tmpDOUBLE_PDV As Double
            Dim tmpDOUBLE_UKUPNO As Double
            Dim s As Integer = 0

            'PRINTER OPEN
            StartOption_PRINT_INTERFACE_OPEN()

            'PRINTER RESET
            API_PRINT_RESET()


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            MAIN_PRINT_HEADER()
            'PRINTER PRINT VRIJEME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If


            'PRINTER PRINT CAPTION
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_IZDATNICA)

            'PRINTER PRINT BROJ 
            API_PRINT_NORMAL(str_PRINT_BROJ_IZDATNICE & " " & InObj.Broj)

            If InObj.Time.Year <> 1 Then
                API_PRINT_NORMAL(str_PRINT_NADNEVAK + " " + InObj.Time.ToString("dd.MM.yyyy"))
            End If


            ' A value of -1 in MjestoOtpremeID skips the line, so MjestoOtpremeName is printed
            ' only when an ID other than -1 is set.
            If InObj.MjestoOtpremeID <> -1 Then
                API_PRINT_NORMAL(str_PRINT_MJESTO_OTPREME + " " + InObj.MjestoOtpremeName)
            End If
            

            'PRINTER PRINT BR SIROVINA U LISTI
            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.SirovineList_DView.Count)

            'PRINT SORT BY
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            'ISPIS SIROVINA U GRID
            If InObj.SirovineList_DView.Count <> 0 Then

                'PRINTER PRINT LINE
                API_PRINT_NORMAL_Line_Full()

                'PRINTER PRINT GRID ROW HEADERS
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL)
                ' This second header row uses the right-aligned variant so that its labels sit
                ' over the right-aligned amounts each item prints on its second line.
                API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_UKUPNO)
                API_PRINT_NORMAL_Line_Full()

                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                For s = 0 To InObj.SirovineList_DView.Count - 1

                    'KONVERZIJE
                    tmpSTR = mod_convert_data_DB_To_APP_Get_TEXT(InObj.SirovineList_DView(s)("si_ime"))
                    tmpDOUBLE_CIJENA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("is_cijena"))
                    tmpDOUBLE_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("is_kolicina"))
                    tmpDOUBLE_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("is_tot_osnovica"))
                    tmpDOUBLE_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("is_tot_pdv"))
                    tmpDOUBLE_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("is_tot_ukupno"))

                    ' The price has two decimals and the quantity four, so 3 pieces at 1.2 print
                    ' as "1.20" and "3.0000".
                    API_PRINT_NORMAL_3_Columns(tmpSTR, tmpDOUBLE_CIJENA.ToString("####,##0.00"), tmpDOUBLE_KOLICINA.ToString("####,##0.0000"))

                    ' The per-item PDV column follows the same switch as the PDV total below. When
                    ' taxes are hidden, a "-" fills the middle slot so the OSNOVICA and total
                    ' columns stay in place.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                        API_PRINT_NORMAL_3_Columns_RightAlign(tmpDOUBLE_OSNOVICA.ToString("####,##0.00"), tmpDOUBLE_PDV.ToString("####,##0.00"), tmpDOUBLE_UKUPNO.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_3_Columns_RightAlign(tmpDOUBLE_OSNOVICA.ToString("####,##0.00"), "-", tmpDOUBLE_UKUPNO.ToString("####,##0.00"))
                    End If


                Next
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                'PRINTER PRINT LINE
                API_PRINT_NORMAL_Line_Full()

            End If

            API_PRINT_NORMAL_Enter()

            'MAIN TOTAL
            '----------------------------------------------------------------------------------------------------
            'PRINTER PRINT POVRATNA NAKNADA
            If InObj.Count_POV_NAK <> 0 Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POVRATNA_NAKNADA, InObj.Count_POV_NAK.ToString("####,##0.00"))
            End If

            'PRINTER PRINT OSNOVICA
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Count_OSNOVICA.ToString("####,##0.00"))

            'PRINTER PRINT PDV
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Count_PDV.ToString("####,##0.00"))
            End If

            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Count_TOTAL.ToString("####,##0.00"))

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            'PRINTER ENTER FEED
            API_PRINT_NORMAL_Enter_Feed()

            'PRINTER CUT
            API_PRINT_REZAC()

            'PRINTER CLOSE
            StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' The method-specific tag is followed by the full exception text, stack trace
            ' included, on a new line.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("476550002" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints a completed INVENTURA with two lines per item: name and counted stock, then register
    ''' stock and difference. After the grid come four financial totals read from InObj. The price
    ''' and financial values per row are read from the view but do not appear in the grid.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_INVENTURA(ByVal InObj As cls_sklad_INVENTURA_Item)

        Try
            Dim tmpSTR As String

            Dim tmpDOUBLE_ZATECENO_STANJE As Double
            Dim tmpDOUBLE_KASA_STANJE As Double
            Dim tmpDOUBLE_RAZLIKA_STANJE As Double
            Dim tmpDOUBLE_CIJENA As Double
            Dim tmpDOUBLE_BLAGAJNA_STANJE As Double
            Dim tmpDOUBLE_BLAGAJNA_RAZLIKA As Double

            Dim s As Integer = 0

            'PRINTER OPEN
            StartOption_PRINT_INTERFACE_OPEN()

            'PRINTER RESET
            API_PRINT_RESET()


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            MAIN_PRINT_HEADER()
            'PRINTER PRINT VRIJEME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If


            'PRINTER PRINT CAPTION
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_INVENTURA)

            'PRINTER PRINT BROJ 
            API_PRINT_NORMAL(mod_LANGUAGE_NEW.str_PRINT_BROJ + " " + InObj.Broj.ToString())

            'PRINTER PRINT NADNEVAK
            API_PRINT_NORMAL(str_PRINT_NADNEVAK + " " + InObj.Nadnevak.ToString("dd.MM.yyyy"))

            'PRINTER PRINT KNJIZENJE
            If InObj.Knjizenje Then
                API_PRINT_NORMAL(str_PRINT_KNJIZENJE + " " + str_PRINT_DA)
            Else
                API_PRINT_NORMAL(str_PRINT_KNJIZENJE + " " + str_PRINT_NE)
            End If


            ' The Napomena line is printed only when its text is not empty, so a document without
            ' a note gets no empty label.
            If InObj.Napomena.ToString() <> "" Then
                'PRINTER PRINT NAPOMENA
                API_PRINT_NORMAL(str_PRINT_NAPOMENA + " " + InObj.Napomena)
            End If
            'PRINTER PRINT BR SIROVINA U LISTI
            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.SirovineList_DView.Count)

            'PRINT SORT BY
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            'ISPIS SIROVINA U GRID
            If InObj.SirovineList_DView.Count <> 0 Then

                'PRINTER PRINT LINE
                API_PRINT_NORMAL_Line_Full()

                'PRINTER PRINT GRID ROW HEADERS
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_STANJE_ZATECENO)
                ' Four trailing spaces are appended to the difference header here and to each
                ' difference value below. This keeps the header and the values ending at the same
                ' right edge.
                API_PRINT_NORMAL_LeftAndRight_RightAlign(str_PRINT_GR_HEAD_STANJE_KASA, str_PRINT_GR_HEAD_STANJE_RAZLIKA + "    ")
                API_PRINT_NORMAL_Line_Full()

                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                For s = 0 To InObj.SirovineList_DView.Count - 1

                    'KONVERZIJE
                    tmpSTR = mod_convert_data_DB_To_APP_Get_TEXT(InObj.SirovineList_DView(s)("si_ime"))
                    ' Stock quantities are read per row from the inventory columns. The grid later
                    ' prints the counted, register and difference values to four decimals.
                    tmpDOUBLE_KASA_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_sir_stanje_kasa"))
                    tmpDOUBLE_ZATECENO_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_sir_stanje_zateceno"))
                    tmpDOUBLE_RAZLIKA_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_sir_stanje_razlika"))
                    tmpDOUBLE_CIJENA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_sir_prosj_nab_cijena"))

                    tmpDOUBLE_BLAGAJNA_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_fin_stanje_kasa"))
                    tmpDOUBLE_BLAGAJNA_RAZLIKA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_fin_stanje_razlika"))

                    ' For each item, the name shares its line with the counted stock. For example,
                    ' a count of 12.5 appears as "12.5000" at the right edge.
                    API_PRINT_NORMAL_LeftAndRight_Smart(tmpSTR, tmpDOUBLE_ZATECENO_STANJE.ToString("####,##0.0000"))
                    ' The register stock and the difference go on the item's second line,
                    ' right-aligned under the matching header row. A shortfall of 0.75 prints as
                    ' "-0.7500" when the stored difference is negative.
                    API_PRINT_NORMAL_LeftAndRight_RightAlign(tmpDOUBLE_KASA_STANJE.ToString("####,##0.0000"), tmpDOUBLE_RAZLIKA_STANJE.ToString("####,##0.0000") + "    ")


                Next
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                'PRINTER PRINT LINE
                API_PRINT_NORMAL_Line_Full()

            End If

            API_PRINT_NORMAL_Enter()

            'MAIN TOTAL
            '----------------------------------------------------------------------------------------------------


            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_RAZLIKA_POV_NAK, InObj.Total_Fin_PovNak.ToString("####,##0.00"))
            ' These totals are read from InObj as they are, not summed from the rows above, so
            ' they can differ from the grid if the object was not recalculated.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_FIN_PO_BLAGAJNI, InObj.Total_Fin_Blagajna.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_FIN_ZATECENO, InObj.Total_Fin_Zateceno.ToString("####,##0.00"))
            ' Only the difference total is bold, which marks it as the closing figure of the
            ' INVENTURA printout.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UK_FIN_RAZLIKA, InObj.Total_Fin_Razlika.ToString("####,##0.00"))

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            'PRINTER ENTER FEED
            API_PRINT_NORMAL_Enter_Feed()

            'PRINTER CUT
            API_PRINT_REZAC()

            'PRINTER CLOSE
            StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' This tag is different from the one used by the EMPTY variant below, so logs show
            ' which INVENTURA form failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("565652425644" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints the same INVENTURA header, note and item count as the full version, but the grid
    ''' holds only item names, each followed by a full rule. No stock figures or financial totals
    ''' are printed. The row values are still read per item, so missing columns in the view make
    ''' this method fail just like the full printout.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_INVENTURA_EMPTY(ByVal InObj As cls_sklad_INVENTURA_Item)

        Try
            Dim tmpSTR As String

            Dim tmpDOUBLE_ZATECENO_STANJE As Double
            Dim tmpDOUBLE_KASA_STANJE As Double
            Dim tmpDOUBLE_RAZLIKA_STANJE As Double
            Dim tmpDOUBLE_CIJENA As Double
            Dim tmpDOUBLE_BLAGAJNA_STANJE As Double
            Dim tmpDOUBLE_BLAGAJNA_RAZLIKA As Double

            Dim s As Integer = 0

            'PRINTER OPEN
            StartOption_PRINT_INTERFACE_OPEN()

            'PRINTER RESET
            API_PRINT_RESET()


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            MAIN_PRINT_HEADER()
            'PRINTER PRINT VRIJEME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If


            'PRINTER PRINT CAPTION
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_INVENTURA)

            'PRINTER PRINT BROJ 
            API_PRINT_NORMAL(mod_LANGUAGE_NEW.str_PRINT_BROJ + " " + InObj.Broj.ToString())

            'PRINTER PRINT NADNEVAK
            API_PRINT_NORMAL(str_PRINT_NADNEVAK + " " + InObj.Nadnevak.ToString("dd.MM.yyyy"))

            'PRINTER PRINT KNJIZENJE
            If InObj.Knjizenje Then
                API_PRINT_NORMAL(str_PRINT_KNJIZENJE + " " + str_PRINT_DA)
            Else
                API_PRINT_NORMAL(str_PRINT_KNJIZENJE + " " + str_PRINT_NE)
            End If


            If InObj.Napomena.ToString() <> "" Then
                'PRINTER PRINT NAPOMENA
                API_PRINT_NORMAL(str_PRINT_NAPOMENA + " " + InObj.Napomena)
            End If
            'PRINTER PRINT BR SIROVINA U LISTI
            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.SirovineList_DView.Count)

            'PRINT SORT BY
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            'ISPIS SIROVINA U GRID
            If InObj.SirovineList_DView.Count <> 0 Then

                'PRINTER PRINT LINE
                API_PRINT_NORMAL_Line_Full()

                'PRINTER PRINT GRID ROW HEADERS
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_SIROVINA)
                ' Unlike the other documents, the header has a single column, because this grid
                ' shows only names.
                API_PRINT_NORMAL_Line_Full()

                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                For s = 0 To InObj.SirovineList_DView.Count - 1

                    'KONVERZIJE
                    tmpSTR = mod_convert_data_DB_To_APP_Get_TEXT(InObj.SirovineList_DView(s)("si_ime"))
                    tmpDOUBLE_KASA_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_sir_stanje_kasa"))
                    tmpDOUBLE_ZATECENO_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_sir_stanje_zateceno"))
                    tmpDOUBLE_RAZLIKA_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_sir_stanje_razlika"))
                    tmpDOUBLE_CIJENA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_sir_prosj_nab_cijena"))

                    tmpDOUBLE_BLAGAJNA_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_fin_stanje_kasa"))
                    tmpDOUBLE_BLAGAJNA_RAZLIKA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView(s)("ins_fin_stanje_razlika"))

                    ' Each name is followed by its own rule, so the last item's rule ends the grid
                    ' and no separate closing rule is printed after the loop.
                    API_PRINT_NORMAL(tmpSTR)
                    API_PRINT_NORMAL_Line_Full()

                Next

            End If

            ' No blank line precedes this block on the EMPTY form, so when the footer is off the
            ' feed follows directly after the last item's rule.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            'PRINTER ENTER FEED
            API_PRINT_NORMAL_Enter_Feed()

            'PRINTER CUT
            API_PRINT_REZAC()

            'PRINTER CLOSE
            StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' Logging and closing match the other three methods, and as there, the exception is
            ' not rethrown.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("565652425773" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub


End Class
