' Prints one bill object to the POS printer as a single receipt, taking layout switches from
' varConfig_IZGLED_RACUNA and company, register and fiscal texts from varConfig_LICENCE_WORK,
' varConfig_KASA_INFO and varConfig_FISKALIZACIJA. The method first works out the fiscal type and
' builds the QR image. It then opens the print interface, resets the printer and emits the
' sections in a fixed order: logo, header, account lines, buyer and orderer blocks, bill header,
' item table, discount, totals, tax table, split payments, fiscal codes, footer texts, and finally
' feed, cut and optional drawer opening. One configured position decides where the QR image goes:
' at the top, beside the bill header, or after the fiscal codes. Output order equals call order,
' and the interface is closed both at the normal end and in the error handler.
Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints the whole receipt in a fixed top-to-bottom order. Any exception is logged, the
    ''' interface is closed, and the exception is rethrown so the caller knows that printing
    ''' stopped partway.
    ''' </summary>
    Sub MAIN_PRINT_PREGLEDI_TISAK_RACUNA(InObj As cls_main_RACUN)
        Try
            ' The fiscal type is computed once and reused for three later decisions: whether a QR
            ' image is printed, whether the bill header is combined with it, and whether the
            ' protective code and JIR lines appear. Only FISKALIZACIJA_1 enables those parts.
            Dim ObjFiskType As Enum_TIP_FISKALIZACIJE = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(InObj)
            Dim FISK_code_for_QR_link As String = InObj.Get_Racun_QR_Code_Link()
            ' The link and image are built before the interface opens. A failure here therefore
            ' throws into the handler before anything is printed, and the handler still calls the
            ' close routine.
            Dim FISK_image_QR As Image = mod_qrcode_Get_IMAGE_FOR_PRINT_POS(FISK_code_for_QR_link)
            ' Width and height are copied into locals so the enlargement below changes only the
            ' size passed to the printer, not the image object.
            Dim IMG_width As Integer = FISK_image_QR.Width
            Dim IMG_height As Integer = FISK_image_QR.Height


            '***********************************************************
            '********* KONFIGURACIJA   ********************
            '***********************************************************
            Dim QRCODE_Position As Integer = varConfig_IZGLED_RACUNA.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_POZICIJA

            ' Any configured position outside 0 to 3 falls back to 0, which prints the QR image
            ' after the fiscal codes. Position 1 prints it above the register and buyer lines.
            ' Positions 2 and 3 print it beside the bill header text, with alignment argument 2 or
            ' 1. Example: a stored value of 7 behaves exactly like 0.
            If QRCODE_Position <> 0 And QRCODE_Position <> 1 And QRCODE_Position <> 2 And QRCODE_Position <> 3 Then
                QRCODE_Position = 0
            End If


            '16:01 2020-10-10
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_VELICINA = 0 Then
                ' When the size setting is 0, the image is enlarged by 15 in each direction: a 120
                ' by 120 image is sent as 135 by 135. Any other value keeps the image's own size.
                IMG_width = IMG_width + 15
                IMG_height = IMG_height + 15
            End If


            '***********************************************************
            '********* PRINT ********************
            '***********************************************************


            StartOption_PRINT_INTERFACE_OPEN()


            ' The reset follows the opening so each receipt starts from the default printer state,
            ' not from formatting left by an earlier job.
            API_PRINT_RESET()

            '********* PRINT LOGO ********************
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The shared logo bitmap uses alignment argument 2, the same argument used for the
                ' top and bottom QR images, together with the configured logo width and height.
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            '********* PRINT HEADER ********************

            MAIN_PRINT_HEADER()


            ' Account lines appear for payment main category 3, or whenever a buyer company is
            ' attached; a company ID of -1 means no buyer. The same condition gates the closing
            ' text near the end, so both parts appear together.
            If InObj.Racun_Placanje_MainCategory_ID = 3 Or InObj.Racun_Tvrtka_ID <> -1 Then

                '12:30 12.12.2022
                If varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN <> "" Then
                    ' Up to two account lines can print, one from the licence data and one from
                    ' the layout configuration. Each is skipped when its text is empty.
                    API_PRINT_NORMAL(str_PRINT_IBAN & ": " & varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN)
                End If


                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN <> "" Then
                    API_PRINT_NORMAL(str_PRINT_IBAN & ": " & varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN)
                End If
            End If


            If InObj.Racun_Placanje_MainCategory_ID = 3 Then

                ' Year 1 is the year of the default DateTime value. An unset due date or delivery
                ' date is therefore skipped instead of printing as 01.01.0001.
                If InObj.Nadnevak_Dospijece.Year <> 1 Then
                    API_PRINT_NORMAL_RightAlign(str_PRINT_DatumDospijeca & ": " & InObj.Nadnevak_Dospijece.ToString("dd.MM.yyyy"))

                End If

                If InObj.Nadnevak_Isporuke.Year <> 1 Then
                    API_PRINT_NORMAL_RightAlign(str_PRINT_DatumIsporuke & ": " & InObj.Nadnevak_Isporuke.ToString("dd.MM.yyyy"))

                End If

            End If
            ' This blank line prints whether or not any of the lines above appeared.
            API_PRINT_NORMAL_Enter()

            '********* PRINT Test COPIJA RACUNA ********
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KOPIJA_RACUNA = True Then
                ' The copy caption needs both the layout switch and the bill's own copy flag.
                If InObj.IsCopy = True Then
                    API_PRINT_NORMAL_Centered(str_PRINT_Cap_KOPIJA)
                    API_PRINT_NORMAL_Enter()
                End If
            End If


            '********* PRINT QRCODE FISKALIZACIJA na VRH RACUNA ********
            If ObjFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                ' Top placement of the QR image. Only fiscal type FISKALIZACIJA_1 with position 1
                ' reaches this line.
                If QRCODE_Position = 1 Then
                    API_PRINT_IMAGE(FISK_image_QR, 2, IMG_width, IMG_height)
                    API_PRINT_NORMAL_Enter()

                End If
            End If


            '********* PRINT RACUN NIJE VALJAN ********************
            If InObj.Fisk_zastitni_kod.StartsWith("X") Then
                ' Bills whose protective code starts with "X" get this two-line banner here and
                ' again after the payment breakdown, so the banner appears above and below the
                ' item and total sections.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered("****** " & str_PRINT_RACUN_NIJE_VALJAN & " ******")
                API_PRINT_NORMAL_Centered("*** " & str_PRINT_PREZENTACIJSKI_MOD_RADA & " ***")
                API_PRINT_NORMAL_Enter()
            End If


            '********* PRINT LJEVO : KASA ********************
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KASA = True Then
                If varConfig_KASA_INFO.Kasa_Name <> "" Then
                    ' Printed only when the layout switch is on and the name is not empty.
                    API_PRINT_NORMAL(varConfig_KASA_INFO.Kasa_Name & " " & varConfig_KASA_INFO.Kasa_Name)
                End If
            End If

            '********* DESNO : Info o Tvrtki Kupca ********************
            If InObj.Racun_Tvrtka_ID <> -1 Then
                ' The buyer block is right-aligned and prints only for a real company ID. Each
                ' optional line (address, country, MB, OIB, tax number) is skipped when empty, and
                ' a blank line closes the block.
                API_PRINT_NORMAL_RightAlign(str_PRINT_KUPAC)

                API_PRINT_NORMAL_RightAlign(InObj.Racun_Tvrtka_Name)

                ' Street, number, postal code and place are joined by the comma helper. When it
                ' returns an empty string, the line is left out.
                Dim MJESTO As String = TXT_FORMAT_GetCombinedNameWithComma(InObj.Racun_Tvrtka_Address_Name, InObj.Racun_Tvrtka_Address_Number, InObj.Racun_Tvrtka_Mjesto_PostanskiBroj, InObj.Racun_Tvrtka_Mjesto_Name)

                If MJESTO <> "" Then
                    API_PRINT_NORMAL_RightAlign(MJESTO)
                End If

                If InObj.Racun_Tvrtka_Drzava <> "" Then
                    API_PRINT_NORMAL_RightAlign(InObj.Racun_Tvrtka_Drzava)
                End If

                If InObj.Racun_Tvrtka_MB <> "" Then
                    API_PRINT_NORMAL_RightAlign(str_PRINT_MB & " " & InObj.Racun_Tvrtka_MB)
                End If

                If InObj.Racun_Tvrtka_OIB <> "" Then
                    API_PRINT_NORMAL_RightAlign(str_PRINT_OIB & " " & InObj.Racun_Tvrtka_OIB)
                End If

                If InObj.Racun_Tvrtka_PorezniBroj <> "" Then
                    API_PRINT_NORMAL_RightAlign(str_PRINT_POREZNI_BROJ & " " & InObj.Racun_Tvrtka_PorezniBroj)
                End If


                API_PRINT_NORMAL_Enter()
            End If

            '********* DESNO : Narucitelj / Stranka ********************
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_OSOBA = True Then
                ' The orderer block needs both the layout switch and a non-empty name. Its
                ' remaining fields print only when filled, and the block is framed by blank lines.
                If InObj.Racun_Narucitelj_Name <> "" Then

                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_RightAlign(InObj.Racun_Narucitelj_Name)

                    If InObj.Racun_Narucitelj_Adresa <> "" Then
                        API_PRINT_NORMAL_RightAlign(InObj.Racun_Narucitelj_Adresa)
                    End If

                    If InObj.Racun_Narucitelj_Mjesto <> "" Then
                        API_PRINT_NORMAL_RightAlign(InObj.Racun_Narucitelj_Mjesto)
                    End If

                    If InObj.Racun_Narucitelj_OIB <> "" Then
                        API_PRINT_NORMAL_RightAlign(str_PRINT_OIB & " " & InObj.Racun_Narucitelj_OIB)
                    End If

                    If InObj.Racun_Narucitelj_Napomena <> "" Then
                        API_PRINT_NORMAL_RightAlign(InObj.Racun_Narucitelj_Napomena)
                    End If

                    API_PRINT_NORMAL_Enter()
                End If
            End If

            '***********************************************************
            '********* ZAGLAVLJE RACUNA ********************
            '***********************************************************
            If (QRCODE_Position = 2 Or QRCODE_Position = 3) Then
                ' Positions 2 and 3 build the header as one multi-line string so it can be printed
                ' beside the QR image in a single call. Positions 0 and 1 print the same lines one
                ' by one in the Else branch, so a new header line has to be added to both
                ' branches.
                Dim headerText As String
                headerText = ""


                ' Every header line, including the last, ends with vbNewLine, so the text block
                ' already carries its own line breaks when passed to the image-and-text call.
                headerText = headerText & str_PRINT_RACUN_BROJ & " " & InObj.Racun_Full_Nr & vbNewLine
                headerText = headerText & str_PRINT_NADNEVAK & " " & InObj.Nadnevak_Vrijeme.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KONOBAR_NAME = True Then
                    headerText = headerText & str_PRINT_KONOBAR_NAME & " " & InObj.Konobar_Name & vbNewLine
                End If


                headerText = headerText & str_PRINT_KONOBAR_OZNAKA & " " & InObj.Konobar_Oznaka & vbNewLine

                ' Table name and table number lines need tables enabled in the licence data as
                ' well as their own layout switches.
                If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True Then

                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_STOL_NAME = True Then
                        headerText = headerText & str_PRINT_STOL_OZNAKA & " " & InObj.Stol_Name & vbNewLine
                    End If

                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_STOL_NUMBER = True Then
                        headerText = headerText & str_PRINT_STOL & " " & InObj.Stol_Number.ToString & vbNewLine
                    End If
                End If


                ' Without FISKALIZACIJA_1 no image is placed, so positions 2 and 3 fall back to
                ' printing the same text alone.
                If ObjFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then

                    If QRCODE_Position = 2 Then
                        ' Position 2 passes alignment argument 2 and position 3 passes 1 to the
                        ' image-and-text routine; that argument is the only difference between the
                        ' two positions.
                        API_PRINT_IMAGE_AND_TEXT(FISK_image_QR, headerText, 2, IMG_width, IMG_height)
                    Else
                        API_PRINT_IMAGE_AND_TEXT(FISK_image_QR, headerText, 1, IMG_width, IMG_height)
                    End If

                    API_PRINT_NORMAL_Enter()
                Else
                    API_PRINT_NORMAL_Multiline(headerText)
                    API_PRINT_NORMAL_Enter()
                End If
            Else
                '********* LIJEVO : Br Racuna, Nadnevak i BrVT  ********************
                API_PRINT_NORMAL_Multiline(str_PRINT_RACUN_BROJ & " " & InObj.Racun_Full_Nr)
                API_PRINT_NORMAL_Multiline(str_PRINT_NADNEVAK & " " & InObj.Nadnevak_Vrijeme.ToString("dd.MM.yyyy HH:mm:ss"))

                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KONOBAR_NAME = True Then
                    API_PRINT_NORMAL_Multiline(str_PRINT_KONOBAR_NAME & " " & InObj.Konobar_Name)
                End If


                API_PRINT_NORMAL_Multiline(str_PRINT_KONOBAR_OZNAKA & " " & InObj.Konobar_Oznaka)

                If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True Then

                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_STOL_NAME = True Then
                        API_PRINT_NORMAL_Multiline(str_PRINT_STOL_OZNAKA & " " & InObj.Stol_Name)
                    End If

                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_STOL_NUMBER = True Then
                        API_PRINT_NORMAL_Multiline(str_PRINT_STOL & " " & InObj.Stol_Number.ToString)
                    End If
                End If

            End If


            ' The payment name line is printed after either header variant.
            API_PRINT_NORMAL(str_PRINT_NACIN_PLACANJA & " " & InObj.Racun_Placanje_Name)


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_NAPOMENA = True Then
                ' A note block needs the layout switch and a non-empty note. It gets a centred
                ' caption and is framed by blank lines.
                If InObj.Napomena <> "" Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_NAPOMENA)
                    API_PRINT_NORMAL_Multiline(InObj.Napomena)
                    API_PRINT_NORMAL_Enter()
                End If
            End If


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_ARTIKLI_RACUNA_2_LINIJE = True Then
                ' The two-line layout puts the item name on its own line, with unit, price,
                ' quantity and amount right-aligned below it. The one-line layout uses four
                ' columns (name, price, quantity, amount) and leaves the unit out. The column
                ' header printed here matches the row layout the loop uses.
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_NAZIV_ARTIKLA)
                API_PRINT_NORMAL_4_Columns_RightAlign(str_PRINT_GR_HEAD_JMJ, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)

                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_POPUST = True Then
                    ' The base-price and discount caption appears only when the bill-level
                    ' discount is non-zero. Each item row below decides by its own discount, so a
                    ' row discount can print without this caption.
                    If InObj.Popust <> 0 Then
                        API_PRINT_NORMAL("   " & str_PRINT_GR_HEAD_OSNOVNA_CIJENA & " " & "(" & str_PRINT_GR_HEAD_POPUST & ")")
                    End If
                End If

                API_PRINT_NORMAL_Line_Full()

            Else
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_POPUST = True Then
                    If InObj.Popust <> 0 Then
                        API_PRINT_NORMAL("   " & str_PRINT_GR_HEAD_OSNOVNA_CIJENA & " " & "(" & str_PRINT_GR_HEAD_POPUST & ")")
                    End If
                End If
                API_PRINT_NORMAL_Line_Full()

            End If

            Dim Naziv As String
            Dim JMJ As String

            Dim CIJENA As Double
            Dim KOLICINA As Double
            Dim IZNOS As Double

            Dim CIJENA_OSNOVNA As Double
            Dim POPUST As Double

            Dim DTableRacunScan As DataTable
            ' With grouping on, the rows come from a helper that receives the bill's item table.
            ' Otherwise the bill's own table is read directly. Either table must carry the ar_ and
            ' rs_ columns read in the loop.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_GRUPIRANJE_STAVKI Then
                DTableRacunScan = mod_object_to_object_Get_RACUN_STAVKE_GROUPING(InObj.StavkeRacunaDTable)
            Else
                DTableRacunScan = InObj.StavkeRacunaDTable
            End If

            Dim i As Integer
            ' The count is taken once before the loop. For an empty table the loop body never runs
            ' and only the ruled lines around it print.
            Dim COUNT As Integer = DTableRacunScan.Rows.Count

            For i = 0 To COUNT - 1 Step 1
                ' Each cell passes through the DB-to-app conversion helpers before it is
                ' formatted.
                Naziv = mod_convert_data_DB_To_APP_Get_TEXT(DTableRacunScan.Rows(i)("ar_naziv"))
                JMJ = mod_convert_data_DB_To_APP_Get_TEXT(DTableRacunScan.Rows(i)("ar_jmj"))


                CIJENA = mod_convert_data_DB_To_APP_Get_DOUBLE(DTableRacunScan.Rows(i)("rs_cijena"))
                KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(DTableRacunScan.Rows(i)("rs_kolicina"))
                IZNOS = mod_convert_data_DB_To_APP_Get_DOUBLE(DTableRacunScan.Rows(i)("rs_iznos"))

                CIJENA_OSNOVNA = mod_convert_data_DB_To_APP_Get_DOUBLE(DTableRacunScan.Rows(i)("rs_cijena_bez_popusta"))
                POPUST = mod_convert_data_DB_To_APP_Get_DOUBLE(DTableRacunScan.Rows(i)("rs_popust"))

                '***********************************************************
                '********* PRINT  ********************
                '***********************************************************

                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_ARTIKLI_RACUNA_2_LINIJE = True Then
                    API_PRINT_NORMAL(Naziv)
                    ' The "####,##0.00" pattern prints at least one integer digit, group
                    ' separators and two decimals. For example, 1234.5 prints as 1,234.50, with
                    ' the actual separator characters taken from the current culture.
                    API_PRINT_NORMAL_4_Columns_RightAlign(JMJ, CIJENA.ToString("####,##0.00"), KOLICINA.ToString("####,##0.00"), IZNOS.ToString("####,##0.00"))

                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_POPUST = True Then

                        If POPUST <> 0 Then
                            ' A row's discount prints as a percentage after its base price (10
                            ' prints as 10.00%), and only for rows with a non-zero discount.
                            API_PRINT_NORMAL("   " & CIJENA_OSNOVNA.ToString("####,##0.00") & " " & "(" & POPUST.ToString("####,##0.00") & "%" & ")")
                        End If
                    End If

                Else
                    API_PRINT_NORMAL_4_Columns(Naziv, CIJENA.ToString("####,##0.00"), KOLICINA.ToString("####,##0.00"), IZNOS.ToString("####,##0.00"))

                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_POPUST = True Then
                        If POPUST <> 0 Then
                            API_PRINT_NORMAL("   " & CIJENA_OSNOVNA.ToString("####,##0.00") & " " & "(" & POPUST.ToString("####,##0.00") & "%" & ")")
                        End If
                    End If

                End If
            Next
            API_PRINT_NORMAL_Line_Full()


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_POPUST = True Then
                '********* PRINT POPUST ********************
                '********* POPUST ********************
                If InObj.Popust <> 0 Then


                    'IZNOS BEZ POPUSTA SA PDV-om
                    Dim IZNOS_BEZ_POP_SA_PDV As Double
                    ' The result is the difference between the total before discount and the final
                    ' total: 100.00 and 90.00 give 10.00. It is printed on the discount-value
                    ' line.
                    IZNOS_BEZ_POP_SA_PDV = InObj.Total_Bez_Popusta - InObj.Total_Ukupno

                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_IZNOS_BEZ_POPUSTA, InObj.Total_Bez_Popusta.ToString("####,##0.00"))
                    ' The discount block needs the layout switch and a non-zero bill discount.
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POPUST, InObj.Popust.ToString("####,##0.00") & "%")

                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_VRIJEDNOST_POPUSTA, IZNOS_BEZ_POP_SA_PDV.ToString("####,##0.00"))

                End If
            End If
            '********* PRINT UKUPNO ********************
            If InObj.Nadnevak_Dan.Year < 2023 Then

                ' The totals depend on the year of the bill day. Earlier years print the stored
                ' total in bold under the KN caption, with a converted EUR amount below. The year
                ' compared in the ElseIf prints the total under the EUR caption, with a KN
                ' conversion below. Later years print only the EUR total.
                Dim IZNOS_EURO As Double
                IZNOS_EURO = mod_KONVERZIJA_EURO.mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(InObj.Total_Ukupno)
                API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO_KN, InObj.Total_Ukupno.ToString("####,##0.00"))

                Dim str_UKUPNO_EURO As String = str_PRINT_UKUPNO_EUR

                API_PRINT_NORMAL_LeftAndRight_Smart(str_UKUPNO_EURO, IZNOS_EURO.ToString("####,##0.00"))

            ElseIf InObj.Nadnevak_Dan.Year = 2023 Then
                'glavni iznos u eur, preracun u kn ispod
                Dim IZNOS_EURO As Double
                ' This conversion runs the other way, so IZNOS_EURO holds the KN amount that the
                ' next line prints under the KN caption.
                IZNOS_EURO = mod_KONVERZIJA_EURO.mod_KONVERZIJA_EURO_Convert_E_U_R_O___TO___K_U_N_A(InObj.Total_Ukupno)
                API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO_EUR, InObj.Total_Ukupno.ToString("####,##0.00"))

                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_KN, IZNOS_EURO.ToString("####,##0.00"))

            Else
                ' Later years print a single bold EUR total.
                API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO_EUR, InObj.Total_Ukupno.ToString("####,##0.00"))

            End If

            '********* PRINT POREZ ********************
            Dim IS_SHOW_PDV As Boolean = False
            ' The tax table shows when the bill is in the VAT system and has PDV rows, or whenever
            ' PNP rows exist. PNP rows therefore print even for a bill outside the VAT system.
            If InObj.U_Sustavu_PDVa And InObj.PDV_DTable.Rows.Count <> 0 Then
                IS_SHOW_PDV = True
            End If

            If InObj.PNP_DTable.Rows.Count <> 0 Then
                IS_SHOW_PDV = True
            End If


            If IS_SHOW_PDV Then

                API_PRINT_NORMAL_Line_Full()

                ' The header has three columns: tax name, base and amount.
                API_PRINT_NORMAL_3_Columns(str_PRINT_POREZ_NAZIV, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_IZNOS)


                'PRINT PDV
                If InObj.U_Sustavu_PDVa And InObj.PDV_DTable.Rows.Count <> 0 Then
                    Dim POREZ_NAZIV As String
                    Dim POREZ_OSNOVICA As Double
                    Dim POREZ_IZNOS As Double

                    Dim POREZ_COUNT As Integer = InObj.PDV_DTable.Rows.Count

                    Dim l As Integer
                    For l = 0 To POREZ_COUNT - 1 Step 1
                        ' PDV rows read gpdv_name, gpdv_osnovica and a column named PDV. PNP rows
                        ' below read gpnp_name, gpnp_osnovica and PNP. A table without these
                        ' columns makes the lookup throw, and the exception goes to the handler.
                        POREZ_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(InObj.PDV_DTable.Rows(l)("gpdv_name"))
                        POREZ_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.PDV_DTable.Rows(l)("gpdv_osnovica"))
                        POREZ_IZNOS = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.PDV_DTable.Rows(l)("PDV"))
                        API_PRINT_NORMAL_3_Columns(POREZ_NAZIV, POREZ_OSNOVICA.ToString("####,##0.00"), POREZ_IZNOS.ToString("####,##0.00"))
                    Next
                End If

                'PRINT PNP
                If InObj.PNP_DTable.Rows.Count <> 0 Then
                    Dim POREZ_NAZIV As String
                    Dim POREZ_OSNOVICA As Double
                    Dim POREZ_IZNOS As Double

                    Dim POREZ_COUNT As Integer = InObj.PNP_DTable.Rows.Count

                    Dim l As Integer
                    For l = 0 To POREZ_COUNT - 1 Step 1
                        POREZ_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(InObj.PNP_DTable.Rows(l)("gpnp_name"))
                        POREZ_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.PNP_DTable.Rows(l)("gpnp_osnovica"))
                        POREZ_IZNOS = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.PNP_DTable.Rows(l)("PNP"))
                        API_PRINT_NORMAL_3_Columns(POREZ_NAZIV, POREZ_OSNOVICA.ToString("####,##0.00"), POREZ_IZNOS.ToString("####,##0.00"))
                    Next
                End If
                API_PRINT_NORMAL_Line_Full()


            End If

            ' The breakdown by payment prints only when the bill reports exactly 2 or 3 payment
            ' types. Any other count, including 1, prints nothing here.
            Select Case InObj.GetNumberOfpPayTypes

                Case 2

                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_IZNOSI_PO_PLACANJIMA)
                    API_PRINT_NORMAL_LeftAndRight_Smart(InObj.Racun_Placanje_1_Name, InObj.Racun_Placanje_1_IZNOS.ToString("####,##0.00"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(InObj.Racun_Placanje_2_Name, InObj.Racun_Placanje_2_IZNOS.ToString("####,##0.00"))
                    API_PRINT_NORMAL_Enter()

                Case 3

                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Centered(str_PRINT_IZNOSI_PO_PLACANJIMA)

                    API_PRINT_NORMAL_LeftAndRight_Smart(InObj.Racun_Placanje_1_Name, InObj.Racun_Placanje_1_IZNOS.ToString("####,##0.00"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(InObj.Racun_Placanje_2_Name, InObj.Racun_Placanje_2_IZNOS.ToString("####,##0.00"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(InObj.Racun_Placanje_3_Name, InObj.Racun_Placanje_3_IZNOS.ToString("####,##0.00"))

                    API_PRINT_NORMAL_Enter()

            End Select

            ' This is the second "X" banner, printed after the totals and payment breakdown.
            If InObj.Fisk_zastitni_kod.StartsWith("X") Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered("****** " & str_PRINT_RACUN_NIJE_VALJAN & " ******")
                API_PRINT_NORMAL_Centered("*** " & str_PRINT_PREZENTACIJSKI_MOD_RADA & " ***")
                API_PRINT_NORMAL_Enter()
            End If

            ' The paragon number line prints only when the number is set.
            If InObj.Fisk_fis_paragon_broj <> "" Then
                API_PRINT_NORMAL(str_PRINT_PARAGON_BROJ & " " & InObj.Fisk_fis_paragon_broj)
            End If


            ' Payment main category 5 has three optional sections, each with its own switch,
            ' printed in a fixed order: signature, guest name, approver. Each starts with three
            ' blank lines to leave space for handwriting.
            If InObj.Racun_Placanje_MainCategory_ID = 5 Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_REPREZENTACIJA_POTPIS Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    ' A right-side rule is drawn and the signature caption printed under it.
                    API_PRINT_NORMAL_Line_Right()
                    API_PRINT_NORMAL_RightAlign(str_PRINT_POTPIS)
                    API_PRINT_NORMAL_Enter()
                End If
            End If

            If InObj.Racun_Placanje_MainCategory_ID = 5 Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_REPREZENTACIJA_IME_GOSTA Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    ' These labels are fixed text, not taken from the str_PRINT_ captions.
                    API_PRINT_NORMAL_LeftAndRight("Ime gosta:", "_________________________")
                    API_PRINT_NORMAL_Enter()
                End If
            End If

            If InObj.Racun_Placanje_MainCategory_ID = 5 Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_REPREZENTACIJA_ODOBRIO Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_LeftAndRight("Odobrio:", "_________________________")
                    API_PRINT_NORMAL_Enter()
                End If

            End If


            ' The tip amount and its payment name print only for a non-zero tip. The Else branch
            ' does nothing.
            If InObj.Fisk_Nap_Iznos <> 0 Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight(str_PRINT_IZNOS_NAPOJNICE, InObj.Fisk_Nap_Iznos.ToString("####,##0.00"))
                API_PRINT_NORMAL_LeftAndRight(str_PRINT_PLACANJE_NAPOJNICE, InObj.Fisk_Nap_Placanje_Name)

                API_PRINT_NORMAL_Enter()
            Else

            End If

            '********* PRINT FISKALIZACIJA DATA ********************
            If ObjFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then

                ' The protective code and JIR print only for FISKALIZACIJA_1. The two-line layout
                ' puts each caption on its own line above the value. The compact layout joins
                ' caption and value without a space. An empty JIR prints the not-available text in
                ' its place.
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_FISKALIZACIJA_ZKI_JIR_2_LINIJE = True Then

                    API_PRINT_NORMAL(str_PRINT_ZASTITNI_KOD)
                    API_PRINT_NORMAL_Multiline(InObj.Fisk_zastitni_kod)

                    API_PRINT_NORMAL(str_PRINT_JIR)
                    If InObj.Fisk_fis_jir <> "" Then
                        API_PRINT_NORMAL_Multiline(InObj.Fisk_fis_jir)
                    Else
                        API_PRINT_NORMAL(str_PRINT_JIR_NIJE_DOBAVLJIV)
                    End If


                Else

                    API_PRINT_NORMAL_Multiline(str_PRINT_ZASTITNI_KOD & InObj.Fisk_zastitni_kod)
                    If InObj.Fisk_fis_jir <> "" Then
                        API_PRINT_NORMAL_Multiline(str_PRINT_JIR & InObj.Fisk_fis_jir)
                    Else
                        API_PRINT_NORMAL_Multiline(str_PRINT_JIR & " " & str_PRINT_JIR_NIJE_DOBAVLJIV)
                    End If

                End If

            End If

            '9:54 2021-03-04
            If ObjFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                ' Bottom placement of the QR image for position 0, which also covers out-of-range
                ' settings reset at the start.
                If QRCODE_Position = 0 Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_IMAGE(FISK_image_QR, 2, IMG_width, IMG_height)
                    API_PRINT_NORMAL_Enter()

                End If
            End If
            '********* PRINT BOTTOM ********************
            If Not InObj.Text_Porezne_Obveze_NEOPOREZIVO = "" Then
                ' The tax-status text is chosen in priority order: the bill's own text first, then
                ' the fiscal configuration text. Only when both are empty is the built-in
                ' in-system or not-in-system sentence used.
                API_PRINT_NORMAL_Multiline_Centered(InObj.Text_Porezne_Obveze_NEOPOREZIVO)
            Else

                If varConfig_FISKALIZACIJA.v_Text_Porezne_Obveze <> "" Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_FISKALIZACIJA.v_Text_Porezne_Obveze)
                Else

                    ' The CENTERED_BOTTOM switch decides centred or left alignment here and for
                    ' the three closing texts below.
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_BOTTOM = True Then
                        If InObj.U_Sustavu_PDVa Then
                            API_PRINT_NORMAL_Multiline_Centered(str_PRINT_SUBJEKT_JE_U_SUSTAVU_PDVa)
                        Else
                            API_PRINT_NORMAL_Multiline_Centered(str_PRINT_SUBJEKT_NIJE_U_SUSTAVU_PDVa)
                        End If
                    Else
                        If InObj.U_Sustavu_PDVa Then
                            API_PRINT_NORMAL_Multiline(str_PRINT_SUBJEKT_JE_U_SUSTAVU_PDVa)
                        Else
                            API_PRINT_NORMAL_Multiline(str_PRINT_SUBJEKT_NIJE_U_SUSTAVU_PDVa)
                        End If
                    End If
                End If
            End If

            ' This second bill text is framed by blank lines and prints independently of the
            ' choice above.
            If Not InObj.Text_Porezne_Obveze_PROLAZNA_STAVKA = "" Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Multiline(InObj.Text_Porezne_Obveze_PROLAZNA_STAVKA)
                API_PRINT_NORMAL_Enter()
            End If

            ' Three closing texts print in order, each skipped when empty. The second uses bold
            ' printing in both alignments.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_1 <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_BOTTOM = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_1)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_1)
                End If
            End If


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_2 <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_BOTTOM = True Then
                    '10:38 15.9.2022
                    API_PRINT_BOLD_1_Multiline_Centered(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_2)
                Else
                    '10:55 15.9.2022
                    API_PRINT_BOLD_1_Multiline(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_2)
                End If
            End If

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_3 <> "" Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_BOTTOM = True Then
                    API_PRINT_NORMAL_Multiline_Centered(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_3)
                Else
                    API_PRINT_NORMAL_Multiline(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_3)
                End If

            End If


            ' The validity text prints when the setting is 1 or 2 and the text is not empty. Both
            ' values behave the same here.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_VALJANOST_RACUNA = 1 Or varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_VALJANOST_RACUNA = 2 Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VALJANOST_RACUNA <> "" Then
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Multiline(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VALJANOST_RACUNA)
                    API_PRINT_NORMAL_Enter()
                End If
            End If

            ' This is the same condition as the account lines at the top, so this text accompanies
            ' them.
            If InObj.Racun_Placanje_MainCategory_ID = 3 Or InObj.Racun_Tvrtka_ID <> -1 Then
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_TEXT <> "" Then
                    API_PRINT_NORMAL_Multiline(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_TEXT)
                    API_PRINT_NORMAL_Enter()

                End If
            End If


            ' The exchange-rate line prints only for the same year that shows the EUR total with a
            ' KN conversion.
            If InObj.Nadnevak_Dan.Year = 2023 Then
                API_PRINT_NORMAL(str_Print_EURO_TECAJ)
                API_PRINT_NORMAL_Enter()
            End If



            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Paper is fed before the cut. The drawer opens afterwards only when the auto-drawer
            ' switch is on.
            API_PRINT_NORMAL_Enter_Feed()


            API_PRINT_REZAC()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_AUTO_LADICA = True Then
                API_PRINT_LADICA()
            End If


            ' Normal-path close. The handler also calls it, so the interface is closed whether
            ' printing finishes or throws.
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The error is logged with a fixed numeric marker followed by the full exception text.
            ' The interface is then closed, and the bare Throw rethrows the same exception with
            ' its original stack trace.
            mod_log_ErrorFileWrite("474207825" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
            Throw
        End Try

    End Sub

End Class
