' Prints receipt-style reports on the POS printer: a fiscalization internal act (business
' premises, payment devices and operators), a date-ranged list of M2PAY transactions with totals,
' a single M2PAY card-payment confirmation slip, and a list of articles with their KPD codes.
' There is also a call that only triggers the cash drawer. Every method opens the print interface
' first and closes it last, both on success and inside its Catch. The report methods share one
' order: reset the printer, print the logo and header (or a fixed image for the slip), print the
' optional print time, title and body, print the optional footer, then feed and cut. Failures go
' to the error file with a numeric tag and the exception text.
Imports System.ServiceProcess
Imports Newtonsoft.Json
Imports ZXing

Partial Public Class cls_print_PRINTER_POS

#Region "SERVIS FISKALIZACIJA"
    ''' <summary>
    ''' Prints premises, device and operator data from the three tables in inObj. Only row 0 of
    ''' DTable_PoslovniProstori is read. If that table is empty, Rows(0) throws, and the Catch logs
    ''' the error and closes the interface after the title has already printed.
    ''' </summary>
    Public Sub MAIN_PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT(ByVal inObj As cls_fis_INTERNI_AKT)
        Try
            Dim I As Integer = 0
            Dim Var_POSLOVNI_PROSTOR_Oznaka As String
            Dim Var_POSLOVNI_PROSTOR_Adresa As String
            Dim Var_POSLOVNI_PROSTOR_RV As String
            Dim Var_POSLOVNI_PROSTOR_SLIJED As String
            Dim Var_NAP_UR_OZN_POS_PROSTORA As String
            Dim Var_NAP_UR_OZN_NAP_UREDJAJA As String
            Dim Var_OPERATERI_NAZIV_KONOBARA As String
            Dim Var_OPERATERI_OZNAKA_KONOBARA As String
            Dim Var_OPERATERI_OIB As String

            ' Opening must come before any API_PRINT call. The Catch calls the close method too,
            ' so the interface is released even when a step below throws.
            StartOption_PRINT_INTERFACE_OPEN()

            ' ** ************** PRINT BEGIN 
            API_PRINT_RESET()

            ' The logo prints only when the layout config enables it, at the configured width and
            ' height. The second argument 2 is passed unchanged to APi_PRINT_Image.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                APi_PRINT_Image(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            'VRIJEME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The format "dd.MM.yyyy HH:mm" prints day.month.year and a 24-hour time, taken
                ' from the local clock when this line runs.
                Api_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'NASLOV
            Api_PRINT_BOLD_2_Centered(str_PRINT_Caption_INTERNI_AKT_1)
            Api_PRINT_BOLD_2_Centered(str_PRINT_Caption_INTERNI_AKT_2)
            Api_PRINT_NORMAL_Enter()
            Api_PRINT_NORMAL_Enter()
            'POSLOVNI PROSTOR
            Api_PRINT_NORMAL_Centered(str_PRINT_Cap_POSLOVNI_PROSTOR)
            ' Each value goes through mod_convert_data_DB_To_APP_Get_TEXT before it is joined to
            ' its caption, so the raw cell is never concatenated directly.
            Var_POSLOVNI_PROSTOR_Oznaka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_PoslovniProstori.Rows(0)("ozn_posl_prostora"))
            Var_POSLOVNI_PROSTOR_Adresa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_PoslovniProstori.Rows(0)("adresa_posl_prostora"))
            Var_POSLOVNI_PROSTOR_RV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_PoslovniProstori.Rows(0)("radno_vrijeme"))
            Var_POSLOVNI_PROSTOR_SLIJED = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_PoslovniProstori.Rows(0)("oznaka_slijednosti"))
            Api_PRINT_NORMAL(str_PRINT_OZNAKA & " " & Var_POSLOVNI_PROSTOR_Oznaka)
            Api_PRINT_NORMAL(str_PRINT_ADRESA & " " & Var_POSLOVNI_PROSTOR_Adresa)
            Api_PRINT_NORMAL(str_PRINT_RADNO_VRIJEME & " " & Var_POSLOVNI_PROSTOR_RV)
            Api_PRINT_NORMAL(str_PRINT_OZNAKA_SLIJEDNOSTI & " " & Var_POSLOVNI_PROSTOR_SLIJED)

            'NAPLATNI UREDAJI
            Api_PRINT_NORMAL_Enter()
            Api_PRINT_NORMAL_Centered(str_PRINT_Cap_NAPLATNI_UREDAJI)
            ' The section caption prints even when there are no devices, but the ruled table is
            ' printed only when at least one row exists.
            If inObj.DTable_NaplatniUredaji.Rows.Count <> 0 Then
                Api_PRINT_NORMAL_Line_Full()
                Api_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_OZNAKA_PP, str_PRINT_GR_HEAD_OZNAKA_NAP_UREDAJA)
                Api_PRINT_NORMAL_Line_Full()

                For I = 0 To inObj.DTable_NaplatniUredaji.Rows.Count - 1
                    Var_NAP_UR_OZN_POS_PROSTORA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_NaplatniUredaji.Rows(I)("ozn_posl_prostora"))
                    Var_NAP_UR_OZN_NAP_UREDJAJA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_NaplatniUredaji.Rows(I)("ozn_nap_uredaja"))
                    Api_PRINT_NORMAL_LeftAndRight_Smart(Var_NAP_UR_OZN_POS_PROSTORA, Var_NAP_UR_OZN_NAP_UREDJAJA)
                Next

                Api_PRINT_NORMAL_Line_Full()
            End If

            'OPERATERI
            Api_PRINT_NORMAL_Enter()
            Api_PRINT_NORMAL_Centered(str_PRINT_Cap_OPERATERI)
            If inObj.DTable_Operateri.Rows.Count <> 0 Then
                Api_PRINT_NORMAL_Line_Full()
                Api_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_KONOBAR, str_PRINT_GR_HEAD_OZNAKA)
                Api_PRINT_NORMAL(str_PRINT_GR_HEAD_OIB)
                Api_PRINT_NORMAL_Line_Full()

                For I = 0 To inObj.DTable_Operateri.Rows.Count - 1
                    Var_OPERATERI_NAZIV_KONOBARA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_Operateri.Rows(I)("ime_operatera"))
                    Var_OPERATERI_OZNAKA_KONOBARA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_Operateri.Rows(I)("oznaka_operatera"))
                    Var_OPERATERI_OIB = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.DTable_Operateri.Rows(I)("oib_operatera"))
                    Api_PRINT_NORMAL_LeftAndRight_Smart(Var_OPERATERI_NAZIV_KONOBARA, Var_OPERATERI_OZNAKA_KONOBARA)
                    Api_PRINT_NORMAL(Var_OPERATERI_OIB)
                Next

                Api_PRINT_NORMAL_Line_Full()
            End If

            'PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Api_PRINT_NORMAL_Enter()
                Api_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            'FEED AND CUT
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The numeric tag marks which method failed in the error file. Closing afterwards
            ' keeps the interface from staying open after a partial print.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474222177" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

#End Region

#Region "CIJENE 2 PAY"
    ''' <summary>
    ''' Prints the transactions in inObj.ResList_Dview in the view's current order.
    ''' SortBy_Description is printed to state that order, and the query's start and end dates give
    ''' the period.
    ''' </summary>
    Public Sub MAIN_PRINT_CUSTOM_2PAY_TRANSAKCIJE(ByVal inObj As cls_M2PAY_TRANSAKCIJE_List)
        Try
            Dim I As Integer = 0
            Dim var_M2PAY_TRANS_Vrijeme As DateTime
            Dim var_M2PAY_TRANS_rz_broj_full As String
            Dim var_M2PAY_TRANS_Iznos As Double
            Dim var_M2PAY_TRANS_Napojnica As Double
            Dim var_M2PAY_TRANS_Ukupno As Double

            StartOption_PRINT_INTERFACE_OPEN()

            ' ** ************** PRINT BEGIN 
            API_PRINT_RESET()


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                APi_PRINT_Image(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()
            'VRIJEME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Api_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'NASLOV
            Api_PRINT_BOLD_2_Centered(str_PRINT_Caption_M2PAY)
            Api_PRINT_BOLD_2_Centered(str_PRINT_Caption_TRANSAKCIJE)

            'NASLOV
            Api_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' Only the date part of each query bound is printed, joined by "-". Times set on the
            ' bounds do not appear.
            Api_PRINT_BOLD_1_Centered(inObj.QueryObj.Query_m2pay_vrijeme_start.ToString("dd.MM.yyyy") & "-" & inObj.QueryObj.Query_m2pay_vrijeme_end.ToString("dd.MM.yyyy"))

            'OPIS KOJI NAM GOVORI SORIRANOST LISTE PRINTANJA TRANSAKCIJA
            Api_PRINT_NORMAL_Centered(inObj.SortBy_Description)

            'INFO O BROJU STAVKI
            Api_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & inObj.ResList_Dview.Count)
            If inObj.ResList_Dview.Count <> 0 Then
                Api_PRINT_NORMAL_Line_Full()
                Api_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_BR_RACUNA)
                Api_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_IZNOS, str_PRINT_GR_HEAD_NAPOJNICA, str_PRINT_GR_HEAD_UKUPNO)
                Api_PRINT_NORMAL_Line_Full()

                For I = 0 To inObj.ResList_Dview.Count - 1

                    ' The columns are read by name from each view row and converted through
                    ' mod_CONVERT_DATA, so the stored types are mapped to DateTime and Double
                    ' before formatting.
                    var_M2PAY_TRANS_Vrijeme = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(inObj.ResList_Dview(I)("m2pay_vrijeme"))
                    var_M2PAY_TRANS_rz_broj_full = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inObj.ResList_Dview(I)("rz_broj_full"))
                    var_M2PAY_TRANS_Iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ResList_Dview(I)("m2pay_Var_PRINT_Iznos"))
                    var_M2PAY_TRANS_Napojnica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ResList_Dview(I)("m2pay_Var_PRINT_Tip"))
                    var_M2PAY_TRANS_Ukupno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ResList_Dview(I)("m2pay_Var_PRINT_Ukupno"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(var_M2PAY_TRANS_Vrijeme.ToString("dd.MM.yyyy HH:mm"), var_M2PAY_TRANS_rz_broj_full)
                    ' "####,##0.00" gives a group separator and exactly two decimals. For example,
                    ' 1234.5 becomes 1,234.50 and 0 becomes 0.00, with the separators following
                    ' the current culture.
                    API_PRINT_NORMAL_3_Columns(var_M2PAY_TRANS_Iznos.ToString("####,##0.00"), var_M2PAY_TRANS_Napojnica.ToString("####,##0.00"), var_M2PAY_TRANS_Ukupno.ToString("####,##0.00"))

                Next

                Api_PRINT_NORMAL_Line_Full()
            End If

            'SUMA TRANSAKCIJA
            Api_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_IZNOS, inObj.IZNOS.ToString("####,##0.00"))
            Api_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_NAPOJNICE, inObj.NAPOJNICE.ToString("####,##0.00"))
            Api_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, inObj.UKUPNO.ToString("####,##0.00"))


            ''PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Api_PRINT_NORMAL_Enter()
                Api_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)

            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474224764" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub
    ''' <summary>
    ''' Prints one card-transaction slip from inObj. It uses a fixed 120 by 40 image resource
    ''' instead of the configured logo and calls no MAIN_PRINT_HEADER. The merchant name and address
    ''' come from the transaction result itself.
    ''' </summary>
    Public Sub MAIN_PRINT_CUSTOM_2PAY_POTVRDA_TRANSAKCIJE(ByVal inObj As cls_M2PAY_TRANSACTION_RESULT)
        Try

            StartOption_PRINT_INTERFACE_OPEN()

            ' ** ************** PRINT BEGIN 
            API_PRINT_RESET()

            'IMAGE
            APi_PRINT_Image(My.Resources.img_custom_m2pay_print, 2, 120, 40)


            API_PRINT_BOLD_1_Centered(inObj.Var_PRINT_merchantName)
            API_PRINT_NORMAL_Centered(inObj.Var_PRINT_merchantAddress)

            'GLAVNI PODACI
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL(inObj.Var_PRINT_Time.ToString("dd.MM.yyyy HH:mm"))
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_BOLD_1_Centered(inObj.Var_PRINT_STATUS)
            ' ToUpper makes the comparison case-insensitive, so "authorised" also skips this
            ' block. For any other status, the parsed status message prints only if it is not
            ' empty.
            If inObj.Var_RESULT_FinStatus.ToUpper <> "AUTHORISED" Then

                'REJECTED ili CANCELED
                If inObj.Var_RESULT_StatusMessage_PARSED <> "" Then
                    API_PRINT_BOLD_1_Centered(inObj.Var_RESULT_StatusMessage_PARSED)
                End If

            End If
            API_PRINT_BOLD_1_Centered(inObj.Var_PRINT_Transaction_Type)
            API_PRINT_NORMAL_Line_Full()

            'IZNOS, NAPOJNICA, UKUPNO
            If inObj.Var_PRINT_Iznos <> 0 Then API_PRINT_BOLD_1_LeftAndRight("Iznos:", inObj.Var_PRINT_Iznos.ToString("####,##0.00") & " EUR")
            If inObj.Var_PRINT_Tip <> 0 Then API_PRINT_BOLD_1_LeftAndRight("Napojnica:", inObj.Var_PRINT_Tip.ToString("####,##0.00") & " EUR")
            ' The total prints only when it differs from Iznos and is not zero. With Iznos 10.00,
            ' Tip 1.50 and Ukupno 11.50, all three lines print, and the total uses the larger bold
            ' style. With Iznos 10.00 and Ukupno 10.00, only the amount line prints.
            If inObj.Var_PRINT_Ukupno <> inObj.Var_PRINT_Iznos Then
                If inObj.Var_PRINT_Ukupno <> 0 Then API_PRINT_BOLD_2_LeftAndRight("Ukupno:", inObj.Var_PRINT_Ukupno.ToString("####,##0.00") & " EUR")
            End If


            'DODATNE INFORMACIJE            
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_LeftAndRight_Smart("ID trgovca:", inObj.Var_PRINT_ID_Trgovca)
            API_PRINT_NORMAL_LeftAndRight_Smart("ID terminala:", inObj.Var_PRINT_ID_Terminala)

            If inObj.Var_PRINT_ID_KARTICA_Name <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart("Kartica:", inObj.Var_PRINT_ID_KARTICA_Name)
            End If

            If inObj.Var_PRINT_ID_KARTICA_ID <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart("Broj kartice:", inObj.Var_PRINT_ID_KARTICA_ID)
            End If
            ' The entry and verification methods and the card type print unconditionally, unlike
            ' the optional fields around them.
            API_PRINT_NORMAL_LeftAndRight_Smart("Način unosa:", inObj.Var_PRINT_Nacin_Unosa)
            API_PRINT_NORMAL_LeftAndRight_Smart("Način provjere:", inObj.Var_PRINT_Provjere)

            If inObj.Var_PRINT_Broj_Odobrenja <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart("Broj odobrenja:", inObj.Var_PRINT_Broj_Odobrenja)
            End If

            API_PRINT_NORMAL_LeftAndRight_Smart("Vrsta Kartice:", inObj.Var_PRINT_Vrsta_Kartice)

            'IDENTIFIKATORI, GUID, RRN

            API_PRINT_NORMAL_Line_Full()

            ' Identifiers can be longer than a line, so each prints with its caption on its own
            ' line and the value through API_PRINT_NORMAL_Multiline.
            If inObj.Var_PRINT_GUID <> "" Then
                API_PRINT_NORMAL("GUID")
                API_PRINT_NORMAL_Multiline(inObj.Var_PRINT_GUID)
            End If
            If inObj.Var_PRINT_GUID_STORNO_PRODAJE <> "" Then
                API_PRINT_NORMAL("STORNO PRODAJE GUID")
                API_PRINT_NORMAL_Multiline(inObj.Var_PRINT_GUID_STORNO_PRODAJE)
            End If
            If inObj.Var_PRINT_RRN <> "" Then
                API_PRINT_NORMAL("RRN")
                API_PRINT_NORMAL_Multiline(inObj.Var_PRINT_RRN)
            End If

            API_PRINT_NORMAL_Line_Full()

            'POTVRDA ZA KUPCA
            If inObj.Var_PRINT_KOPIJA_ZA_KUPCA <> "" Then API_PRINT_NORMAL_Centered(inObj.Var_PRINT_KOPIJA_ZA_KUPCA)
            'POTVRDA ZA TRGOVCA
            If inObj.Var_PRINT_KOPIJA_ZA_TRGOVCA <> "" Then API_PRINT_NORMAL_Centered(inObj.Var_PRINT_KOPIJA_ZA_TRGOVCA)

            'EMV OZNAKE
            API_PRINT_NORMAL_Line_Full()
            ' The EMV heading always prints, even if none of the five tags below has a value.
            API_PRINT_BOLD_1_Centered("EMV OZNAKA")
            If inObj.Var_PRINT_AID <> "" Then API_PRINT_NORMAL("AID: " & inObj.Var_PRINT_AID)
            If inObj.Var_PRINT_TVR <> "" Then API_PRINT_NORMAL("TVR: " & inObj.Var_PRINT_TVR)
            If inObj.Var_PRINT_IAD <> "" Then API_PRINT_NORMAL("IAD: " & inObj.Var_PRINT_IAD)
            If inObj.Var_PRINT_TSI <> "" Then API_PRINT_NORMAL("TSI: " & inObj.Var_PRINT_TSI)
            If inObj.Var_PRINT_ARC <> "" Then API_PRINT_NORMAL("ARC: " & inObj.Var_PRINT_ARC)

            'FEED
            API_PRINT_NORMAL_Enter()

            ''PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)

            End If

            ' As in the other reports, the feed and the cut come last, after the optional footer.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474224764" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

#End Region

#Region "KPD ŠIFRE"

    ''' <summary>
    ''' Prints articles and their KPD codes from InObj.Artikli_KPD_Sifre_DView in the view's order.
    ''' Above the list it prints InObj's counts of articles with and without a code.
    ''' </summary>
    Public Sub MAIN_PRINT_REST_KPD_SIFRARNIK_ARTIKLI(ByVal InObj As cls_osn_ARTIKAL_KPD_List)
        Try
            Dim Var_ARTIKAL As String
            Dim Var_ARTIKAL_Kpd_SIFRA As String

            Dim I As Integer = 0

            StartOption_PRINT_INTERFACE_OPEN()

            ' ** ************** PRINT BEGIN 
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                APi_PRINT_Image(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()
            'VRIJEME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Api_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'NASLOV
            Api_PRINT_BOLD_2_Centered(str_PRINT_Caption_KPD_SIFRARNIK)
            Api_PRINT_BOLD_2_Centered(str_PRINT_Caption_ARTIKLI)
            ' Multiline centering is used here, so a long caption plus its count can wrap instead
            ' of being cut off.
            Api_PRINT_NORMAL_Multiline_Centered(str_PRINT_BR_ARTIKALA_SA_KPD_SIFROM & " " & InObj.Var_Count_ARTIKLI_Sa_KPD_Sifrom)
            Api_PRINT_NORMAL_Multiline_Centered(str_PRINT_BR_ARTIKALA_BEZ_KPD_SIFRE & " " & InObj.Var_Count_ARTIKLI_Bez_KPD_Sifre)

            'OPIS KOJI NAM GOVORI SORIRANOST LISTE PRINTANJA ARTIKALA
            Api_PRINT_NORMAL_Centered(str_PRINT_BR_STAVKI_U_LISTI & " " & InObj.Artikli_KPD_Sifre_DView.Count)
            Api_PRINT_NORMAL_Centered(InObj.SortBy_Description)


            ' When the view is empty, only the counts and the sort description print, with no
            ' header rules.
            If InObj.Artikli_KPD_Sifre_DView.Count <> 0 Then
                Api_PRINT_NORMAL_Line_Full()
                Api_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_ARTIKAL, str_PRINT_GR_HEAD_KPD_SIFRA)
                Api_PRINT_NORMAL_Line_Full()

                For I = 0 To InObj.Artikli_KPD_Sifre_DView.Count - 1
                    Var_ARTIKAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Artikli_KPD_Sifre_DView(I)("ar_naziv"))
                    Var_ARTIKAL_Kpd_SIFRA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.Artikli_KPD_Sifre_DView(I)("ar_kpd_sifra"))

                    ' An empty code is replaced with "-" so the right-hand column shows a visible
                    ' marker. For example, an article with no ar_kpd_sifra prints its name and
                    ' "-".
                    If Var_ARTIKAL_Kpd_SIFRA = "" Then Var_ARTIKAL_Kpd_SIFRA = "-"

                    Api_PRINT_NORMAL_LeftAndRight_Smart(Var_ARTIKAL, Var_ARTIKAL_Kpd_SIFRA)
                Next

            End If

            ''PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Api_PRINT_NORMAL_Enter()
                Api_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)

            End If

            ' The list ends with no closing rule; the optional footer, feed and cut follow
            ' directly.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("475674743" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Only sends the drawer command between opening and closing the interface. There is no reset,
    ''' feed or cut, so no paper is advanced.
    ''' </summary>
    Public Sub MAIN_PRINT_LADICA()
        Try
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_LADICA()
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200035" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

End Class
