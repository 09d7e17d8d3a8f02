' These form members serve remote order requests from handheld devices. They create an order for a
' table, cancel chosen items from a table's open bill, or list the tables that have open bills.
' Create and cancel follow the same path. They look up the waiter by code and the table by number,
' flash a status message, and ask the database to open or lock the waiter–table bill. Then they
' build an order object, save it if configured, update the open bill and print on a background
' thread kept in one of the public Thread fields. Every outcome goes back as a short status
' string, and an exception is turned into "SERVER_ERR".
Imports System.Management
Imports System.Threading
Imports BluePOS.frm_SER_REPORT_GR_ARTIKALA
Imports BluePOS.frm_SER_REPORT_GR_KONOBAR
Imports BluePOS.frm_SER_REPORT_GR_RACUNI
Imports BluePOS.frmShell
Imports BluePOS.WindowApi
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Runtime.InteropServices

Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field holds only the most recently started print thread of its kind. A new request
    ''' overwrites the reference without joining the previous thread, so several print threads can
    ''' run at once.
    ''' </summary>
    Public Thread_Remote_PRINTBILL As Thread
    Public Thread_Remote_PRINTORDER As Thread
    Public Thread_Remote_PRINTORDERDELETE As Thread

    'PART 6
#Region "FUNCTIONS IN PART 6"

    'INIT NARUDZBA
    Public Function RemoteOrder_StartOption_NARUDZBA_CREATE(ByVal in_AndroidSerial As String, ByVal kon_pswd As Integer, ByVal st_broj As Integer, ByVal in_arrSifreArtikala() As Integer, ByVal arrKolicineArtikala() As Double, ByVal arrNapomeneArtikala() As String, ByVal arrSlijedoviArtikala() As String) As String
        Try
            Dim for_text_KON As String
            Dim for_text_STOL As String
            ' A missing waiter or table is not rejected yet. The lookups may return Nothing, and
            ' the "?" placeholders below only keep the status message readable in that case.
            Dim knRow As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            Dim stRow As DataRow = modKonobar_Get_STOL_ByName_Row(st_broj)
            If knRow IsNot Nothing Then for_text_KON = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_name")) Else for_text_KON = "?"
            If stRow IsNot Nothing Then for_text_STOL = mod_convert_data_DB_To_APP_Get_TEXT(stRow("st_name")) Else for_text_STOL = "?"

            'SET TEXT BLINK
            Dim ScannedMessageforBlink As String = str_frmser_BLINK_Narudzba _
            & " " & str_UC_Konobar_LblStat_KONOBAR & " " & for_text_KON _
            & "   " & str_UC_Konobar_LblStat_STOL & " " & for_text_STOL.ToString
            ' The message is shown before any validation, so even a request that is then rejected
            ' with WEITER_ERR or TABLE_ERR appears on screen.
            RemoteOrder_START_BLINK(ScannedMessageforBlink)

            ' Validation starts here. A missing waiter is reported before a missing table, so a
            ' request with both wrong gets WEITER_ERR.
            If knRow Is Nothing Then Return "WEITER_ERR"
            If stRow Is Nothing Then Return "TABLE_ERR"

            'INIT NENARUCENI RACUN
            Dim RACUN As New cls_main_OTVORENI_RACUN
            ' The open bill header is filled from the waiter and table rows. The table number is
            ' read from st_name and the display name from st_description.
            RACUN.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(knRow("kn_id_pk"))
            RACUN.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_name"))
            RACUN.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_oib"))
            RACUN.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_oznaka"))
            RACUN.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_status"))
            RACUN.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(stRow("st_id_pk"))
            RACUN.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(stRow("st_name"))
            RACUN.Stol_Name = mod_convert_data_DB_To_APP_Get_TEXT(stRow("st_description"))

            Dim srtINIT As cls_settings_konobar
            ' Statuses equal to the waiter status after upper-casing use the waiter settings.
            ' Every other status uses the manager settings. Only their table-access rule is passed
            ' to the database call.
            If RACUN.Konobar_Status.ToUpper = str_frmKonobar_Status_KONOBAR Then srtINIT = varConfig_KONOBARSKI_DIO _
            Else srtINIT = varConfig_VODITELJSKI_DIO

            ' The database call tries to take the bill for this waiter and table. Use_after False
            ' means it was not obtained. In that case the reason is chosen in order: table already
            ' in use, then bill held by another waiter, then anything else.
            Dim dbInit_RACUN As cls_main_RACUN_Init = var_DatabaseObject.DBase_Konobar_INIT_KONOBAR_STOL(RACUN.Konobar_ID, RACUN.Stol_ID, srtINIT.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA)
            If dbInit_RACUN.Use_after = False Then
                If dbInit_RACUN.Use_before = True Then
                    Return "TABLEWEITER_INUSE" '"Stol se trenutno koristi"
                ElseIf dbInit_RACUN.Kon_ID_after <> RACUN.Konobar_ID Then
                    Dim KonNAME_USER = modKonobar_Get_KONOBAR_Name(dbInit_RACUN.Kon_ID_after)
                    KonNAME_USER = mod_text_format_CORRECT_CROATIAN_LETTERS(KonNAME_USER)
                    ' The other waiter's name is passed through the letter correction and appended
                    ' after the colon, giving "WEITER_EXISTS:" followed by the corrected name.
                    Return "WEITER_EXISTS:" & KonNAME_USER
                Else
                    Return "UNEXPECTED_ERROR"
                End If
            End If
            'SET RACUN HEADER
            RACUN.ID = dbInit_RACUN.ID_after
            ' The item rows come from the database result. The view is taken over that same table,
            ' so it reflects the rows the items are added to next.
            RACUN.Stavke_DTable = dbInit_RACUN.StavkeRacunaDTable
            RACUN.Stavke_DView = RACUN.Stavke_DTable.DefaultView
            RACUN.Is_Used = False
            'ADD TO OTVORENI RACUN
            Dim StavkeOK As Boolean = RACUN.Add_Stavke_From_ANDROID_LONG(in_arrSifreArtikala, arrKolicineArtikala, arrNapomeneArtikala, arrSlijedoviArtikala)
            If StavkeOK = False Then
                Return "ARTICLE_ERR"
            End If
            'DO DATABASE
            Dim DbNARUDZBA_ALL As New cls_man_NARUDZBA_Full
            ' One timestamp feeds both the time and the working-day date, so the two cannot fall
            ' on different sides of a day boundary.
            DbNARUDZBA_ALL.Vrijeme = Now
            DbNARUDZBA_ALL.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(DbNARUDZBA_ALL.Vrijeme)

            'COMMIT IN MEMORY
            DbNARUDZBA_ALL.INIT_ALL_NARUDZBA_IZDAVANJE(RACUN)

            'SAVE TO DATABASE
            If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True Then
                ' The object returned by the insert replaces the local one, and printing uses that
                ' returned object. When saving is disabled, the in-memory order goes on unchanged.
                DbNARUDZBA_ALL = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(DbNARUDZBA_ALL)   'upisi NARUDZBA u bazu
            End If
            'UPDATE NARUDZBA ITEMS NUMBERS
            Call DbNARUDZBA_ALL.REFILL_NARUDZBA_ITEMS_NUMBERS()

            'UPDATE MAIN DATATABLE - SET RACUN STAVKE TO NARUCENE
            Call RACUN.Set_Stavke_NENARUCENE_TO_NARUCENE()


            'UPDATE DBase RACUN OTVOREN
            If varConfig_BLUEPOS_SERVER_SETTINGS.var_CONFIG_Narudzba_Automatski_racun Then
                ' With automatic billing on, the open bill record is deleted because the bill is
                ' closed further down. Otherwise the open bill is updated with the items now
                ' marked as ordered.
                var_DatabaseObject.DBase_Konobar_Delete_OTVORENI_RACUN_ALL(RACUN)
            Else
                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(RACUN)
            End If

            'START THREAD PRINT
            Thread_Remote_PRINTORDER = New Thread(AddressOf mod_Android_PRINT_NewThread_NARUDZBA)
            ' Order printing runs on its own thread with the order object as its argument. It
            ' starts before automatic closing, so a later BILL_CLOSED_FISK_ERR or BILL_EMPTY_ERR
            ' comes back after the order was already recorded and sent to print.
            Thread_Remote_PRINTORDER.Start(DbNARUDZBA_ALL)

            'AUTOMATSKI ZAKLJUÈAK
            If varConfig_BLUEPOS_SERVER_SETTINGS.var_CONFIG_Narudzba_Automatski_racun Then
                'PROVJERI EXCLUDE STOL
                If RACUN.Stol_Number <> varConfig_BLUEPOS_SERVER_SETTINGS.var_CONFIG_Narudzba_Automatski_racun_Stol_Exclude Then
                    'SET RACUN
                    Dim np_Row As DataRow = modKonobar_Get_NACIN_PLACANJA_ByName_Row("NOVCANICE")
                    ' An archive bill is built from the open bill. Its payment method comes from
                    ' the row looked up by the name "NOVCANICE". If that lookup returns Nothing,
                    ' indexing it throws and the request ends as SERVER_ERR.
                    Dim RACUNnew As cls_main_RACUN = mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(RACUN)
                    RACUNnew.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
                    RACUNnew.Kasa_Name = varConfig_KASA_INFO.Kasa_Name

                    RACUNnew.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(np_Row("np_id_pk"))  'ID naèin plaæanja
                    RACUNnew.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(np_Row("np_name"))  ' NAZIV NAÈINA PLAÆANJA
                    RACUNnew.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(np_Row("np_category_fk"))  'main kategorija
                    ' Two separate checks can block closing: the bill's own fiscal check and
                    ' whether closing is currently allowed. Any non-empty message from either
                    ' gives the same code, and the message text is discarded.
                    Dim error_check_message As String = RACUNnew.Fiskalizacija_Check_Errors
                    If error_check_message <> "" Then Return "BILL_CLOSED_FISK_ERR"

                    error_check_message = mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA()
                    If error_check_message <> "" Then Return "BILL_CLOSED_FISK_ERR"

                    'ADD TOTAL AMOUNT TO RACUN PAYMENT METHOD PLACANJE 1
                    If RACUNnew.StavkeRacunaDTable.Rows.Count = 0 Then Return "BILL_EMPTY_ERR"
                    ' The whole total goes into the first payment slot under the chosen payment
                    ' method, so a closed bill always has a single payment.
                    RACUNnew.Racun_Placanje_1_ID = RACUNnew.Racun_Placanje_ID
                    RACUNnew.Racun_Placanje_1_IZNOS = RACUNnew.Total_Ukupno
                    'UPDATE RACUN DATE AND KASA
                    RACUNnew.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
                    RACUNnew.Kasa_Name = varConfig_KASA_INFO.Kasa_Name
                    RACUNnew.Nadnevak_Vrijeme = Now
                    RACUNnew.Nadnevak_Dan = mod_public_Get_NadnevakRada_From_DateTime(Now)
                    'END: error check

                    'GROUP: FISKALIZACIJA
                    Dim RESULT As String = "RESULT"
                    Dim FisPrint As String = ""


                    ' The calling thread pauses 200 ms before fiscal processing starts.
                    Threading.Thread.Sleep(200)

                    ' A new GUID is created only for bills of the first fiscal type. Every other
                    ' type gets an empty identifier.
                    Dim tip_fiskalizacije As Enum_TIP_FISKALIZACIJE = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(RACUNnew)
                    If tip_fiskalizacije = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                        RACUNnew.Fisk_uuid = System.Guid.NewGuid.ToString
                    Else
                        RACUNnew.Fisk_uuid = ""
                    End If

                    ' The fiscal fields get fresh-bill values. Premises and device codes come from
                    ' configuration, and the payment letter comes from the payment category.
                    ' Storno sign, paragon number and protection code are empty, the source bill
                    ' id is -1, there is no late delivery and no send time.
                    RACUNnew.Fisk_ozn_pos_pros = varConfig_FISKALIZACIJA.v_PoslProstor
                    RACUNnew.Fisk_ozn_nap_uredaja = varConfig_FISKALIZACIJA.v_NapUredaj
                    RACUNnew.Fisk_fis_np = mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID(RACUNnew.Racun_Placanje_MainCategory_ID)
                    RACUNnew.Fisk_storno_sign = ""
                    RACUNnew.Fisk_racun_source_id = -1
                    RACUNnew.Fisk_fis_paragon_broj = ""
                    RACUNnew.Fisk_zastitni_kod = ""
                    RACUNnew.Fisk_naknadna_dostava = False
                    RACUNnew.Fisk_fis_vrijeme_slanja = Nothing

                    ' The saved and fiscalised bill returned here replaces the local object. Bill
                    ' printing below uses this returned object.
                    RACUNnew = mod_Zakljucak_SNIMI_I_FISKALIZIRAJ_RACUN(RACUNnew)
                    'GROUP: FISKALIZACIJA
                    If tip_fiskalizacije = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 And RACUNnew.Fisk_fis_jir = "" Then FisPrint = "0" Else FisPrint = "1"

                    ' The bill prints on a second background thread with the saved bill as its
                    ' argument, running alongside the order print.
                    Thread_Remote_PRINTBILL = New Thread(AddressOf mod_Android_PRINT_NewThread_RACUN)
                    Thread_Remote_PRINTBILL.Start(RACUNnew)
                End If
            End If


            ' SENT_OK is also returned when automatic closing is off or the table is the excluded
            ' one, since then only the order was made.
            Return "SENT_OK"
        Catch ex As Exception
            ' Any exception in the steps above, including database or fiscal calls, ends up here.
            ' Work already done before the exception is not undone.
            Return "SERVER_ERR"
        End Try
    End Function

    'INIT PONISTAVANJE
    Public Function RemoteOrder_StartOption_NARUDZBA_CANCEL(ByVal in_AndroidSerial As String, ByVal kon_pswd As Integer, ByVal st_broj As Integer, ByVal ArtToDeleteDTable As DataTable) As String
        Try
            Dim for_text_KON As String
            Dim for_text_STOL As String
            Dim knRow As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            Dim stRow As DataRow = modKonobar_Get_STOL_ByName_Row(st_broj)
            If knRow IsNot Nothing Then for_text_KON = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_name")) Else for_text_KON = "?"
            If stRow IsNot Nothing Then for_text_STOL = mod_convert_data_DB_To_APP_Get_TEXT(stRow("st_name")) Else for_text_STOL = "?"

            'CHECK PERMISSION
            Dim DozvolaPonistavanje As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_PONISTAVANJE_NARUDZBE(in_AndroidSerial)
            ' Permission is checked per device serial before the status message, so a rejected
            ' device leaves no trace on screen.
            If DozvolaPonistavanje = False Then
                Return "ERR_SERVICE_REJECTED"
            End If

            'SET TEXT BLINK
            Dim ScannedMessageforBlink As String = str_frmser_BLINK_PonistavanjeNarudzbe _
            & " " & str_UC_Konobar_LblStat_KONOBAR & " " & for_text_KON _
            & "   " & str_UC_Konobar_LblStat_STOL & " " & for_text_STOL.ToString
            ' As with order creation, the message appears even if the waiter or table lookup
            ' failed.
            RemoteOrder_START_BLINK(ScannedMessageforBlink)

            'POSTAVI COUNTER BROJ ARTIKALA ZA BRISANJE
            Dim CounterBROJ_ARTIKALA_UKUPNO As Integer = ArtToDeleteDTable.Rows.Count

            ' The expected number of cancelled items was taken from the request table before these
            ' checks. It is compared after the split below.
            If knRow Is Nothing Then Return "WEITER_ERR"
            If stRow Is Nothing Then Return "TABLE_ERR"

            Dim StolID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(stRow("st_id_pk"))
            Dim KonobarID As Integer = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_id_pk"))
            Dim KonobarSta_STATUS As String = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_status"))

            Dim srtINIT As cls_settings_konobar
            If KonobarSta_STATUS = str_frmKonobar_Status_KONOBAR Then srtINIT = varConfig_KONOBARSKI_DIO _
            Else srtINIT = varConfig_VODITELJSKI_DIO

            ' This uses the same locking and error-code chain as order creation.
            Dim dbInit_RACUN As cls_main_RACUN_Init = var_DatabaseObject.DBase_Konobar_INIT_KONOBAR_STOL(KonobarID, StolID, srtINIT.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA)
            If dbInit_RACUN.Use_after = False Then
                If dbInit_RACUN.Use_before = True Then
                    Return "TABLEWEITER_INUSE" '"Stol se trenutno koristi"
                ElseIf dbInit_RACUN.Kon_ID_after <> KonobarID Then
                    Dim KonNAME_USER = modKonobar_Get_KONOBAR_Name(dbInit_RACUN.Kon_ID_after)
                    KonNAME_USER = mod_text_format_CORRECT_CROATIAN_LETTERS(KonNAME_USER)
                    Return "WEITER_EXISTS:" & KonNAME_USER
                Else
                    Return "UNEXPECTED_ERROR"
                End If
            End If
            'INIT OTVORENI RACUN
            Dim RACUN As New cls_main_OTVORENI_RACUN
            'SET RACUN HEADER
            RACUN.ID = dbInit_RACUN.ID_after
            ' The remaining items come from the bill obtained above, and the header is filled from
            ' the waiter and table rows.
            RACUN.Stavke_DTable = dbInit_RACUN.StavkeRacunaDTable
            RACUN.Stavke_DView = RACUN.Stavke_DTable.DefaultView
            RACUN.Is_Used = False
            RACUN.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(knRow("kn_id_pk"))
            RACUN.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_name"))
            RACUN.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_oib"))
            RACUN.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_oznaka"))
            RACUN.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_status"))
            RACUN.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(stRow("st_id_pk"))
            RACUN.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(stRow("st_name"))
            RACUN.Stol_Name = mod_convert_data_DB_To_APP_Get_TEXT(stRow("st_description"))

            'SPLIT STAVKE - OSTAJU / ZA BRISANJE
            Dim ArtToDeleteDView As DataView = ArtToDeleteDTable.DefaultView
            ' Both tables share the open-bill item schema, so rows imported from the bill keep
            ' their columns.
            Dim Stavke_Ostaju_DTable As DataTable = mod_datatables_empty_Get_RACUN_OTVORENI_STAVKE()
            Dim Stavke_Brisanje_DTable As DataTable = mod_datatables_empty_Get_RACUN_OTVORENI_STAVKE()
            Dim CounterI As Integer
            Dim CounterSTAVKE As Integer = RACUN.Stavke_DTable.Rows.Count
            Dim ZaBrisanje As Boolean
            Dim CounterBROJ_ARTIKALA_ZA_BRISANJE As Integer = 0
            ' Each bill row is tested against the request view and copied into one of the two
            ' tables. ImportRow copies, so the bill's original table is left as it was.
            For CounterI = 0 To CounterSTAVKE - 1
                ZaBrisanje = RACUN.Check_Artikal_At_Index_To_Delete_ANDROID(CounterI, ArtToDeleteDView)
                If ZaBrisanje = False Then
                    Stavke_Ostaju_DTable.ImportRow(RACUN.Stavke_DTable.Rows(CounterI))
                Else
                    Stavke_Brisanje_DTable.ImportRow(RACUN.Stavke_DTable.Rows(CounterI))
                    CounterBROJ_ARTIKALA_ZA_BRISANJE = CounterBROJ_ARTIKALA_ZA_BRISANJE + 1
                End If
            Next
            ' The number of matched bill rows must equal the number of request rows. For example,
            ' 3 requested rows with only 2 matches gives ARTICLE_ERR, and nothing is saved or
            ' printed.
            If CounterBROJ_ARTIKALA_ZA_BRISANJE <> CounterBROJ_ARTIKALA_UKUPNO Then
                Return "ARTICLE_ERR"
            End If

            'UPDATE RACUN STAVKE
            RACUN.Stavke_DTable = Stavke_Ostaju_DTable
            RACUN.Stavke_DView = RACUN.Stavke_DTable.DefaultView
            RACUN.Is_Used = False
            Call RACUN.Recalculate_STAVKE()
            Call RACUN.Recalculate_TOTALS()

            'DO DATABASE
            Dim DbNARUDZBA_ALL As New cls_man_NARUDZBA_Full
            ' As in creation, one timestamp drives both the order time and its working day.
            DbNARUDZBA_ALL.Vrijeme = Now
            DbNARUDZBA_ALL.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(DbNARUDZBA_ALL.Vrijeme)

            'COMMIT IN MEMORY
            DbNARUDZBA_ALL.INIT_ALL_NARUDZBA_PONISTAVANJE(RACUN, Stavke_Brisanje_DTable)

            'SAVE TO DATABASE
            If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True Then
                ' The object returned by the insert replaces the local one when saving is enabled.
                DbNARUDZBA_ALL = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(DbNARUDZBA_ALL)   'upisi NARUDZBA u bazu
            End If
            'UPDATE NARUDZBA ITEMS NUMBERS
            Call DbNARUDZBA_ALL.REFILL_NARUDZBA_ITEMS_NUMBERS()

            'START THREAD PRINT
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA_PREKO_ANDROIDA Then
                ' Printing the cancellation is optional and uses the same print routine as new
                ' orders, on its own thread field.
                Thread_Remote_PRINTORDERDELETE = New Thread(AddressOf mod_Android_PRINT_NewThread_NARUDZBA)
                Thread_Remote_PRINTORDERDELETE.Start(DbNARUDZBA_ALL)
            End If

            'UPDATE DBase RACUN OTVOREN
            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(RACUN)

            ' The open bill is updated with the reduced items before this success code is
            ' returned.
            Return "ORDER_CANCEL_OK"
        Catch ex As Exception
            ' Any exception maps to SERVER_ERR. Steps completed before it stay in effect.
            Return "SERVER_ERR"
        End Try
    End Function


    'LISTA STOLOVA ZA NARUDZBU
    Public Function RemoteOrder_StartOption_NARUDZBA_LISTA_STOLOVA_ZA_NARUDZBU(ByVal in_AndroidSerial As String, ByVal kon_pswd As Integer) As String
        ' Builds a text list of the tables that have open bills, marked relative to the requesting
        ' waiter.
        Try

            Dim for_text_KON As String

            Dim knRow As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            If knRow IsNot Nothing Then for_text_KON = mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_name")) Else for_text_KON = "?"

            'SET TEXT BLINK
            Dim ScannedMessageforBlink As String = str_frmser_BLINK_InfoStolovaNarudzba _
            & " " & for_text_KON
            ' The status message shows only the waiter name, or "?" when the code matched no
            ' waiter.
            RemoteOrder_START_BLINK(ScannedMessageforBlink)

            'ZAUZEO KONOBAR
            Dim OccupiedKonobarCount As Boolean = False
            Dim OccupiedTableCountOtherKonobar As Boolean = False

            ' An unknown waiter code stops here, after the message has been shown.
            If knRow Is Nothing Then Return "WEITER_ERR"

            Dim KonobarID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(mod_convert_data_DB_To_APP_Get_INTEGER(knRow("kn_id_pk")))
            Dim KonobarNAME As String = mod_convert_data_DB_To_APP_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_name")))
            Dim KonobarSta_STATUS As String = mod_convert_data_DB_To_APP_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(knRow("kn_status")))

            ' Passing -1 for all three arguments requests open bill headers without narrowing.
            Dim dtbl_OTVORENI_RACUNI As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
            ' The result starts with "TBLS". The first table entry is prefixed "#" and later
            ' entries "=", each as "number;state". State 1 means the caller's own table. State 3
            ' means another waiter's table not locked forever, and state 2 means locked forever.
            ' Own table 5 then another waiter's table 7 under a non-locking rule gives
            ' "TBLS#5;1=7;3".
            Dim final_List_of_Tables As String = "TBLS"
            Dim CounterI As Integer
            For CounterI = 0 To dtbl_OTVORENI_RACUNI.Rows.Count - 1
                Dim KonobarTABLE_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(dtbl_OTVORENI_RACUNI.Rows(CounterI).Item("wks_konobar_id_fk"))
                Dim StolID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(dtbl_OTVORENI_RACUNI.Rows(CounterI).Item("wks_stol_id_fk"))
                Dim StolROW As DataRow = modKonobar_Get_STOL_Row(StolID)
                Dim StolBROJ As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(StolROW("st_name"))

                ' Rows with table id -1 add nothing to the list.
                If StolID = -1 Then
                    'ignore table
                ElseIf KonobarID = KonobarTABLE_ID Then 'owner
                    ' The same flag serves both branches. "#" therefore marks the first listed
                    ' table whether or not the caller owns it.
                    If OccupiedKonobarCount = False Then
                        'first owner
                        OccupiedKonobarCount = True
                        final_List_of_Tables = final_List_of_Tables & "#" & StolBROJ & ";1"
                    Else
                        'other owners
                        final_List_of_Tables = final_List_of_Tables & "=" & StolBROJ & ";1"
                    End If
                Else
                    ' Status "K" judges other waiters' tables by the waiter settings. Any other
                    ' status uses the manager settings.
                    If KonobarSta_STATUS.ToUpper = "K" Then
                        If OccupiedKonobarCount = False Then
                            OccupiedKonobarCount = True
                            'first
                            If varConfig_KONOBARSKI_DIO.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA <> Enum_Konobar_RACUN_Pristup.ZAKLJUCANOST_ZAUVIJEK Then
                                final_List_of_Tables = final_List_of_Tables & "#" & StolBROJ & ";3"
                            Else
                                final_List_of_Tables = final_List_of_Tables & "#" & StolBROJ & ";2"
                            End If
                        Else
                            If varConfig_KONOBARSKI_DIO.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA <> Enum_Konobar_RACUN_Pristup.ZAKLJUCANOST_ZAUVIJEK Then
                                final_List_of_Tables = final_List_of_Tables & "=" & StolBROJ & ";3"
                            Else
                                final_List_of_Tables = final_List_of_Tables & "=" & StolBROJ & ";2"
                            End If
                        End If
                    Else
                        'vo
                        If OccupiedKonobarCount = False Then
                            OccupiedKonobarCount = True

                            If varConfig_VODITELJSKI_DIO.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA <> Enum_Konobar_RACUN_Pristup.ZAKLJUCANOST_ZAUVIJEK Then
                                final_List_of_Tables = final_List_of_Tables & "#" & StolBROJ & ";3"
                            Else
                                final_List_of_Tables = final_List_of_Tables & "#" & StolBROJ & ";2"
                            End If
                        Else
                            If varConfig_VODITELJSKI_DIO.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA <> Enum_Konobar_RACUN_Pristup.ZAKLJUCANOST_ZAUVIJEK Then
                                final_List_of_Tables = final_List_of_Tables & "=" & StolBROJ & ";3"
                            Else
                                final_List_of_Tables = final_List_of_Tables & "=" & StolBROJ & ";2"
                            End If
                        End If
                    End If
                End If
            Next
            ' With no open bills, or only rows with table id -1, the result is just "TBLS".
            Return final_List_of_Tables
        Catch ex As Exception
            ' A failure anywhere, such as a missing column in a row, returns SERVER_ERR instead of
            ' a partial list.
            Return "SERVER_ERR"
        End Try
    End Function

#End Region


End Class
