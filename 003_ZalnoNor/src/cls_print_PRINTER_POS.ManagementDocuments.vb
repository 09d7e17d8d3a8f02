' Prints four kinds of management document on the POS printer, each as one self-contained job: a
' history of program starts, a single cash deposit, an offer with item lines and totals, and a
' purchase order with stock lines. Every method follows the same sequence: open the print
' interface, reset the printer, print an optional logo, print the shared header and an optional
' print timestamp, then the document body, an optional footer, a paper feed and a cut, and finally
' close the interface. The methods share the class-wide layout settings in
' varConfig_IZGLED_RACUNA, varConfig_PRINT_OPTIONS and varConfig_IZGLED_PONUDE, which decide which
' optional blocks appear. Any exception is written to the error log with a numeric code and the
' interface is closed in the handler as well.
Imports System.Drawing.Printing
Imports System.ServiceProcess

Partial Public Class cls_print_PRINTER_POS

#Region "MANAGEMENT"
    ''' <summary>
    ''' Prints the program start history for the period held in InObj, one row per entry of
    ''' InObj.ResultDView, with the date, start date and start time in three columns.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_POKRETANJE_PROGRAMA(ByVal InObj As cls_ser_POKRETANJE_PROGRAMA)
        Try

            Dim i As Integer = 0

            ' The interface must be opened before any API_PRINT call; it is closed at the end of
            ' the Try block or in the Catch block, so both exits release it.
            StartOption_PRINT_INTERFACE_OPEN()

            ' Reset comes first so that formatting left over from an earlier job does not carry
            ' into the logo and header.
            API_PRINT_RESET()

            ' The logo's width and height come from the receipt layout settings, so all four
            ' documents print it at the same size.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            ' The timestamp is the moment of printing, taken from Now, not a date from the
            ' document data.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_POVIJEST_POKRETANJA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_POVIJEST_POKRETANJA_2)

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' Both ends of the period are printed as dates only, so a single-day selection prints
            ' the same date twice joined by a dash.
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))

            ' The count line is printed even when the view is empty, so an empty period still
            ' prints a receipt with a count of 0.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.ResultDView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            ' With no rows, the separators, column header and data rows are all skipped and
            ' printing goes straight to the footer.
            If InObj.ResultDView.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()

                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NADNEVAK,
                                           str_PRINT_GR_HEAD_START_DATE,
                                           str_PRINT_GR_HEAD_START_TIME)

                API_PRINT_NORMAL_Line_Full()

                Dim DatKraj As Date
                Dim DatKraj_Start As Date
                Dim DatKraj_Time As Date

                For i = 0 To InObj.ResultDView.Count - 1

                    ' All three columns are read as dates through the shared converter, but the
                    ' third is printed with HH:mm only, so its date part is dropped.
                    DatKraj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ResultDView.Item(i).Item("sp_nadnevak"))
                    DatKraj_Start = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ResultDView.Item(i).Item("sp_start"))
                    DatKraj_Time = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ResultDView.Item(i).Item("sp_time"))

                    API_PRINT_NORMAL_3_Columns(DatKraj.ToString("dd.MM.yyyy"),
                                               DatKraj_Start.ToString("dd.MM.yyyy"),
                                               DatKraj_Time.ToString("HH:mm"))
                Next

            End If

            ' The footer line is controlled by the receipt layout setting and is the same in all
            ' four documents.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            ' The feed is always followed directly by the cut, and this order is the same in every
            ' method of this class.
            API_PRINT_NORMAL_Enter_Feed()

            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' Each method logs with its own numeric code in front of the exception text, so the
            ' log shows which document failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200026" & vbNewLine &
                                                  ex.ToString)
            ' Closing here as well means an exception partway through a document does not leave
            ' the interface open for the next print job.
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    'OK
    Public Sub MAIN_PRINT_MANAGEMENT_POLOG(ByVal InObj As cls_ser_DNEVNI_POLOG_Item)
        ' Prints a single cash deposit slip from InObj, showing the date and the amount as centred
        ' blocks separated by blank lines.
        Try

            StartOption_PRINT_INTERFACE_OPEN()

            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_POLOG_GOTOVINE)

            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Centered(str_PRINT_NADNEVAK)
            API_PRINT_BOLD_1_Centered(InObj.Nadnevak.ToString("dd.MM.yyyy"))

            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Centered(str_PRINT_IZNOS)
            ' The amount format always gives two decimals and digit grouping, with separators
            ' taken from the current culture, so 1234.5 prints as 1,234.50 or 1.234,50 depending
            ' on that culture.
            API_PRINT_BOLD_2_Centered(InObj.Iznos.ToString("####,##0.00"))

            API_PRINT_NORMAL_Enter()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            API_PRINT_NORMAL_Enter_Feed()

            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474211995" & vbNewLine &
                                                  ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    'OK
    Public Sub MAIN_PRINT_MANAGEMENT_PONUDA(ByVal InObj As cls_man_PONUDA_Item)
        Try

            ' These locals receive each item row's values before they are formatted into the four
            ' columns.
            Dim Naziv As String : Dim Kolicina As Double : Dim Cijena As Double : Dim Iznos As Double
            Dim i As Integer = 0

            StartOption_PRINT_INTERFACE_OPEN()

            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            ' The caption is followed by the document number from InObj.Broj on the same line.
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PONUDA & ": " & InObj.Broj)

            API_PRINT_NORMAL(str_PRINT_NADNEVAK & " " & InObj.Nadnevak.ToString("dd.MM.yyyy"))
            API_PRINT_NORMAL(str_PRINT_KONOBAR & " " & InObj.Konobar_Name)

            ' This note prints under the header whenever it is not empty, whatever the layout
            ' setting checked near the end of the method.
            If Not InObj.Napomena = "" Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Multiline(InObj.Napomena)
            End If

            ' A Tvrtka_ID of -1 skips the whole right-aligned customer block; any other value
            ' prints the name, then the address and OIB only if they are not empty.
            If Not InObj.Tvrtka_ID = -1 Then
                Dim TMPadresa As String
                API_PRINT_NORMAL_RightAlign(str_PRINT_KUPAC)
                API_PRINT_NORMAL_RightAlign(InObj.Tvrtka_Name)

                ' The address parts are joined into one line first, and the line is printed only
                ' when the joined result is not empty.
                TMPadresa = TXT_FORMAT_GetCombinedNameWithComma(InObj.Tvrtka_Address_Name,
                                                                InObj.Tvrtka_Address_Number,
                                                                InObj.Tvrtka_Mjesto_PostanskiBroj,
                                                                InObj.Tvrtka_Mjesto_Name)
                If Not TMPadresa = "" Then
                    API_PRINT_NORMAL_RightAlign(TMPadresa)
                End If

                If Not InObj.Tvrtka_OIB = "" Then
                    API_PRINT_NORMAL_RightAlign(str_PRINT_OIB & " " & InObj.Tvrtka_OIB)
                End If

            End If

            ' As in the start history, the item count prints even when it is zero, and the table
            ' below is then skipped.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & InObj.Stavke_Ponuda_DView.Count)

            If InObj.Stavke_Ponuda_DView.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()

                API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA,
                                           str_PRINT_GR_HEAD_CIJENA,
                                           str_PRINT_GR_HEAD_KOL,
                                           str_PRINT_GR_HEAD_UKUPNO)
                API_PRINT_NORMAL_Line_Full()

                For i = 0 To InObj.Stavke_Ponuda_DView.Count - 1

                    Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Stavke_Ponuda_DView.Item(i).Item("ar_naziv"))
                    Cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Stavke_Ponuda_DView.Item(i).Item("pns_cijena"))
                    Kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Stavke_Ponuda_DView.Item(i).Item("pns_kolicina"))
                    Iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Stavke_Ponuda_DView.Item(i).Item("pns_iznos"))

                    ' Values go in the same order as the header columns: name, unit price,
                    ' quantity and line total, with the three numbers in the same two-decimal
                    ' format.
                    API_PRINT_NORMAL_4_Columns(Naziv,
                                               Cijena.ToString("####,##0.00"),
                                               Kolicina.ToString("####,##0.00"),
                                               Iznos.ToString("####,##0.00"))

                Next

                API_PRINT_NORMAL_Line_Full()

            End If

            API_PRINT_NORMAL_Enter()

            ' These three lines come from the totals held on InObj, not from a sum over the
            ' printed rows.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Tot_Osnovica.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Tot_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Tot_PNP.ToString("####,##0.00"))

            ' The currency layout depends on the document year. For a 2022 date the stored total
            ' is printed in bold under the kuna label with a converted euro line below it; for a
            ' 2023 date it is printed in bold as euro with a converted kuna line; for 2024 and
            ' later only the euro line is printed.
            If InObj.Nadnevak.Year < 2023 Then
                Dim mValueEuro As Double = mod_KONVERZIJA_EURO.mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(InObj.Tot_Ukupno)
                API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO_KN, InObj.Tot_Ukupno.ToString("####,##0.00"))
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_EUR, mValueEuro.ToString("####,##0.00"))

            ElseIf InObj.Nadnevak.Year = 2023 Then
                Dim mValueKuna As Double = mod_KONVERZIJA_EURO.mod_KONVERZIJA_EURO_Convert_E_U_R_O___TO___K_U_N_A(InObj.Tot_Ukupno)
                API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO_EUR, InObj.Tot_Ukupno.ToString("####,##0.00"))
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_KN, mValueKuna.ToString("####,##0.00"))

            Else
                ' From 2024 on, no conversion is called and no second currency line is printed.
                API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO_EUR, InObj.Tot_Ukupno.ToString("####,##0.00"))

            End If

            API_PRINT_NORMAL_Enter()

            ' When this setting is on, a non-empty note is printed a second time here, below the
            ' totals.
            If varConfig_IZGLED_PONUDE.var_CONFIG_Printer_SHOW_NAPOMENA Then
                If Not InObj.Napomena = "" Then
                    API_PRINT_NORMAL_Multiline(InObj.Napomena)
                    API_PRINT_NORMAL_Enter()
                End If
            End If

            ' Each of the three closing texts from the offer layout settings is printed only if it
            ' is not empty, and each is preceded by a blank line.
            If Not varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_1 = "" Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Multiline(varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_1)
            End If

            If Not varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_2 = "" Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Multiline(varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_2)
            End If

            If Not varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_3 = "" Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Multiline(varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_3)
            End If

            API_PRINT_NORMAL_Enter()
            ' This centred line is printed on every offer, before the optional footer.
            API_PRINT_NORMAL_Multiline_Centered(str_PRINT_OVO_NIJE_FISKALIZIRANI_RACUN)

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            API_PRINT_NORMAL_Enter_Feed()

            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("476550000" & vbNewLine &
                                                  ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

    'OK
    Public Sub MAIN_PRINT_MANAGEMENT_NABAVNI_NALOG(ByVal InObj As cls_man_NABAVNI_NALOG_Item)
        ' Prints a purchase order from InObj, showing the supplier block, an optional staff name
        ' and a table of items with their stock quantity and order quantity.
        Try

            Dim Naziv As String : Dim Kolicina As Double : Dim Kolicina_Skladiste As Double
            Dim i As Integer = 0

            StartOption_PRINT_INTERFACE_OPEN()

            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH,
                                varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NABAVNI_NALOG & ": " & InObj.Broj)

            ' The supplier label and name always print; the address, place and OIB lines print
            ' only when they are not empty.
            API_PRINT_NORMAL_RightAlign(str_PRINT_DOBAVLJAC)
            API_PRINT_NORMAL_RightAlign(InObj.Dobavljac_Name)
            If Not InObj.Dobavljac_Address = "" Then
                API_PRINT_NORMAL_RightAlign(InObj.Dobavljac_Address)
            End If
            If Not InObj.Dobavljac_Place = "" Then
                API_PRINT_NORMAL_RightAlign(InObj.Dobavljac_Place)
            End If
            If Not InObj.Dobavljac_OIB = "" Then
                API_PRINT_NORMAL_RightAlign(str_PRINT_OIB & " " & InObj.Dobavljac_OIB)
            End If

            ' The staff line is skipped when the name is empty, unlike the offer, which prints it
            ' unconditionally.
            If Not InObj.Konobar_Name = "" Then
                API_PRINT_NORMAL(str_PRINT_KONOBAR & " " & InObj.Konobar_Name)
            End If

            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.Stavke_DView.Count)

            If InObj.Stavke_DView.Count <> 0 Then
                API_PRINT_NORMAL_Line_Full()

                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_SIROVINA,
                                           str_PRINT_GR_HEAD_KOL_NA_SKLADISTU,
                                           str_PRINT_GR_HEAD_KOL_ZA_NABAVU)
                API_PRINT_NORMAL_Line_Full()

                ' Each row shows the stock quantity recorded on the order line next to the
                ' quantity to order, both formatted with two decimals.
                For i = 0 To InObj.Stavke_DView.Count - 1

                    Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Stavke_DView.Item(i).Item("si_ime"))
                    Kolicina_Skladiste = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Stavke_DView.Item(i).Item("nns_stanje_skladista"))
                    Kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Stavke_DView.Item(i).Item("nns_kolicina"))

                    API_PRINT_NORMAL_3_Columns(Naziv,
                                               Kolicina_Skladiste.ToString("####,##0.00"),
                                               Kolicina.ToString("####,##0.00"))

                Next

                API_PRINT_NORMAL_Line_Full()


            End If
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            API_PRINT_NORMAL_Enter_Feed()

            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The same code is used for this document and for the offer, so a log entry with this
            ' code can come from either method.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("476550000" & vbNewLine &
                                                  ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub
#End Region

End Class
