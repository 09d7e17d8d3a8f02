' Prints list reports to a printer through the class's API_PRINT_* calls. Each public method
' prints one list object: cls_osn_ARTIKAL_List (two layouts), cls_osn_SIROVINA_List,
' cls_osn_KONOBAR_List, cls_osn_DOBAVLJAC_List or cls_osn_TVRTKA_List. Each follows the same
' sequence: open the print interface, reset, print an optional logo and the shared header, a
' caption, filter lines and counts, a column heading, one block per row of the object's
' Lista_DView, an optional footer, then feed and API_PRINT_REZAC. Every cell is read through
' mod_CONVERT_DATA. Every method closes the interface on both the normal and the exception path.
Imports System.Drawing.Printing

Partial Public Class cls_print_PRINTER_POS
    ''' <summary>
    ''' Prints the ARTIKAL list with code, name and price per row. The header count and the loop
    ''' bound are both taken from Lista_DView.Count, so the printed count always equals the number
    ''' of printed rows.
    ''' </summary>
    Public Sub MAIN_PRINT_OSNOVNO_LISTA_ARTIKALA(InObj As cls_osn_ARTIKAL_List)
        Try

            ' Opening comes first, so every API_PRINT_* call below runs between OPEN and CLOSE.
            StartOption_PRINT_INTERFACE_OPEN()

            'PRINT HEADER
            API_PRINT_RESET()
            ' The logo is printed only when this config flag is set, and it prints right after the
            ' reset so it is always the first output.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            ' MAIN_PRINT_HEADER runs after the optional logo and before the optional timestamp, so
            ' this order fixes where the shared header sits on the page.
            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The format gives day.month.year and a 24-hour hour:minute, taken from the local
                ' clock at print time.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_ARTIKALA)
            API_PRINT_NORMAL_Centered(str_PRINT_FILTER & " " & InObj.Filter_Main_Description)

            ' An empty view prints a count of 0 here; the loop below then prints no rows, and only
            ' the headings and footer appear.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & InObj.Lista_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            API_PRINT_NORMAL_Line_Full()

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_SIFRA_ARTIKLA, str_PRINT_GR_HEAD_CIJENA)

            API_PRINT_NORMAL_Line_Full()

            'Get Data
            Dim ID As Integer
            ' The count is read once before the loop, so rows are indexed 0 through MaxID - 1 of
            ' the view's current order.
            Dim MaxID As Integer = InObj.Lista_DView.Count
            Dim ar_sifra As String
            Dim ar_naziv As String
            Dim ar_cijena As Double

            For ID = 0 To MaxID - 1
                ar_sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("ar_sifra"))
                ar_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("ar_naziv"))
                ' The price is read as a Double through mod_CONVERT_DATA and is only formatted,
                ' never summed.
                ar_cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Lista_DView(ID)("ar_cijena"))

                ' The left text is "code. name". The "####,##0.00" format always shows two
                ' decimals and at least one integer digit, with group separators from the current
                ' culture, for example 1234.5 gives "1,234.50" under en-US and 0 gives "0.00".
                API_PRINT_NORMAL_LeftAndRight_Smart(ar_sifra & ". " & ar_naziv, ar_cijena.ToString("####,##0.00"))

            Next



            ' The footer line is optional and is preceded by a blank line so it stands apart from
            ' the last row.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' The feed comes before API_PRINT_REZAC so the last printed lines are moved past the
            ' print head first.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            ' CLOSE is only reached on success here; the catch block below calls it for the
            ' failure path.
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception

            ' The log entry is a fixed numeric code, a newline and the full exception text. Lines
            ' already sent to the printer before the exception are not undone.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200004" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Same layout as the price list, but the right column shows the icon and image description
    ''' columns joined with " / ", so a row with both empty prints just " / ".
    ''' </summary>
    Public Sub MAIN_PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO(InObj As cls_osn_ARTIKAL_List)
        Try

            StartOption_PRINT_INTERFACE_OPEN()

            'PRINT HEADER
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_ARTIKALA)
            API_PRINT_NORMAL_Centered(str_PRINT_FILTER & " " & InObj.Filter_Main_Description)

            API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & InObj.Lista_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            API_PRINT_NORMAL_Line_Full()

            ' The heading's right column matches the icon/image text printed per row below.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_SIFRA_ARTIKLA, str_PRINT_GR_HEAD_IKONA_SLIKA)

            API_PRINT_NORMAL_Line_Full()

            'Get Data
            Dim ID As Integer
            Dim MaxID As Integer = InObj.Lista_DView.Count
            Dim ar_sifra As String
            Dim ar_naziv As String
            Dim ar_icon As String
            Dim ar_image As String

            For ID = 0 To MaxID - 1
                ar_sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("ar_sifra"))
                ar_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("ar_naziv"))
                ' The _DESC columns are read as text; no "-" substitution is applied here, unlike
                ' the other lists.
                ar_icon = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("ar_icon_DESC"))
                ar_image = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("ar_image_DESC"))

                API_PRINT_NORMAL_LeftAndRight_Smart(ar_sifra & ". " & ar_naziv, ar_icon & " / " & ar_image)

            Next



            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200004" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints the SIROVINA list as three columns: name, the jmj value and the sysk_name value.
    ''' Unlike the article lists it adds a search-text line when one is set.
    ''' </summary>
    Public Sub MAIN_PRINT_OSNOVNO_LISTA_SIROVINA(InObj As cls_osn_SIROVINA_List)
        Try

            StartOption_PRINT_INTERFACE_OPEN()

            'PRINT HEADER
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_SIROVINA)
            API_PRINT_NORMAL_Centered(str_PRINT_FILTER & " " & InObj.Filter_Main_Description)

            ' The search line is printed only for a non-empty Filter_Search_Text, so unfiltered
            ' lists do not get an empty label.
            If InObj.Filter_Search_Text <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_SEARCH_TEXT & " " & InObj.Filter_Search_Text)
            End If

            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.Lista_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            API_PRINT_NORMAL_Line_Full()

            ' The heading uses the same three-column call as the rows, so headings and values line
            ' up column by column.
            API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_SIROVINE, str_PRINT_GR_HEAD_JMJ, str_PRINT_GR_HEAD_KATEGORIJA)

            API_PRINT_NORMAL_Line_Full()

            'Get Data
            Dim ID As Integer
            Dim MaxID As Integer = InObj.Lista_DView.Count
            Dim si_ime As String
            Dim si_jmj As String
            Dim sysk_name As String

            For ID = 0 To MaxID - 1
                si_ime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("si_ime"))
                si_jmj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("si_jmj"))
                sysk_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("sysk_name"))


                ' Empty values become "-" so each of the three columns always has visible text and
                ' the row keeps its column layout.
                If si_ime = "" Then si_ime = "-"
                If si_jmj = "" Then si_jmj = "-"
                If sysk_name = "" Then sysk_name = "-"

                API_PRINT_NORMAL_3_Columns(si_ime, si_jmj, sysk_name)

            Next



            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200005" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints the KONOBAR list as a three-line block per record: name with kn_oznaka, then the
    ''' address and place right-aligned, then kn_oib with kn_mob. Two blank lines follow each block.
    ''' </summary>
    Public Sub MAIN_PRINT_OSNOVNO_LISTA_KONOBARA(InObj As cls_osn_KONOBAR_List)
        Try

            StartOption_PRINT_INTERFACE_OPEN()

            'PRINT HEADER
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_KONOBARA)
            API_PRINT_NORMAL_Centered(str_PRINT_FILTER & " " & InObj.Filter_Main_Description)

            If InObj.Filter_Search_Text <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_SEARCH_TEXT & " " & InObj.Filter_Search_Text)
            End If

            API_PRINT_NORMAL_Centered(str_PRINT_BR_KONOBARA_U_LISTI & " " & InObj.Lista_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            API_PRINT_NORMAL_Line_Full()

            ' These three heading lines mirror the three lines printed per record in the loop, in
            ' the same order.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_KONOBARA, str_PRINT_GR_HEAD_OZNAKA)
            API_PRINT_NORMAL_RightAlign(str_PRINT_GR_HEAD_ADRESA & ", " & str_PRINT_GR_HEAD_MJESTO)
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_OIB, str_PRINT_GR_HEAD_MOBITEL)


            API_PRINT_NORMAL_Line_Full()

            'Get Data
            Dim ID As Integer
            Dim MaxID As Integer = InObj.Lista_DView.Count
            Dim kn_name As String = ""
            Dim kn_oznaka As String = ""
            Dim kn_oib As String = ""
            Dim kn_mob As String = ""
            Dim kn_adresa As String = ""
            Dim kn_mjesto As String = ""
            Dim ADRESA_MJESTO As String = ""

            For ID = 0 To MaxID - 1
                ' The combined text must be cleared on every pass; otherwise a record with no
                ' address or place would reuse the previous record's value.
                ADRESA_MJESTO = ""

                kn_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("kn_name"))
                kn_oznaka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("kn_oznaka"))
                kn_adresa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("kn_adresa"))
                kn_mjesto = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("kn_mjesto"))
                kn_mob = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("kn_mob"))
                kn_oib = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("kn_oib"))


                ' The address and place are combined so that a separator appears only between two
                ' non-empty parts: address "A" with place "B" gives "A, B", only "B" gives "B",
                ' and neither gives "" (which becomes "-" below).
                If kn_adresa <> "" Then ADRESA_MJESTO = kn_adresa

                If kn_mjesto <> "" Then
                    If ADRESA_MJESTO <> "" Then
                        ADRESA_MJESTO &= ", " & kn_mjesto
                    Else
                        ADRESA_MJESTO = kn_mjesto
                    End If
                End If

                ' kn_oznaka is not replaced, so an empty value leaves the right side of the first
                ' line blank while the other fields print "-".
                If kn_name = "" Then kn_name = "-"
                If kn_mob = "" Then kn_mob = "-"
                If ADRESA_MJESTO = "" Then ADRESA_MJESTO = "-"
                If kn_oib = "" Then kn_oib = "-"

                API_PRINT_NORMAL_LeftAndRight_Smart(kn_name, kn_oznaka)
                API_PRINT_NORMAL_RightAlign(ADRESA_MJESTO)
                API_PRINT_NORMAL_LeftAndRight_Smart(kn_oib, kn_mob)

                ' The two blank lines separate one three-line block from the next, and they also
                ' follow the last record before the footer.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
            Next

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200006" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints the DOBAVLJAC list as a two-line block per record: name with do_oib, then the address
    ''' and place right-aligned. No blank lines are printed between records.
    ''' </summary>
    Public Sub MAIN_PRINT_OSNOVNO_LISTA_DOBAVLJACA(InObj As cls_osn_DOBAVLJAC_List)
        Try

            StartOption_PRINT_INTERFACE_OPEN()

            'PRINT HEADER
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            End If

            ' This list prints no Filter_Main_Description line after the caption, only the
            ' optional search text.
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_DOBAVLJACA)

            If InObj.Filter_Search_Text <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_SEARCH_TEXT & " " & InObj.Filter_Search_Text)
            End If

            API_PRINT_NORMAL_Centered(str_PRINT_BR_DOBAVLJACA_U_LISTI & " " & InObj.Lista_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            API_PRINT_NORMAL_Line_Full()

            ' The two heading lines correspond to the two lines printed per record below.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_DOBAVLJACA, str_PRINT_GR_HEAD_NAZIV_OIB)
            API_PRINT_NORMAL_RightAlign(str_PRINT_GR_HEAD_ADRESA & ", " & str_PRINT_GR_HEAD_MJESTO)


            API_PRINT_NORMAL_Line_Full()

            'Get Data
            Dim ID As Integer
            Dim MaxID As Integer = InObj.Lista_DView.Count
            Dim do_name As String
            Dim do_oib As String
            Dim do_adresa As String = ""
            Dim do_mjesto As String = ""
            Dim ADRESA_MJESTO As String = ""

            For ID = 0 To MaxID - 1
                ' The combined text is reset each pass so a record without address or place does
                ' not show the previous record's value.
                ADRESA_MJESTO = ""

                do_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("do_name"))
                do_oib = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("do_oib"))
                do_adresa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("do_adresa"))
                do_mjesto = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("do_mjesto"))

                ' Same joining rule as the KONOBAR list: a ", " is added only when both parts are
                ' non-empty, and an empty result becomes "-".
                If do_adresa <> "" Then ADRESA_MJESTO = do_adresa

                If do_mjesto <> "" Then
                    If ADRESA_MJESTO <> "" Then
                        ADRESA_MJESTO &= ", " & do_mjesto
                    Else
                        ADRESA_MJESTO = do_mjesto
                    End If
                End If

                If do_name = "" Then do_name = "-"
                If do_oib = "" Then do_oib = "-"
                If ADRESA_MJESTO = "" Then ADRESA_MJESTO = "-"

                ' The name and do_oib share one line, and the address and place text goes
                ' right-aligned on the next line.
                API_PRINT_NORMAL_LeftAndRight_Smart(do_name, do_oib)
                API_PRINT_NORMAL_RightAlign(ADRESA_MJESTO)
            Next

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()


            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200007" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub



    ''' <summary>
    ''' Prints the TVRTKA list as two lines per record, name with tv_oib and then a right-aligned
    ''' address. The address includes the street number and, when present, the postal number before
    ''' the place name.
    ''' </summary>
    Public Sub MAIN_PRINT_OSNOVNO_LISTA_TVRTKI(InObj As cls_osn_TVRTKA_List)
        Try

            StartOption_PRINT_INTERFACE_OPEN()

            'PRINT HEADER
            API_PRINT_RESET()
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If


            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_TVRTKI)

            If InObj.Filter_Search_Text <> "" Then
                API_PRINT_NORMAL_Centered(str_PRINT_SEARCH_TEXT & " " & InObj.Filter_Search_Text)
            End If

            API_PRINT_NORMAL_Centered(str_PRINT_BR_TVRTKI_U_LISTI & " " & InObj.Lista_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            API_PRINT_NORMAL_Line_Full()

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_TVRTKE, str_PRINT_GR_HEAD_NAZIV_OIB)
            API_PRINT_NORMAL_RightAlign(str_PRINT_GR_HEAD_ADRESA & ", " & str_PRINT_GR_HEAD_MJESTO)


            API_PRINT_NORMAL_Line_Full()

            'Get Data
            Dim ID As Integer
            Dim MaxID As Integer = InObj.Lista_DView.Count
            Dim tv_ime As String
            Dim tv_oib As String
            Dim tv_adresa As String = ""
            Dim tv_adresa_broj As String = ""
            Dim tv_mjesto As String = ""
            ' The initial -1 is overwritten on every pass by the converted column value before it
            ' is tested.
            Dim tv_mjesto_postanski_broj As Integer = -1
            Dim tv_mjesto_postanski_broj_DESC As String
            Dim ADRESA_MJESTO As String = ""

            For ID = 0 To MaxID - 1
                ADRESA_MJESTO = ""

                tv_ime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("tv_ime"))
                tv_oib = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("tv_oib"))
                tv_adresa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("tv_adresa"))
                tv_adresa_broj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("tv_adresa_broj"))
                tv_mjesto = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(ID)("tv_mjesto"))
                tv_mjesto_postanski_broj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(InObj.Lista_DView(ID)("tv_mjesto_postanski_broj"))
                ' A postal number of -1 is treated as absent and contributes nothing. Any other
                ' value becomes the number plus a trailing space, so it can be placed directly
                ' before the place name.
                If tv_mjesto_postanski_broj = -1 Then
                    tv_mjesto_postanski_broj_DESC = ""
                Else
                    tv_mjesto_postanski_broj_DESC = tv_mjesto_postanski_broj.ToString & " "
                End If


                ' The street number is appended only when tv_adresa is non-empty: a number alone
                ' is dropped, and an address without a number ends in a trailing space.
                If tv_adresa <> "" Then ADRESA_MJESTO = tv_adresa & " " & tv_adresa_broj

                ' Street "A", number "5", postal number 12345 and place "B" give "A 5, 12345 B".
                ' Without an address this gives "12345 B". An empty place also drops the postal
                ' number.
                If tv_mjesto <> "" Then
                    If ADRESA_MJESTO <> "" Then
                        ADRESA_MJESTO &= ", " & tv_mjesto_postanski_broj_DESC & tv_mjesto
                    Else
                        ADRESA_MJESTO = tv_mjesto_postanski_broj_DESC & tv_mjesto
                    End If
                End If

                If tv_ime = "" Then tv_ime = "-"
                If tv_oib = "" Then tv_oib = "-"
                ' The "-" placeholders keep both lines of the record visible even when a record
                ' has no name, tv_oib or address data.
                If ADRESA_MJESTO = "" Then ADRESA_MJESTO = "-"
                API_PRINT_NORMAL_LeftAndRight_Smart(tv_ime, tv_oib)
                API_PRINT_NORMAL_RightAlign(ADRESA_MJESTO)
            Next

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()


            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception

            ' The failure path logs its own code with the exception text and still closes the
            ' print interface, so a later print does not find it left open by this method.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200008" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub
End Class
