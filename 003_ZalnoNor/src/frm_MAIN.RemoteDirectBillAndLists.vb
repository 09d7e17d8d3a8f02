' Serves remote Android requests on the main form: closing a bill from article codes and
' quantities, and returning lists and details of orders and of open bills. Each public function
' first shows a status text through RemoteOrder_START_BLINK, then checks the device serial against
' a per-feature permission in varConfig_BLUEPOS_SERVER_USERS, and only then reads or writes data.
' Each returns a single string: either a short error code, or a tag followed by "#"-separated
' sections. Within a section, records are joined by "=" and fields by ";". The list and detail
' payloads pass through mod_text_format_CORRECT_CROATIAN_LETTERS; any exception becomes
' "SERVER_ERR". The bill function saves and fiscalizes the bill and may start printing on a thread
' kept in Thread_Remote_PRINTBILL.
Imports System.Threading

Partial Public Class frm_MAIN
    Inherits Form

    '-----------------------------------------------------------------------------------------------------------------------
    'NIŠANI SU DOBIJENI NA NARUDŽBE
    '-----------------------------------------------------------------------------------------------------------------------
#Region "NIŠANI SU DOBIJENI NA NARUDŽBE LISTA"
    ''' <summary>
    ''' Closes a bill in one call. It looks up the waiter by kon_pswd, the table by st_broj and the
    ''' payment type by PayTypeName, then builds an open bill from the article code and quantity
    ''' arrays. It may record an order for unordered items, converts the open bill to an archive
    ''' bill, and saves and fiscalizes it. It returns the print layout or one of the codes
    ''' ERR_SERVICE_REJECTED, WEITER_ERR, TABLE_ERR, PAYTYPE_ERR, ARTICLE_ERR, BILL_CLOSED_FISK_ERR,
    ''' BILL_EMPTY_ERR or SERVER_ERR.
    ''' </summary>
    Public Function RemoteOrder_StartOption_RACUN_ZAKLJUCAK(in_AndroidSerial As String, kon_pswd As Integer, st_broj As Integer,
                                                      PayTypeName As String, in_arrSifreArtikala() As Integer, arrKolicineArtikala() As Double) As String
        Try

            'IMPLEMENTACIJA ZA ANDROID POSLUŽIVANJE
            '=====================================================================================================================================
            'PONAVLJANJE DIJELA KODA
            '=====================================================================================================================================
            Dim KON_NAME As String, TABLE_NAME As String
            ' kon_pswd is the code passed to modKonobar_Get_KONOBAR_Row_BY_SIFRA, and st_broj is
            ' the table name to look up; either row may be Nothing, which is handled further down.
            Dim dr_Konobar As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            Dim dr_STol As DataRow = modKonobar_Get_STOL_ByName_Row(st_broj)
            ' A missing row only shows as "?" in the status text here; the request is still
            ' refused below with WEITER_ERR or TABLE_ERR.
            If dr_Konobar IsNot Nothing Then KON_NAME = mod_convert_data_DB_To_APP_Get_TEXT(dr_Konobar("kn_name")) Else KON_NAME = "?"
            If dr_STol IsNot Nothing Then TABLE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(dr_STol("st_name")) Else TABLE_NAME = "?"

            ' The status text is built and shown before the permission check, so it appears on the
            ' form even for requests that are then rejected.
            Dim Narudzba_ListText As String = str_frmser_BLINK_CreateBill + " " + str_UC_Konobar_LblStat_KONOBAR + " " +
                KON_NAME + "   " + str_UC_Konobar_LblStat_STOL + " " + TABLE_NAME.ToString
            RemoteOrder_START_BLINK(Narudzba_ListText)

            ' Permission is checked before the waiter, table and payment-type checks, so a device
            ' without this right gets ERR_SERVICE_REJECTED even when its other inputs are also
            ' invalid.
            Dim Dozvoljen As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_IZDAVANJE_RACUNA(in_AndroidSerial)
            If Dozvoljen = False Then Return "ERR_SERVICE_REJECTED"
            '=====================================================================================================================================

            Dim dr_NacinPlacanja As DataRow = modKonobar_Get_NACIN_PLACANJA_ByName_Row(PayTypeName)

            ' Checks run in this order, so when several lookups fail only the first code is
            ' returned: waiter, then table, then payment type.
            If dr_Konobar Is Nothing Then Return "WEITER_ERR"
            If dr_STol Is Nothing Then Return "TABLE_ERR"
            If dr_NacinPlacanja Is Nothing Then Return "PAYTYPE_ERR"

            'PRVO ZBOG ZABRANE VRAĆAMO NACIN PLACANJA AKO JE
            Dim NP_ID_Category As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(dr_NacinPlacanja("np_category_fk"))
            ' Payment types whose category id is 5 are refused while
            ' var_CONFIG_Racun_ZabranaReprezentacije is set; this happens before any bill object
            ' is built, so nothing is created or saved.
            If NP_ID_Category = 5 Then
                If varConfig_BLUEPOS_SERVER_SETTINGS.var_CONFIG_Racun_ZabranaReprezentacije Then _
                    Return "ERR_SERVICE_REJECTED"
            End If

            Dim Otvoreni_RACUN As New cls_main_OTVORENI_RACUN
            ' Print permission is read here but used only after the bill is saved, to decide
            ' whether the print thread starts.
            Dim Ispis As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_ISPIS_RACUNA(in_AndroidSerial)
            Otvoreni_RACUN.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dr_Konobar("kn_id_pk"))
            Otvoreni_RACUN.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(dr_Konobar("kn_name"))
            Otvoreni_RACUN.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(dr_Konobar("kn_oib"))
            Otvoreni_RACUN.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(dr_Konobar("kn_oznaka"))
            Otvoreni_RACUN.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(dr_Konobar("kn_status"))
            ' Stol_Number is st_name converted to an integer (the column the table was found by),
            ' while Stol_Name comes from st_description.
            Otvoreni_RACUN.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dr_STol("st_id_pk"))
            Otvoreni_RACUN.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(dr_STol("st_name"))
            Otvoreni_RACUN.Stol_Name = mod_convert_data_DB_To_APP_Get_TEXT(dr_STol("st_description"))

            '=====================================================================================================================================
            'Dodavanje artikala
            '=====================================================================================================================================
            Dim Uspjesno As Boolean = Otvoreni_RACUN.Add_Stavke_From_ANDROID_SHORT(in_arrSifreArtikala, arrKolicineArtikala)
            ' If the articles cannot be added, ARTICLE_ERR is returned before any order or bill is
            ' written.
            If Uspjesno = False Then Return "ARTICLE_ERR"

            '=====================================================================================================================================
            'RADI SE NARUDŽBA = POČETAK
            '=====================================================================================================================================
            Otvoreni_RACUN.Stavke_DView = Otvoreni_RACUN.Stavke_DTable.DefaultView
            ' Totals are recalculated from the added items before the open bill is turned into the
            ' archive bill below.
            Otvoreni_RACUN.Recalculate_TOTALS()
            '=====================================================================================================================================
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                ' An order is created only when orders are licensed and at least one of the
                ' mandatory-before-bill or auto-close settings is on; otherwise the bill closes
                ' with no order record.
                If varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_RACUNA = True Or _
                    varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = True Then
                    Dim BrojNenarucenih As Integer = Otvoreni_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                    ' With zero unordered items there is nothing to order, so this branch is empty
                    ' and control goes straight to the bill.
                    If BrojNenarucenih = 0 Then

                    Else
                        ' The order gets the current time and a working date derived from it, and
                        ' is initialised from the open bill. It is inserted only when
                        ' var_CONFIG_SPREMANJE_U_BAZU is set, and the object the insert returns
                        ' replaces NARUDZBA.
                        Dim NARUDZBA As New cls_man_NARUDZBA_Full
                        NARUDZBA.Vrijeme = Now
                        NARUDZBA.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(NARUDZBA.Vrijeme)
                        NARUDZBA.INIT_ALL_NARUDZBA_IZDAVANJE(Otvoreni_RACUN)
                        If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU Then
                            NARUDZBA = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(NARUDZBA)
                        End If
                    End If
                End If
            End If

            '=====================================================================================================================================
            'Spremanje i fiskalizacija RAČUNA
            '=====================================================================================================================================
            Dim racun As cls_main_RACUN = mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(Otvoreni_RACUN)
            ' The register id and name come from this register's configuration, not from the
            ' device.
            racun.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
            racun.Kasa_Name = varConfig_KASA_INFO.Kasa_Name
            ' Payment id, name and main category are copied from the payment-type row; the
            ' category id later selects the fiscal payment letter.
            racun.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(dr_NacinPlacanja("np_id_pk"))
            racun.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(dr_NacinPlacanja("np_name"))
            racun.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(dr_NacinPlacanja("np_category_fk"))

            ' Both checks signal a problem with non-empty text, and either one ends the request
            ' with BILL_CLOSED_FISK_ERR before anything is saved.
            Dim Error_Temps As String = racun.Fiskalizacija_Check_Errors()
            If Error_Temps <> "" Then Return "BILL_CLOSED_FISK_ERR"

            Error_Temps = mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA()
            If Error_Temps <> "" Then Return "BILL_CLOSED_FISK_ERR"

            ' A bill with no item rows after conversion is refused with BILL_EMPTY_ERR.
            If racun.StavkeRacunaDTable.Rows.Count = 0 Then Return "BILL_EMPTY_ERR"

            ' The whole total goes into the first payment slot under the chosen type, so this path
            ' always closes the bill with a single payment.
            racun.Racun_Placanje_1_ID = racun.Racun_Placanje_ID
            racun.Racun_Placanje_1_IZNOS = racun.Total_Ukupno

            racun.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
            racun.Kasa_Name = varConfig_KASA_INFO.Kasa_Name

            'TAKOĐER JE VAŽAN NADNEVAK I UUID KOJI NAM TREBAJU ZA FISKALIZACIJU
            racun.Nadnevak_Vrijeme = Now
            ' The working date uses mod_public_Get_NadnevakRada_From_DateTime, the same rule used
            ' for the order above.
            racun.Nadnevak_Dan = mod_public_Get_NadnevakRada_From_DateTime(Now)
            Dim Fiskalna_Kategorija As Enum_TIP_FISKALIZACIJE = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(racun)
            ' A new GUID is generated only for bills classed FISKALIZACIJA_1; every other category
            ' gets an empty UUID.
            If Fiskalna_Kategorija = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then racun.Fisk_uuid = Guid.NewGuid.ToString Else racun.Fisk_uuid = ""
            ' Premises and device marks come from fiscal configuration. The storno sign, source
            ' id, paragon number, protective code, late-delivery flag and send time are set to "",
            ' -1, False or Nothing before saving.
            racun.Fisk_ozn_pos_pros = varConfig_FISKALIZACIJA.v_PoslProstor
            racun.Fisk_ozn_nap_uredaja = varConfig_FISKALIZACIJA.v_NapUredaj
            racun.Fisk_fis_np = mod_FISKALIZACIJA.mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID(racun.Racun_Placanje_MainCategory_ID)
            racun.Fisk_storno_sign = ""
            racun.Fisk_racun_source_id = -1
            racun.Fisk_fis_paragon_broj = ""
            racun.Fisk_zastitni_kod = ""
            racun.Fisk_naknadna_dostava = False
            racun.Fisk_fis_vrijeme_slanja = Nothing
            ' The returned object replaces racun, so the JIR checked below is the one from the
            ' returned bill.
            racun = mod_Zakljucak_SNIMI_I_FISKALIZIRAJ_RACUN(racun)


            '=====================================================================================================================================
            'PONAVLJANJE DIJELA KODA
            '=====================================================================================================================================
            'Remote print da se također ispiše
            Dim IS_RACUN_FOR_FISKALIZACIJA As String
            ' The flag is "0" only for a FISKALIZACIJA_1 bill whose JIR is still empty after
            ' saving. A bill of any other fiscal category gets "1" whatever its JIR.
            If Fiskalna_Kategorija = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 And racun.Fisk_fis_jir = "" Then IS_RACUN_FOR_FISKALIZACIJA = "0" Else IS_RACUN_FOR_FISKALIZACIJA = "1"

            ' Printing runs on a new thread that receives the saved bill, so the reply returns
            ' without waiting for the print. Each call overwrites Thread_Remote_PRINTBILL.
            If Ispis = True Then
                'ANDROID ISPIS
                Thread_Remote_PRINTBILL = New Thread(AddressOf mod_Android_PRINT_NewThread_RACUN)
                Thread_Remote_PRINTBILL.Start(racun)
            End If

            ' The layout is returned without the letter correction that the list and detail
            ' functions apply.
            Dim Return_Layout As String = mod_Android_Get_Racun_PrintLayout_EMPTY(racun, IS_RACUN_FOR_FISKALIZACIJA)

            Return Return_Layout


        Catch ex As Exception
            ' Any exception is reduced to SERVER_ERR. If it is raised after
            ' mod_Zakljucak_SNIMI_I_FISKALIZIRAJ_RACUN, the bill may already be saved.
            Return "SERVER_ERR"
        End Try
    End Function

