' Handles three requests from a remote ordering client and answers each with one delimited string
' or a short error code that the client parses. The first lists the table numbers whose open bills
' the requesting waiter may reach. The second returns one table's open bill as a total plus item
' lines, and may move the bill to that waiter. The third closes a table's bill with a named
' payment type: it checks permissions, claims the table, saves and fiscalizes an archive bill,
' deletes the open bill and may print it. Each handler shows a status message through
' RemoteOrder_START_BLINK before validating, and turns any exception into "SERVER_ERR".
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Ionic.Zip
Imports System.Threading
Imports System.ServiceProcess

Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form

#Region "ANDROID APPLICATION SERVER"

    ''' <summary>
    ''' Builds the reply by starting with "TBLS" and appending allowed table numbers, "#" before the
    ''' first and ";" before each later one. For example, allowed tables 3 and 7 give "TBLS#3;7",
    ''' and no allowed tables give just "TBLS".
    ''' </summary>
    Function RemoteOrder_StartOption_NARUDZBA_LISTA_STOLOVA_ZA_IZDAVANJE_RACUNA(in_AndroidSerial As String, kon_pswd As Integer) As String
        Try
            Dim row_wkr As DataRow = Nothing
            Dim kn_name As String = ""


            ' The waiter is found by the numeric code sent from the client, and the row may be
            ' Nothing; "?" is used only in the status message.
            row_wkr = mod_KONOBAR.modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            If (row_wkr IsNot Nothing) Then
                kn_name = mod_convert_data_DB_To_APP_Get_TEXT(row_wkr("kn_name"))
            Else
                kn_name = "?"
            End If


            Dim msgwork As String = str_frmser_BLINK_ListaOtvRacuna & " " & str_UC_Konobar_LblStat_KONOBAR & " " & kn_name
            ' The status message is shown before the waiter check, so even rejected requests
            ' appear on screen.
            RemoteOrder_START_BLINK(msgwork)

            Dim has_nenarucene As Boolean = False
            Dim it_is_owner As Boolean = False

            If (row_wkr Is Nothing) Then
                Return "WEITER_ERR"
            End If


            Dim kn_id_pk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(mod_convert_data_DB_To_APP_Get_INTEGER(row_wkr("kn_id_pk")))
            Dim kn_name_db As String = mod_convert_data_DB_To_APP_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(row_wkr("kn_name")))
            Dim kn_status As String = mod_convert_data_DB_To_APP_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(row_wkr("kn_status")))

            Dim dt_racuni As DataTable = Nothing
            Dim dt_racuni_stol_id_fk As Integer = Nothing

            Dim row_racuni() As DataRow = Nothing
            Dim dt_racuni_row As DataRow = Nothing

            Dim racuni_count As Integer = Nothing

            Dim konobar_id_fk As Integer = Nothing
            Dim stol_id_fk As Integer = Nothing

            Dim st_name As Integer = Nothing

            Dim AllowedRACUN As Boolean = Nothing

            ' Loads the headers of every open bill; each header row carries the owning waiter id
            ' and the table id used below.
            dt_racuni = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)


            Dim Return_String As String = "TBLS"

            Dim test_row_count As Integer = dt_racuni.Rows.Count

            ' For each header the access decision is made first, then the table number is appended
            ' only when access was granted.
            For racuni_count = 0 To (test_row_count - 1)
                konobar_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(dt_racuni.Rows(racuni_count).Item("wks_konobar_id_fk"))
                stol_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(dt_racuni.Rows(racuni_count).Item("wks_stol_id_fk"))

                'dogodit ce se
                If (stol_id_fk = -1) Then
                    ' A header with table id -1 is never listed.
                    AllowedRACUN = False
                Else
                    ' The waiter who owns the bill is always allowed. Otherwise a status of "V"
                    ' (compared case-insensitively) reads the all-tables flag from
                    ' varConfig_VODITELJSKI_DIO and any other status reads it from
                    ' varConfig_KONOBARSKI_DIO; a nonzero flag allows access.
                    If (kn_id_pk = konobar_id_fk) Then 'to je stol koji je on otvorio
                        AllowedRACUN = True
                    Else
                        If (kn_status.ToUpper = "V") Then
                            If (varConfig_VODITELJSKI_DIO.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA <> 0) Then
                                AllowedRACUN = True
                            Else
                                AllowedRACUN = False
                            End If
                        Else
                            'konobarski dio provjerava dozvolu
                            If (varConfig_KONOBARSKI_DIO.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA <> 0) Then
                                AllowedRACUN = True
                            Else
                                AllowedRACUN = False
                            End If
                        End If
                    End If
                End If

                'AKO JE IMAO PRAVA DODAVANJA U RACUN
                If (AllowedRACUN = True) Then
                    ' The header holds the table's id, but the client gets the table's st_name
                    ' value, read here as an integer.
                    dt_racuni_row = mod_KONOBAR.modKonobar_Get_STOL_Row(stol_id_fk)

                    st_name = mod_convert_data_DB_To_APP_Get_INTEGER(dt_racuni_row("st_name"))

                    ' has_nenarucene only marks whether the first number has been written, so the
                    ' right separator is chosen.
                    If (has_nenarucene = False) Then
                        has_nenarucene = True
                        Return_String += "#" & st_name
                    Else
                        Return_String += ";" & st_name
                    End If


                End If


            Next


            Return Return_String

        Catch ex As Exception
            ' Also reached if a table row cannot be found or a header field fails to convert.
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Reply format is the bill total, then, only when there are items, "#" and the items joined by
    ''' "=", each as "sifra;naziv;kolicina;cijena;iznos". For example, two items give
    ''' "T#s1;n1;k1;c1;i1=s2;n2;k2;c2;i2".
    ''' </summary>
    Function RemoteOrder_StartOption_NARUDZBA_RACUN_DETALJI(in_AndroidSerial As String, kon_pswd As Integer, st_broj As Integer) As String
        Try

            Dim kn_name As String = Nothing
            Dim st_name As String = Nothing


            Dim row_kno As DataRow = Nothing
            Dim row_stol As DataRow = Nothing

            row_kno = mod_KONOBAR.modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            ' The table is looked up by the number the client shows (st_broj), not by its primary
            ' key.
            row_stol = mod_KONOBAR.modKonobar_Get_STOL_ByName_Row(st_broj)
            If (row_kno IsNot Nothing) Then
                kn_name = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_name"))
            Else
                kn_name = "?"
            End If
            If (row_stol IsNot Nothing) Then
                st_name = mod_convert_data_DB_To_APP_Get_TEXT(row_stol("st_name"))
            Else
                st_name = "?"
            End If


            Dim msgwork As String = str_frmser_BLINK_DetaljiRacuna & " " & str_UC_Konobar_LblStat_KONOBAR & " " & kn_name & "   " & str_UC_Konobar_LblStat_STOL & " " & st_name.ToString
            RemoteOrder_START_BLINK(msgwork)

            ' The waiter is checked before the table, so a request with both unknown returns
            ' "WEITER_ERR".
            If (row_kno Is Nothing) Then
                Return "WEITER_ERR"
            End If

            If (row_stol Is Nothing) Then
                Return "TABLE_ERR"
            End If

            Dim st_id_pk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(row_stol("st_id_pk"))
            Dim otv_rac_info As cls_main_OTVORENI_RACUN_Info = var_DatabaseObject.DBase_Konobar_Get_OTVORENI_RACUN_INFO(st_id_pk)
            Dim kn_status As String = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_status"))
            Dim kn_id As Integer = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_id_pk"))

            ' An ID of -1 means no open bill was found for this table.
            If (otv_rac_info.ID = -1) Then
                Return "TABLEWEITER_ERR"
            End If

            ' A bill flagged as in use gets the same "SERVER_ERR" reply as an exception.
            If (otv_rac_info.Is_Used = True) Then
                Return "SERVER_ERR"
            End If

            'pristp stolu dozvolen

            'iz baze ga uzimam, ne iz liste jer vec moont dodan prvi stol u listu, a da nije mogao saznati stol ne bi si obrisao prvobitan
            If (otv_rac_info.Konobar_ID = kn_id) Then

            Else
                ' The requester does not own the bill. With the all-tables flag at 0 the reply
                ' names the owner; otherwise the header is rewritten with the requester as waiter,
                ' keeping its Is_Used and table, so the bill changes owner just by being viewed.
                Dim cls_settings As cls_settings_konobar
                If (kn_status.ToUpper = "V") Then
                    cls_settings = varConfig_VODITELJSKI_DIO
                Else
                    cls_settings = varConfig_KONOBARSKI_DIO
                End If
                If (cls_settings.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 0) Then
                    Dim tmp_name As String = modKonobar_Get_KONOBAR_Name(otv_rac_info.Konobar_ID)
                    tmp_name = mod_text_format_CORRECT_CROATIAN_LETTERS(tmp_name)
                    Return "WEITER_EXISTS:" & tmp_name
                Else
                    var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(otv_rac_info.ID, otv_rac_info.Is_Used, kn_id, otv_rac_info.Stol_ID)
                End If
            End If


            Dim otv_rac As cls_main_OTVORENI_RACUN = Nothing
            ' The full bill is read again by ID after any reassignment above.
            otv_rac = var_DatabaseObject.DBase_Konobar_Get_OTVORENI_RACUN_BY_ID(otv_rac_info.ID)

            Dim ReturnString As String = ""
            ReturnString &= mod_convert_data_DOUBLE_To_STRING(otv_rac.Total_Ukupno)
            Dim rowcnt As Integer = otv_rac.Stavke_DTable.Rows.Count
            ' An empty bill returns the total alone, with no "#".
            If (rowcnt <> 0) Then
                ReturnString &= "#"
            End If

            Dim rowcounter As Integer
            Dim art_naziv As String
            Dim art_sifra As Integer
            Dim kolicina, cijena, iznos As Double

            For rowcounter = 0 To (rowcnt - 1)
                ' "=" goes before every item except the first.
                If (rowcounter <> 0) Then
                    ReturnString &= "="
                End If

                art_naziv = mod_convert_data_DB_To_APP_Get_TEXT(otv_rac.Stavke_DTable.Rows(rowcounter).Item("ar_naziv"))
                art_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(otv_rac.Stavke_DTable.Rows(rowcounter).Item("ar_sifra"))
                kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(otv_rac.Stavke_DTable.Rows(rowcounter).Item("wkss_kolicina"))
                cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(otv_rac.Stavke_DTable.Rows(rowcounter).Item("wkss_cijena"))
                iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(otv_rac.Stavke_DTable.Rows(rowcounter).Item("wkss_iznos"))

                ' Item names pass through mod_text_format_CORRECT_CROATIAN_LETTERS before sending,
                ' as waiter names do in the "WEITER_EXISTS:" replies.
                art_naziv = mod_text_format_CORRECT_CROATIAN_LETTERS(art_naziv)
                ReturnString &= art_sifra & ";" & art_naziv & ";" & mod_convert_data_DOUBLE_To_STRING(kolicina) & ";" & mod_convert_data_DOUBLE_To_STRING(cijena) & ";" & mod_convert_data_DOUBLE_To_STRING(iznos)
            Next

            Return ReturnString

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Closes a table's open bill with the named payment type and replies with the print layout
    ''' from mod_Android_Get_Racun_PrintLayout_EMPTY, or with one of the error codes below. Checks
    ''' run in this order: device permission, waiter, table, payment type, payment category, table
    ''' claim, fiscal checks, empty bill.
    ''' </summary>
    Function RemoteOrder_StartOption_NARUDZBA_RACUN_ZAKLJUCAK(in_AndroidSerial As String, kon_pswd As Integer, st_broj As Integer, PayTypeName As String) As String
        Try

            Dim kn_name As String = Nothing
            Dim st_name As String = Nothing
            Dim np_name As String = Nothing

            Dim row_kno As DataRow = Nothing
            Dim row_stol As DataRow = Nothing
            Dim row_np As DataRow = Nothing

            row_kno = mod_KONOBAR.modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            row_stol = mod_KONOBAR.modKonobar_Get_STOL_ByName_Row(st_broj)
            ' The payment type is matched by name, as sent by the client.
            row_np = mod_KONOBAR.modKonobar_Get_NACIN_PLACANJA_ByName_Row(PayTypeName)

            If (row_kno IsNot Nothing) Then
                kn_name = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_name"))
            Else
                kn_name = "?"
            End If
            If (row_stol IsNot Nothing) Then
                st_name = mod_convert_data_DB_To_APP_Get_TEXT(row_stol("st_name"))
            Else
                st_name = "?"
            End If
            If (row_np IsNot Nothing) Then
                np_name = mod_convert_data_DB_To_APP_Get_TEXT(row_np("np_name"))
            Else
                np_name = "?"
            End If

            Dim msgwork As String = str_frmser_BLINK_ZakljucakRacuna & " " & str_UC_Konobar_LblStat_KONOBAR & " " & kn_name
            msgwork &= "   " & str_UC_Konobar_LblStat_PLACANJE & " " & np_name
            msgwork &= "   " & str_UC_Konobar_LblStat_STOL & " " & st_name.ToString

            RemoteOrder_START_BLINK(msgwork)

            ' Device permission is checked before the inputs, so a refused device gets
            ' "ERR_SERVICE_REJECTED" even when the waiter or table is unknown.
            Dim DozvolaServis As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_IZDAVANJE_RACUNA(in_AndroidSerial)
            If (DozvolaServis = False) Then
                Return "ERR_SERVICE_REJECTED"
            End If

            If (row_kno Is Nothing) Then
                Return "WEITER_ERR"
            End If

            If (row_stol Is Nothing) Then
                Return "TABLE_ERR"
            End If

            If (row_np Is Nothing) Then
                Return "PAYTYPE_ERR"
            End If

            Dim np_cat_fk As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(row_np("np_category_fk"))
            ' Payment category 5 is refused only while var_CONFIG_Racun_ZabranaReprezentacije is
            ' set.
            If (np_cat_fk = 5) Then
                If (varConfig_BLUEPOS_SERVER_SETTINGS.var_CONFIG_Racun_ZabranaReprezentacije = True) Then
                    Return "ERR_SERVICE_REJECTED"
                End If
            End If

            'dozvola ispisa racuna
            Dim DozvolaIspisaRACUN As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_ISPIS_RACUNA(in_AndroidSerial)


            Dim Km_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(row_kno("kn_id_pk"))
            Dim st_id_pk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(row_stol("st_id_pk"))
            Dim kn_status As String = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_status"))

            Dim cls_settings As cls_settings_konobar
            ' The settings are chosen by comparing with str_frmKonobar_Status_KONOBAR; any other
            ' status uses varConfig_VODITELJSKI_DIO.
            If (kn_status = str_frmKonobar_Status_KONOBAR) Then
                cls_settings = varConfig_KONOBARSKI_DIO
            Else
                cls_settings = varConfig_VODITELJSKI_DIO
            End If

            ' Claims the table for this waiter in the database, passing the all-tables flag; the
            ' result reports the state before and after, plus the bill ID and its item rows.
            Dim Racun_Init As cls_main_RACUN_Init = var_DatabaseObject.DBase_Konobar_INIT_KONOBAR_STOL(Km_ID, st_id_pk, cls_settings.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA)


            ' With the table not claimed: in use before gives "TABLEWEITER_INUSE", and otherwise
            ' another waiter's ownership gives "WEITER_EXISTS:name". The same waiter without a
            ' claim gives "UNEXPECTED_ERROR".
            If (Racun_Init.Use_after = False) Then
                If (Racun_Init.Use_before = True) Then
                    Return "TABLEWEITER_INUSE"
                Else
                    'pazi dogodit ce se stvar kad ce stol nekog drugog konobara poslat raunu
                    If (Racun_Init.Kon_ID_after <> Km_ID) Then
                        Dim tmp_name As String = modKonobar_Get_KONOBAR_Name(Racun_Init.Kon_ID_after)
                        tmp_name = mod_text_format_CORRECT_CROATIAN_LETTERS(tmp_name)
                        Return "WEITER_EXISTS:" & tmp_name
                    Else
                        'NESTANDARDNA SITUACIJA
                        Return "UNEXPECTED_ERROR"
                    End If
                End If
            Else
                ' The open bill is assembled in memory from the claim result and the waiter and
                ' table rows, and is not read back from the database.
                Dim otv_rac As New cls_main_OTVORENI_RACUN
                otv_rac.ID = Racun_Init.ID_after

                otv_rac.Stavke_DTable = Racun_Init.StavkeRacunaDTable
                otv_rac.Stavke_DView = otv_rac.Stavke_DTable.DefaultView
                otv_rac.Is_Used = False


                'konobar
                otv_rac.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_kno("kn_id_pk"))
                otv_rac.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_name"))
                otv_rac.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_oib"))
                otv_rac.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_oznaka"))
                otv_rac.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(row_kno("kn_status"))


                'stol
                otv_rac.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_stol("st_id_pk"))
                otv_rac.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(row_stol("st_name"))
                otv_rac.Stol_Name = mod_convert_data_DB_To_APP_Get_TEXT(row_stol("st_description"))

                If (varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True) Then
                    ' Items not yet ordered are turned into an order only when ordering is
                    ' licensed and either the mandatory-before-bill or the auto-close flag is set.
                    ' The order is stored only when var_CONFIG_SPREMANJE_U_BAZU is set. This runs
                    ' before the fiscal and empty checks below, so it can happen for a bill that
                    ' is then refused.
                    If (varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_RACUNA = True Or varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = True) Then
                        Dim CountNenaruceni As Integer = otv_rac.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                        If (CountNenaruceni <> 0) Then
                            Dim man_narudzba As New cls_man_NARUDZBA_Full
                            man_narudzba.Vrijeme = Now()
                            man_narudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(man_narudzba.Vrijeme)
                            man_narudzba.INIT_ALL_NARUDZBA_IZDAVANJE(otv_rac)
                            If (varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True) Then
                                man_narudzba = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(man_narudzba)
                            End If
                        End If
                    End If
                End If


                ' Converts the open bill to an archive bill and fills in the register and payment
                ' details that the following fiscal check needs.
                Dim racun_arch As cls_main_RACUN = mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(otv_rac)
                '---- POSTAVLJANJE VARIJABLI -------------------------------------------------
                racun_arch.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
                racun_arch.Kasa_Name = varConfig_KASA_INFO.Kasa_Name
                racun_arch.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(row_np("np_id_pk"))
                racun_arch.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(row_np("np_name"))
                racun_arch.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(row_np("np_category_fk"))

                'provjera errora fiksalizacije
                Dim rac_fisk_errors As String
                ' Both this check and the time-restriction check below return
                ' "BILL_CLOSED_FISK_ERR", so the client cannot tell them apart.
                rac_fisk_errors = racun_arch.Fiskalizacija_Check_Errors
                If (rac_fisk_errors <> "") Then
                    Return "BILL_CLOSED_FISK_ERR"
                End If


                'provjera greske vremena blocked
                rac_fisk_errors = mod_ZAKLJUCAK.mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA
                If (rac_fisk_errors <> "") Then
                    Return "BILL_CLOSED_FISK_ERR" 'postoji greka ogranicenja vremena
                End If


                ' An empty bill is refused only after the fiscal checks have passed.
                If (racun_arch.StavkeRacunaDTable.Rows.Count() = 0) Then
                    Return "BILL_EMPTY_ERR"
                End If

                '---- POSTAVLJANJE VARIJABLI -------------------------------------------------
                racun_arch.Racun_Placanje_1_ID = racun_arch.Racun_Placanje_ID
                racun_arch.Racun_Placanje_1_IZNOS = racun_arch.Total_Ukupno
                racun_arch.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
                racun_arch.Kasa_Name = varConfig_KASA_INFO.Kasa_Name
                racun_arch.Nadnevak_Vrijeme = Now()
                racun_arch.Nadnevak_Dan = mod_public_Get_NadnevakRada_From_DateTime(Now())


                Dim rac_fisk_tip As Enum_TIP_FISKALIZACIJE
                rac_fisk_tip = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(racun_arch)
                ' A new GUID is generated only for FISKALIZACIJA_1 bills. The remaining fiscal
                ' fields are set to blank, -1, False or Nothing before saving.
                If (rac_fisk_tip = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1) Then
                    racun_arch.Fisk_uuid = Guid.NewGuid.ToString
                Else
                    racun_arch.Fisk_uuid = ""
                End If
                racun_arch.Fisk_ozn_pos_pros = varConfig_FISKALIZACIJA.v_PoslProstor
                racun_arch.Fisk_ozn_nap_uredaja = varConfig_FISKALIZACIJA.v_NapUredaj
                racun_arch.Fisk_fis_np = mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID(racun_arch.Racun_Placanje_MainCategory_ID)
                racun_arch.Fisk_storno_sign = ""
                racun_arch.Fisk_racun_source_id = -1
                racun_arch.Fisk_fis_paragon_broj = ""
                racun_arch.Fisk_zastitni_kod = ""
                racun_arch.Fisk_naknadna_dostava = False
                racun_arch.Fisk_fis_vrijeme_slanja = Nothing


                ' Saves and fiscalizes the bill, and returns the updated object whose Fisk_fis_jir
                ' is tested next.
                racun_arch = mod_ZAKLJUCAK.mod_Zakljucak_SNIMI_I_FISKALIZIRAJ_RACUN(racun_arch)

                Dim ReadySignPrint As String = ""
                ' The ready flag is "0" only when the bill needed FISKALIZACIJA_1 and came back
                ' with an empty JIR; for example, a non-fiscal bill is always "1".
                If ((rac_fisk_tip = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1) And (racun_arch.Fisk_fis_jir = "")) Then
                    ReadySignPrint = "0"
                Else
                    ReadySignPrint = "1"
                End If

                '---- ZATVORATI RACUN OTVORENI  ---------------------------------
                var_DatabaseObject.DBase_Konobar_Delete_OTVORENI_RACUN_ALL(otv_rac)

                If (DozvolaIspisaRACUN = True) Then
                    ' Printing runs on its own thread so the reply does not wait for the printer.
                    ' The field holds only the latest print thread.
                    Thread_Remote_PRINTBILL = New Thread(AddressOf mod_Android_PRINT_NewThread_RACUN)
                    Thread_Remote_PRINTBILL.Start(racun_arch)
                End If

                ' The reply layout is built from the saved bill plus the ready flag.
                Dim olpr As String = mod_Android_Get_Racun_PrintLayout_EMPTY(racun_arch, ReadySignPrint)
                Return olpr

            End If


        Catch ex As Exception
            ' An exception after the bill has been saved still returns this code.
            Return "SERVER_ERR"
        End Try

    End Function

#End Region

End Class