#End Region

    'ANDROID
    '-----------------------------------------------------------------------------------------------------------------------
    'NARUDŽBA LISTA
    '-----------------------------------------------------------------------------------------------------------------------
    Public Function RemoteOrder_StartOption_LISTA_NARUDZBE_LISTA(in_AndroidSerial As String, DateStart As Date, DateEnd As Date) As String
        ' Returns orders in the days from DateStart to DateEnd as "NAR_LIST#total#start-end#rows".
        ' Each row holds id, full number, time, waiter, table number, table description and
        ' amount. If no order matches, only "NAR_LIST" is returned, with no sections.
        Try

            'IMPLEMENTACIJA ZA ANDROID POSLUŽIVANJE
            '=====================================================================================================================================
            Dim Naslov As String = str_frmser_BLINK_Narudzba_Lista
            RemoteOrder_START_BLINK(Naslov)
            '=====================================================================================================================================

            'Dozvoljen
            '=====================================================================================================================================
            Dim Dozvoljen As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_LISTA_NARUDZBE(in_AndroidSerial)
            ' This permission is the same one checked by the order-details function.
            If Dozvoljen = False Then Return "ERR_SERVICE_REJECTED"


            Dim Query As New cls_man_NARUDZBA_List_Query
            ' Times are dropped and the range is widened to whole days. A start at 14:30 becomes
            ' 00:00:00 of that day, and an end at 08:00 becomes 23:59:59 of its day, so both end
            ' days are fully included.
            Query.var_UseTime_Start = New Date(DateStart.Year, DateStart.Month, DateStart.Day, 0, 0, 0)
            Query.var_UseTime_End = New Date(DateEnd.Year, DateEnd.Month, DateEnd.Day, 23, 59, 59)
            Dim Narudzbe As cls_man_NARUDZBA_List = var_DatabaseObject.DBase_Management_Get_NARUDZBE_ZAGLAVLJE(Query)

            Dim Count_Narudzbe As Integer = Narudzbe.ListaNarudzbi_DTable.Rows.Count
            ' The client must accept the bare tag as an empty list, since no total or date section
            ' follows it.
            If Count_Narudzbe = 0 Then Return "NAR_LIST"

            Dim Dio_Ispis As String = ""
            For i As Integer = 0 To Count_Narudzbe - 1
                '================================================================================================================
                Dim NARUDZBA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Narudzbe.ListaNarudzbi_DTable.Rows(i)("nz_id_pk"))
                Dim NARUDZBA_BrojFull As String = mod_convert_data_DB_To_APP_Get_TEXT(Narudzbe.ListaNarudzbi_DTable.Rows(i)("nz_broj_full"))
                Dim NARUDZBA_Vrijeme As Date = mod_convert_data_DB_To_APP_Get_DATE(Narudzbe.ListaNarudzbi_DTable.Rows(i)("nz_vrijeme"))

                Dim KON_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(Narudzbe.ListaNarudzbi_DTable.Rows(i)("kn_name"))
                Dim STOL_Number As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Narudzbe.ListaNarudzbi_DTable.Rows(i)("st_name"))
                Dim STOL_Description As String = mod_convert_data_DB_To_APP_Get_TEXT(Narudzbe.ListaNarudzbi_DTable.Rows(i)("st_description"))
                Dim NARUDZBA_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(Narudzbe.ListaNarudzbi_DTable.Rows(i)("nz_iznos"))

                ' "=" is written before every record except the first, so three records give two
                ' separators and none at the end.
                If i <> 0 Then Dio_Ispis += "="
                Dio_Ispis += NARUDZBA_ID.ToString + ";"
                Dio_Ispis += NARUDZBA_BrojFull + ";"
                ' The time is formatted with a fixed pattern, so it does not depend on the
                ' server's culture.
                Dio_Ispis += NARUDZBA_Vrijeme.ToString("dd.MM.yyyy HH:mm") + ";"
                Dio_Ispis += KON_Name + ";"
                Dio_Ispis += STOL_Number.ToString + ";"
                Dio_Ispis += STOL_Description + ";"
                ' The amount is the last field, so it is written with no trailing ";".
                Dio_Ispis += mod_convert_data_DOUBLE_To_STRING(NARUDZBA_Total)
            Next

            ' The header total is Narudzbe.Total from the query result, not a sum taken here; the
            ' range echoes the requested dates, not the widened times.
            Dim Text As String = "NAR_LIST" + "#" + mod_convert_data_DOUBLE_To_STRING(Narudzbe.Total) + "#"
            Text += DateStart.ToString("dd.MM.yyyy") + "-" + DateEnd.ToString("dd.MM.yyyy") + "#"
            Text += Dio_Ispis

            ' Letter correction runs once on the whole payload, after all fields are joined.
            Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Text)
            Return Text

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

    'ANDROID
    '-----------------------------------------------------------------------------------------------------------------------
    'NARUDŽBA DETALJI
    '-----------------------------------------------------------------------------------------------------------------------
    Public Function RemoteOrder_StartOption_LISTA_NARUDZBE_DETALJI(in_AndroidSerial As String, NarudzbaID As Integer) As String
        ' Returns one order as "NAR_DET#header#items", or NOT_EXIST when no order has NarudzbaID.
        ' The header has id, daily number, total number, time, working date, a blank field,
        ' register, waiter, table number, table name and total.
        Try

            'IMPLEMENTACIJA ZA ANDROID POSLUŽIVANJE
            '=====================================================================================================================================
            Dim Naslov As String = str_frmser_BLINK_Narudzba_Detalji
            RemoteOrder_START_BLINK(Naslov)
            '=====================================================================================================================================

            'Dozvoljen
            '=====================================================================================================================================
            Dim Dozvoljen As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_LISTA_NARUDZBE(in_AndroidSerial)
            If Dozvoljen = False Then Return "ERR_SERVICE_REJECTED"


            'SVE INFORMACIJE (Dana/Rbr, Rbr)
            Dim NARUDZBA As cls_man_NARUDZBA_Full = var_DatabaseObject.DBase_Management_Get_NARUDZBA_BY_ID(NarudzbaID)
            ' A missing order is reported as NOT_EXIST rather than as an exception.
            If NARUDZBA Is Nothing Then Return "NOT_EXIST"

            Dim Text As String = "NAR_DET"

            '+ I informacije o stolu i Konobaru i datum
            '=====================================================================================================================================
            '1. header zbroj/header stol head/ header vrijeme / header datum /
            '=====================================================================================================================================
            Text += "#"
            Text += NARUDZBA.ID.ToString + ";"
            Text += NARUDZBA.Broj_Dnevni.ToString + ";"
            Text += NARUDZBA.Broj_Total.ToString + ";"
            Text += NARUDZBA.Vrijeme.ToString("dd.MM.yyyy HH:mm") + ";"
            Text += NARUDZBA.Nadnevak.ToString("dd.MM.yyyy") + ";"
            ' A single space keeps this field position filled, so the fields after it stay at
            ' fixed positions for the client.
            Text += " " + ";"
            Text += NARUDZBA.Kasa_Name + ";"
            Text += NARUDZBA.Konobar_Name + ";"
            ' & turns the integer table number into text.
            Text += NARUDZBA.Stol_Number & ";"
            Text += NARUDZBA.Stol_Name + ";"
            ' The total is appended with &=, which uses default numeric conversion. Item values
            ' use mod_convert_data_DOUBLE_To_STRING, so the header total follows the current
            ' culture.
            Text &= NARUDZBA.Total_Ukupno
            Text += "#"
            '================================================================================================================
            Dim Count_Stavke As Integer = NARUDZBA.ArticleDTable_Full.Rows.Count
            For i As Integer = 0 To Count_Stavke - 1
                ' The separator is written before every item except the first, so the items
                ' section never ends with "=".
                If i <> 0 Then Text += "="
                'ID/ Sifra Artikla / Kolicina / Iznos/
                Dim ARTICLE_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(NARUDZBA.ArticleDTable_Full.Rows(i)("ar_sifra"))

                Dim ARTICLE_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(NARUDZBA.ArticleDTable_Full.Rows(i)("ar_naziv"))
                Dim ARTICLE_MINI_Napomena As String = mod_convert_data_DB_To_APP_Get_TEXT(NARUDZBA.ArticleDTable_Full.Rows(i)("ns_napomena"))
                Dim ARTICLE_Slijed_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(NARUDZBA.ArticleDTable_Full.Rows(i)("ns_slijed"))
                Dim ARTICLE_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(NARUDZBA.ArticleDTable_Full.Rows(i)("ns_kolicina"))
                Dim ARTICLE_Cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(NARUDZBA.ArticleDTable_Full.Rows(i)("ns_ar_cijena"))
                Dim ARTICLE_Iznos As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(NARUDZBA.ArticleDTable_Full.Rows(i)("ns_iznos"))

                ' Each item has seven fields: code, name, note, sequence name, quantity, price and
                ' amount. The open-bill details use the same order, so one client parser can read
                ' both.
                Text += ARTICLE_ID.ToString + ";"
                Text += ARTICLE_Name + ";"
                Text += ARTICLE_MINI_Napomena + ";"
                Text += ARTICLE_Slijed_Name + ";"
                Text += mod_convert_data_DOUBLE_To_STRING(ARTICLE_Kolicina) + ";"
                Text += mod_convert_data_DOUBLE_To_STRING(ARTICLE_Cijena) + ";"
                Text += mod_convert_data_DOUBLE_To_STRING(ARTICLE_Iznos)
            Next

            Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Text)
            Return Text

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

    '-----------------------------------------------------------------------------------------------------------------------
    'OTVORENI RAČUN LISTA
    '-----------------------------------------------------------------------------------------------------------------------
    Public Function RemoteOrder_StartOption_LISTA_OTVORENI_RACUN_LISTA(in_AndroidSerial As String) As String
        ' Returns all open bills as "OTV_RAC_LIST#total#rows", with id, time, table number, table
        ' description, waiter and sum per row. If there are none, only "OTV_RAC_LIST" is returned.
        ' Unlike the order list, there is no date section and the total is summed here.
        Try

            'IMPLEMENTACIJA ZA ANDROID POSLUŽIVANJE
            '=====================================================================================================================================
            Dim Naslov As String = str_frmser_BLINK_OtvoreniRacuniList
            RemoteOrder_START_BLINK(Naslov)
            '=====================================================================================================================================

            'Dozvoljen
            '=====================================================================================================================================
            Dim Dozvoljen As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_LISTA_OTVORENI_RACUNI(in_AndroidSerial)
            ' Both the open-bill list and the open-bill details check
            ' Dozvola_LISTA_OTVORENI_RACUNI.
            If Dozvoljen = False Then Return "ERR_SERVICE_REJECTED"

            Dim OTVORENI_RACUN_TABLE As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)

            ' The running total starts at zero and adds each row's suma; rows of 12.50 and 7.50
            ' give 20.00 in the header.
            Dim Total_Otvoreni_Racuni As Double = 0

            Dim Count_Racuni As Integer = OTVORENI_RACUN_TABLE.Rows.Count
            ' An empty table returns the bare tag, with no total section.
            If Count_Racuni = 0 Then Return "OTV_RAC_LIST"

            Dim Dio_Ispis As String = ""
            For i As Integer = 0 To Count_Racuni - 1
                '================================================================================================================
                Dim OTRacun_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(OTVORENI_RACUN_TABLE.Rows(i)("wks_id_pk"))
                Dim OTRacun_Vrijeme As Date = mod_convert_data_DB_To_APP_Get_DATE(OTVORENI_RACUN_TABLE.Rows(i)("wks_vrijeme"))

                Dim STOL_Number As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(OTVORENI_RACUN_TABLE.Rows(i)("st_name"))
                Dim STOL_Description As String = mod_convert_data_DB_To_APP_Get_TEXT(OTVORENI_RACUN_TABLE.Rows(i)("st_description"))

                Dim KON_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(OTVORENI_RACUN_TABLE.Rows(i)("kn_name"))


                Dim OT_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(OTVORENI_RACUN_TABLE.Rows(i)("suma"))
                Total_Otvoreni_Racuni += OT_Total

                If i <> 0 Then Dio_Ispis += "="
                ' Here table number and description come before the waiter, the reverse of the
                ' order list, so the two row formats must be parsed separately.
                Dio_Ispis += OTRacun_ID.ToString + ";"
                Dio_Ispis += OTRacun_Vrijeme.ToString("dd.MM.yyyy HH:mm") + ";"
                Dio_Ispis += STOL_Number.ToString + ";"
                Dio_Ispis += STOL_Description + ";"
                Dio_Ispis += KON_Name + ";"
                Dio_Ispis += mod_convert_data_DOUBLE_To_STRING(OT_Total)
            Next

            ' The total is known only after the loop, so the header is built last and the rows are
            ' appended after it.
            Dim Text As String = "OTV_RAC_LIST" + "#" + mod_convert_data_DOUBLE_To_STRING(Total_Otvoreni_Racuni) + "#" + Dio_Ispis

            Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Text)
            Return Text

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

    '-----------------------------------------------------------------------------------------------------------------------
    'OTVORENI RAČUN DETALJI
    '-----------------------------------------------------------------------------------------------------------------------
    Public Function RemoteOrder_StartOption_LISTA_OTVORENI_RACUN_DETALJI(in_AndroidSerial As String, OtvRacunID As Integer) As String
        ' Returns one open bill as "OTV_RAC_DET#id;time;waiter;table number;table
        ' name;total#items", or NOT_EXIST when no bill has OtvRacunID.
        Try

            'IMPLEMENTACIJA ZA ANDROID POSLUŽIVANJE
            '=====================================================================================================================================
            Dim Naslov As String = str_frmser_BLINK_OtvoreniRacun_Detalji
            RemoteOrder_START_BLINK(Naslov)
            '=====================================================================================================================================

            'Dozvoljen
            '=====================================================================================================================================
            Dim Dozvoljen As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_LISTA_OTVORENI_RACUNI(in_AndroidSerial)
            If Dozvoljen = False Then Return "ERR_SERVICE_REJECTED"


            Dim OT_RACUN As cls_main_OTVORENI_RACUN = var_DatabaseObject.DBase_Konobar_Get_OTVORENI_RACUN_BY_ID(OtvRacunID)
            If OT_RACUN Is Nothing Then Return "NOT_EXIST"


            'SVE INFORMACIJE (Dana/Rbr, Rbr)
            Dim Text As String = "OTV_RAC_DET"

            '=====================================================================================================================================
            '1. header zbroj/header stol head/ header vrijeme / header datum /
            '=====================================================================================================================================
            Text += "#"
            Text += OT_RACUN.ID.ToString + ";"
            Text += OT_RACUN.Vrijeme.ToString("dd.MM.yyyy HH:mm") + ";"
            Text += OT_RACUN.Konobar_Name + ";"
            Text += OT_RACUN.Stol_Number.ToString + ";"
            Text += OT_RACUN.Stol_Name + ";"
            ' As in the order details, this total uses default conversion through &=, unlike the
            ' item values.
            Text &= OT_RACUN.Total_Ukupno
            Text += "#"

            '================================================================================================================
            Dim Count_Stavke As Integer = OT_RACUN.Stavke_DView.Count
            ' Items are read through Stavke_DView, so they come in the view's order and through
            ' any filter set on it, not straight from the table.
            For i As Integer = 0 To Count_Stavke - 1
                'ID/ Sifra Artikla / Kolicina / Iznos/
                Dim ARTICLE_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(OT_RACUN.Stavke_DView(i)("ar_sifra"))

                Dim ARTICLE_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(OT_RACUN.Stavke_DView(i)("ar_naziv"))
                ' The wkss_ columns fill the same seven item fields that the order details take
                ' from the ns_ columns.
                Dim ARTICLE_MINI_Napomena As String = mod_convert_data_DB_To_APP_Get_TEXT(OT_RACUN.Stavke_DView(i)("wkss_nar_napomena"))
                Dim ARTICLE_Slijed_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(OT_RACUN.Stavke_DView(i)("wkss_nar_slijed_name"))
                Dim ARTICLE_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(OT_RACUN.Stavke_DView(i)("wkss_kolicina"))
                Dim ARTICLE_Cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(OT_RACUN.Stavke_DView(i)("wkss_cijena"))
                Dim ARTICLE_Iznos As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(OT_RACUN.Stavke_DView(i)("wkss_iznos"))

                ' The first item has no leading "=", so the items section neither starts nor ends
                ' with a separator.
                If i <> 0 Then Text += "="
                Text += ARTICLE_ID.ToString + ";"
                Text += ARTICLE_Name + ";"
                Text += ARTICLE_MINI_Napomena + ";"
                Text += ARTICLE_Slijed_Name + ";"
                Text += mod_convert_data_DOUBLE_To_STRING(ARTICLE_Kolicina) + ";"
                Text += mod_convert_data_DOUBLE_To_STRING(ARTICLE_Cijena) + ";"
                Text += mod_convert_data_DOUBLE_To_STRING(ARTICLE_Iznos)
            Next

            Text = mod_text_format_CORRECT_CROATIAN_LETTERS(Text)
            Return Text

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function


End Class
