' Answers reservation queries from mobile devices with delimited strings, and flashes a notice on
' the form's user controls each time such a query arrives. Each query handler calls
' RemoteOrder_START_BLINK, which posts to the UI thread; there the notice text is set and
' Timer_RemoteOrder is started. The tick handler shares var_blink_counter and
' var_blink_color_index with that starter, alternates two colours and returns the controls to
' standby after ten ticks. Two private builders turn a bill object into a "BILL_DETAILS" string
' for mobile printing. Every control update picks UC_Konobar on the PC program type and
' UC_Konobar_TOUCH otherwise.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.IO.Ports
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win
Imports ZXing
Imports BarcodeControl
Imports Newtonsoft.Json

Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form

#Region "U_SLUCAJU - DOŠLA NARUDŽBA SA MOBILNOG UREĐAJA"

    ''' <summary>
    ''' Returns the given date's reservations for the waiter whose code is kon_pswd, as
    ''' "RES_KON_DAY" plus one record per matching row. It returns "WEITER_ERR" when no waiter has
    ''' that code and "SERVER_ERR" on any exception.
    ''' </summary>
    Public Function RemoteOrder_StartOption_REZERVACIJE_LISTA_DNEVNA_ZA_KONOBARA(in_AndroidSerial As String, kon_pswd As Integer, Nadnevak As Date) As String

        Try

            Dim v_Konobar_Name As String
            Dim v_konobar_Row As DataRow

            ' The looked-up row serves two purposes: its name goes into the blink text, and its
            ' primary key later filters the reservation rows.
            v_konobar_Row = mod_KONOBAR.modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            If v_konobar_Row IsNot Nothing Then
                v_Konobar_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_konobar_Row.Item("kn_name"))
            Else
                ' The "?" appears only in the blink text, because an unknown waiter still ends at
                ' the WEITER_ERR return below.
                v_Konobar_Name = "?"
            End If

            ' Builds the notice shown on the controls, with the date formatted as day.month.year,
            ' for example 05.03.2024.
            Dim v_Msg As String = str_frmser_BLINK_RezervacijeZaKorisnika & " - " & _
                                  " " & str_UC_Konobar_LblStat_KONOBAR & " " & v_Konobar_Name & str_UC_Konobar_LblStat_NADNEVAK & " " & Nadnevak.ToString("dd.MM.yyyy")
            ' The blink starts before the waiter check, so an unknown code still flashes the
            ' notice before WEITER_ERR is returned.
            RemoteOrder_START_BLINK(v_Msg)

            Dim dRow As DataRow
            Dim v_REZ_ID_PK As Integer
            Dim v_KONOBAR_ID_PK As Integer
            Dim v_TRAZENI_KONOBAR_ID_PK As Integer
            Dim v_KONOBAR_Oznaka As String
            Dim v_KONOBAR_Sifra As Integer
            Dim v_STOL_ID_PK As Integer
            Dim v_STOL_Name As Integer
            Dim v_NazivOsobe As String
            Dim v_Ukupno As Double
            Dim dt_TRAZENI_KONOBAR_ID As Boolean = False
            Dim v_DateTime As DateTime
            Dim v_DateCreation As DateTime

            ' Leaving here skips the database query entirely for an unknown waiter code.
            If v_konobar_Row Is Nothing Then
                Return "WEITER_ERR"
            End If

            ' The waiter's primary key is compared with each reservation's rzz_kn_id_fk inside the
            ' loop.
            v_TRAZENI_KONOBAR_ID_PK = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_konobar_Row.Item("kn_id_pk")))
            Dim v_TRAZENI_KONOBAR_Oznaka As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_konobar_Row.Item("kn_name")))

            Dim v_cls As cls_man_REZERVACIJA_Lista

            ' This header token is the whole reply if no reservation matches; records are appended
            ' after it.
            Dim v_MESSAGE_TO_SEND As String = "RES_KON_DAY"

            v_cls = New cls_man_REZERVACIJA_Lista
            v_cls.Nadnevak = Nadnevak
            ' The returned object replaces v_cls. Its Reservation_DTable holds the date's
            ' reservations for every waiter, so the filtering happens in the loop and not in the
            ' query.
            v_cls = var_DatabaseObject.DBase_Management_Get_RESERVATION_ZAGLAVLJE(v_cls)

            ' Each row is converted field by field before the waiter check, even rows that are
            ' then dropped.
            For i As Integer = 0 To v_cls.Reservation_DTable.Rows.Count - 1
                v_REZ_ID_PK = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("rzz_id_pk"))
                v_KONOBAR_ID_PK = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("rzz_kn_id_fk"))
                v_KONOBAR_Oznaka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_cls.Reservation_DTable.Rows(i).Item("kn_name"))
                v_KONOBAR_Sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("kn_sifra"))
                v_STOL_ID_PK = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("rzz_st_id_fk"))
                v_STOL_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("st_name"))
                v_NazivOsobe = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_cls.Reservation_DTable.Rows(i).Item("rzz_person_name"))
                v_Ukupno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(v_cls.Reservation_DTable.Rows(i).Item("rzz_ukupno"))
                v_DateTime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(v_cls.Reservation_DTable.Rows(i).Item("rzz_date_time"))
                v_DateCreation = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(v_cls.Reservation_DTable.Rows(i).Item("rzz_date_creation"))

                ' Both free-text fields go through the Croatian letter correction before they
                ' enter the reply; numbers and dates are not touched.
                v_KONOBAR_Oznaka = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(v_KONOBAR_Oznaka)
                v_NazivOsobe = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(v_NazivOsobe)

                ' Only reservations assigned to the requested waiter are appended; every other row
                ' is read and ignored.
                If v_TRAZENI_KONOBAR_ID_PK = v_KONOBAR_ID_PK Then

                    ' The flag marks whether a record has been written yet. The first record gets
                    ' a "#" before it and each later one gets "=". For two matches the reply is
                    ' "RES_KON_DAY#r1=r2".
                    If dt_TRAZENI_KONOBAR_ID = False Then
                        dt_TRAZENI_KONOBAR_ID = True
                        ' Record field order: reservation id; table name; waiter code; waiter
                        ' name; person name; reservation time; creation time; total. Fields are
                        ' joined with ";", and both times use the dd.MM.yyyy HH:mm:ss format.
                        v_MESSAGE_TO_SEND &= "#" &
                                        v_REZ_ID_PK & ";" &
                                        v_STOL_Name & ";" &
                                        v_KONOBAR_Sifra & ";" &
                                        v_KONOBAR_Oznaka & ";" &
                                        v_NazivOsobe & ";" &
                                        v_DateTime.ToString("dd.MM.yyyy HH:mm:ss") & ";" &
                                        v_DateCreation.ToString("dd.MM.yyyy HH:mm:ss") & ";" &
                                        mod_CONVERT_DATA.mod_convert_data_DOUBLE_To_STRING(v_Ukupno)
                    Else
                        ' Same field order as the first record, so the receiver can split on "="
                        ' and then on ";".
                        v_MESSAGE_TO_SEND &= "=" &
                                        v_REZ_ID_PK & ";" &
                                        v_STOL_Name & ";" &
                                        v_KONOBAR_Sifra & ";" &
                                        v_KONOBAR_Oznaka & ";" &
                                        v_NazivOsobe & ";" &
                                        v_DateTime.ToString("dd.MM.yyyy HH:mm:ss") & ";" &
                                       v_DateCreation.ToString("dd.MM.yyyy HH:mm:ss") & ";" &
                                        mod_CONVERT_DATA.mod_convert_data_DOUBLE_To_STRING(v_Ukupno)
                    End If
                End If
            Next

            ' An empty day or a waiter without reservations yields just "RES_KON_DAY", with no
            ' "#".
            Return v_MESSAGE_TO_SEND

        Catch ex As Exception
            ' Any failure, including the database call, becomes the fixed "SERVER_ERR" token and
            ' is not logged.
            Return "SERVER_ERR"

        End Try

    End Function

    ''' <summary>
    ''' Returns every reservation for the date, whatever the waiter, as "RES_DAY" plus records in
    ''' the same layout as the per-waiter list.
    ''' </summary>
    Public Function RemoteOrder_StartOption_REZERVACIJE_LISTA_DNEVNA(in_AndroidSerial As String, Nadnevak As Date) As String

        Try
            Dim v_Msg As String = str_frmser_BLINK_RezervacijeDnevne & " - " & _
                                  " " & Nadnevak.ToString("dd.MM.yyyy")
            ' The notice flashes before the query runs, so it also appears when the query then
            ' fails.
            RemoteOrder_START_BLINK(v_Msg)
            Dim dRow As DataRow
            Dim v_REZ_ID_PK As Integer
            Dim v_KONOBAR_ID_PK As Integer
            Dim v_KONOBAR_Oznaka As String
            Dim v_KONOBAR_Sifra As Integer
            Dim v_STOL_ID_PK As Integer
            Dim v_STOL_Name As Integer
            Dim v_NazivOsobe As String
            Dim v_Ukupno As Double
            Dim dt_TRAZENI_KONOBAR_ID As Boolean = False
            Dim v_DateTime As DateTime
            Dim v_DateCreation As DateTime

            Dim v_cls As cls_man_REZERVACIJA_Lista

            ' With no reservations on the date, the reply stays exactly "RES_DAY".
            Dim v_MESSAGE_TO_SEND As String = "RES_DAY"

            v_cls = New cls_man_REZERVACIJA_Lista
            v_cls.Nadnevak = Nadnevak
            v_cls = var_DatabaseObject.DBase_Management_Get_RESERVATION_ZAGLAVLJE(v_cls)

            ' There is no waiter filter here, so each row of Reservation_DTable becomes one
            ' record.
            For i As Integer = 0 To v_cls.Reservation_DTable.Rows.Count - 1
                v_REZ_ID_PK = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("rzz_id_pk"))
                v_KONOBAR_ID_PK = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("rzz_kn_id_fk"))
                v_KONOBAR_Oznaka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_cls.Reservation_DTable.Rows(i).Item("kn_name"))
                v_KONOBAR_Sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("kn_sifra"))
                v_STOL_ID_PK = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("rzz_st_id_fk"))
                v_STOL_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_cls.Reservation_DTable.Rows(i).Item("st_name"))
                v_NazivOsobe = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_cls.Reservation_DTable.Rows(i).Item("rzz_person_name"))
                v_Ukupno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(v_cls.Reservation_DTable.Rows(i).Item("rzz_ukupno"))
                v_DateTime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(v_cls.Reservation_DTable.Rows(i).Item("rzz_date_time"))
                v_DateCreation = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(v_cls.Reservation_DTable.Rows(i).Item("rzz_date_creation"))

                v_KONOBAR_Oznaka = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(v_KONOBAR_Oznaka)
                v_NazivOsobe = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(v_NazivOsobe)

                ' The flag is named like the waiter flag but only marks the first record: "#"
                ' before the first, "=" before the rest. Three rows give "RES_DAY#r1=r2=r3".
                If dt_TRAZENI_KONOBAR_ID = False Then
                    dt_TRAZENI_KONOBAR_ID = True
                    v_MESSAGE_TO_SEND &= "#" &
                                    v_REZ_ID_PK & ";" &
                                    v_STOL_Name & ";" &
                                    v_KONOBAR_Sifra & ";" &
                                    v_KONOBAR_Oznaka & ";" &
                                    v_NazivOsobe & ";" &
                                    v_DateTime.ToString("dd.MM.yyyy HH:mm:ss") & ";" &
                                    v_DateCreation.ToString("dd.MM.yyyy HH:mm:ss") & ";" &
                                    mod_CONVERT_DATA.mod_convert_data_DOUBLE_To_STRING(v_Ukupno)
                Else
                    v_MESSAGE_TO_SEND &= "=" &
                                    v_REZ_ID_PK & ";" &
                                    v_STOL_Name & ";" &
                                    v_KONOBAR_Sifra & ";" &
                                    v_KONOBAR_Oznaka & ";" &
                                    v_NazivOsobe & ";" &
                                    v_DateTime.ToString("dd.MM.yyyy HH:mm:ss") & ";" &
                                    v_DateCreation.ToString("dd.MM.yyyy HH:mm:ss") & ";" &
                                    mod_CONVERT_DATA.mod_convert_data_DOUBLE_To_STRING(v_Ukupno)
                End If
            Next

            ' Records come out in the row order returned by
            ' DBase_Management_Get_RESERVATION_ZAGLAVLJE.
            Return v_MESSAGE_TO_SEND

        Catch ex As Exception
            Return "SERVER_ERR"

        End Try

    End Function

    ''' <summary>
    ''' Returns the names of tables that are free on the given date, as "TBLS" followed by the
    ''' names.
    ''' </summary>
    Public Function RemoteOrder_StartOption_REZERVACIJE_LISTA_SLOBODNI_STOLOVI(in_AndroidSerial As String, Nadnevak As Date) As String

        Try
            Dim v_Msg As String = str_frmser_BLINK_DostupniStolovi & " - " & _
                                  str_UC_Konobar_LblStat_NADNEVAK & " " & Nadnevak.ToString("dd.MM.yyyy")
            RemoteOrder_START_BLINK(v_Msg)
            Dim em_Table2 As DataTable
            Dim v_STOL_ID_PK As Integer
            Dim v_StolName As Integer
            Dim dt_TRAZENI_KONOBAR_ID As Boolean = False

            Dim v_MESSAGE_TO_SEND As String = "TBLS"

            ' The free-table query takes only the date. Its st_name column is read as an integer
            ' below.
            em_Table2 = var_DatabaseObject.DBase_Management_Get_RESERVATION_FREE_TABLES_BY_DAY(Nadnevak)

            For i As Integer = 0 To em_Table2.Rows.Count - 1
                v_STOL_ID_PK = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(em_Table2.Rows(i).Item("st_id_pk"))
                v_StolName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(em_Table2.Rows(i).Item("st_name"))

                ' The first name is prefixed with "#" and each later one with ";". Free tables
                ' named 3, 5 and 8 give "TBLS#3;5;8".
                If dt_TRAZENI_KONOBAR_ID = False Then
                    dt_TRAZENI_KONOBAR_ID = True
                    v_MESSAGE_TO_SEND &= "#" &
                                    v_StolName

                Else
                    v_MESSAGE_TO_SEND &= ";" &
                                    v_StolName
                End If
            Next

            ' With no free tables the reply is just "TBLS".
            Return v_MESSAGE_TO_SEND

        Catch ex As Exception
            Return "SERVER_ERR"

        End Try

    End Function

    ''' <summary>
    ''' Puts the notice area of each user control into standby, the same state the blink timer
    ''' returns them to after it finishes.
    ''' </summary>
    Public Sub RemoteOrder_SetView_RUNNING()

        Try

            ' Admin, login and table controls are always updated. Only the waiter control differs:
            ' UC_Konobar on the PC program type, UC_Konobar_TOUCH otherwise.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UC_Admin.SetRemoteOrder_Standby()
                UC_Login.SetRemoteOrder_Standby()
                UC_Stol.SetRemoteOrder_Standby()
                UC_Konobar.SetRemoteOrder_Standby()
            Else
                UC_Admin.SetRemoteOrder_Standby()
                UC_Login.SetRemoteOrder_Standby()
                UC_Stol.SetRemoteOrder_Standby()
                UC_Konobar_TOUCH.SetRemoteOrder_Standby()
            End If


        Catch ex As Exception
            ' Errors are written to the error file under a fixed numeric code, so this method can
            ' be told apart from its siblings.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("402180423" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Hides the notice area on each user control, choosing between UC_Konobar and UC_Konobar_TOUCH
    ''' by program type as the running view does.
    ''' </summary>
    Public Sub RemoteOrder_SetView_STOPPED()

        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UC_Admin.SetRemoteOrder_Unvisible()
                UC_Login.SetRemoteOrder_Unvisible()
                UC_Stol.SetRemoteOrder_Unvisible()
                UC_Konobar.SetRemoteOrder_Unvisible()
            Else
                UC_Admin.SetRemoteOrder_Unvisible()
                UC_Login.SetRemoteOrder_Unvisible()
                UC_Stol.SetRemoteOrder_Unvisible()
                UC_Konobar_TOUCH.SetRemoteOrder_Unvisible()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("402180424" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Entry point for the list handlers. When the Server_Blink setting is off it does nothing;
    ''' otherwise it hands the text to the UI thread.
    ''' </summary>
    Public Sub RemoteOrder_START_BLINK(BlinkText As String)

        Try

            'ako je OPCIJA pala
            If varConfig_BLUEPOS_SERVER_SETTINGS.var_CONFIG_Server_Blink = False Then Exit Sub

            ' BeginInvoke queues RemoteOrder_START_BLINK_DELEGATE on the thread that owns the form
            ' and returns without waiting. The controls and the timer are then changed on the UI
            ' thread, and the caller does not block on it.
            Me.BeginInvoke(New Del_StartNewRemoteOrderBlink(AddressOf RemoteOrder_START_BLINK_DELEGATE), BlinkText)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("402180425" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. It sets the notice text on each control, then restarts the blink
    ''' cycle from the beginning.
    ''' </summary>
    Public Sub RemoteOrder_START_BLINK_DELEGATE(BlinkText As String)

        Try

            UC_Admin.SetRemoteOrder_NewOrderText(BlinkText)
            UC_Login.SetRemoteOrder_NewOrderText(BlinkText)
            UC_Stol.SetRemoteOrder_NewOrderText(BlinkText)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UC_Konobar.SetRemoteOrder_NewOrderText(BlinkText)
            Else
                UC_Konobar_TOUCH.SetRemoteOrder_NewOrderText(BlinkText)
            End If

            ' Resetting both fields restarts a blink already in progress, so a new query always
            ' gets a full cycle.
            var_blink_counter = 0
            var_blink_color_index = 1
            ' Calling the tick handler directly shows the first colour change at once, instead of
            ' waiting one timer interval. It moves the counter to 1 and switches to colour 2.
            Timer_RemoteOrder_Tick(Nothing, Nothing)
            Timer_RemoteOrder.Enabled = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("402180426" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Each tick raises var_blink_counter and either flips the colour or, on the tenth tick, stops
    ''' the cycle. The direct call from the starter counts as tick 1.
    ''' </summary>
    Private Sub Timer_RemoteOrder_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_RemoteOrder.Tick

        Try

            var_blink_counter += 1
            ' Ticks 1 to 9 change colour and tick 10 ends the cycle. On that tick the timer is
            ' disabled, the controls go to standby, and both fields return to their starting
            ' values.
            If var_blink_counter >= 10 Then
                Timer_RemoteOrder.Enabled = False
                UC_Admin.SetRemoteOrder_Standby()
                UC_Login.SetRemoteOrder_Standby()
                UC_Stol.SetRemoteOrder_Standby()
                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    UC_Konobar.SetRemoteOrder_Standby()
                Else
                    UC_Konobar_TOUCH.SetRemoteOrder_Standby()
                End If
                var_blink_counter = 0
                var_blink_color_index = 1
            Else
                ' The index flips between 1 and 2. From the reset value 1, odd ticks show colour 2
                ' and even ticks show colour 1, so tick 9 ends on colour 2 before standby.
                If var_blink_color_index = 1 Then
                    var_blink_color_index = 2
                    UC_Admin.SetRemoteOrder_Color_2()
                    UC_Login.SetRemoteOrder_Color_2()
                    UC_Stol.SetRemoteOrder_Color_2()
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UC_Konobar.SetRemoteOrder_Color_2()

                    Else
                        UC_Konobar_TOUCH.SetRemoteOrder_Color_2()
                    End If
                Else
                    var_blink_color_index = 1
                    UC_Admin.SetRemoteOrder_Color_1()
                    UC_Login.SetRemoteOrder_Color_1()
                    UC_Stol.SetRemoteOrder_Color_1()
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UC_Konobar.SetRemoteOrder_Color_1()

                    Else
                        UC_Konobar_TOUCH.SetRemoteOrder_Color_1()
                    End If
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("402180427" & vbNewLine & ex.ToString)

        End Try

    End Sub
#End Region

#Region "DOBAVLJANJE PODATAKA ZA ANDROID"

    ''' <summary>
    ''' Builds the reply for printing a bill on a mobile device. It starts with "BILL_DETAILS#",
    ''' then the fiscal index and bill number, each followed by "#". After that come print lines
    ''' separated by ";".
    ''' </summary>
    Private Function mod_Android_Get_Racun_PrintLayout(in_RacunObj As cls_main_RACUN, v_Fisk_OK_Index As String) As String

        Dim v_PrintText As String = "BILL_DETAILS#"

        ' Header fields are separated by "#", print lines by ";". The receiver can split off the
        ' fiscal index and bill number before it reads the lines.
        v_PrintText &= v_Fisk_OK_Index & "#"
        v_PrintText &= in_RacunObj.Racun_Full_Nr & "#"

        ' Object type and name are centred by the print helpers; the company lines that follow are
        ' sent unpadded.
        v_PrintText &= API_AndroidPrint_GetTextCentered(varConfig_LICENCE_WORK.str_CONFIG_ObjectType) & ";"
        v_PrintText &= API_AndroidPrint_GetTextCentered(varConfig_LICENCE_WORK.str_CONFIG_ObjectName) & ";"

        v_PrintText &= varConfig_LICENCE_WORK.str_CONFIG_CompanyName & ";"
        v_PrintText &= varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj & ", " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name & ";"
        v_PrintText &= str_PRINT_OIB & " " & varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB & ";"

        v_PrintText &= "-;"
        v_PrintText &= str_PRINT_RACUN_BROJ & " " & in_RacunObj.Racun_Full_Nr & ";"
        v_PrintText &= str_PRINT_NADNEVAK & " " & in_RacunObj.Nadnevak_Vrijeme.ToString("dd.MM.yyyy HH:mm:ss") & ";"
        v_PrintText &= str_PRINT_KONOBAR_OZNAKA & " " & in_RacunObj.Konobar_Oznaka & ";"
        v_PrintText &= str_PRINT_STOL_OZNAKA & " " & in_RacunObj.Stol_Name & ";"
        v_PrintText &= str_PRINT_NACIN_PLACANJA & " " & in_RacunObj.Racun_Placanje_Name & ";"

        ' API_AndroidPrint_GetFullLine supplies the separator line drawn between bill sections.
        v_PrintText &= API_AndroidPrint_GetFullLine() & ";"

        v_PrintText &= str_PRINT_GR_HEAD_NAZIV_ARTIKLA & ";"
        ' The column headers for price, quantity and amount use the same right-aligned
        ' three-column helper as the item rows, so the headers line up with the numbers.
        v_PrintText &= API_AndroidPrint_Get_3_COLUMNS_RightAlign(str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS) & ";"

        v_PrintText &= API_AndroidPrint_GetFullLine() & ";"

        Dim v_Naziv As String
        Dim v_Cijena As Double
        Dim v_Kolicina As Double
        Dim v_Iznos As Double
        Dim v_Cijena_bez_popusti As Double
        Dim v_Popust As Double

        ' Each bill item takes two print lines: its name alone, then price, quantity and amount.
        ' Discount fields are read but not printed.
        For i As Integer = 0 To in_RacunObj.StavkeRacunaDTable.Rows.Count - 1

            v_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(in_RacunObj.StavkeRacunaDTable.Rows(i).Item("ar_naziv"))
            v_Cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.StavkeRacunaDTable.Rows(i).Item("rs_cijena"))
            v_Kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.StavkeRacunaDTable.Rows(i).Item("rs_kolicina"))
            v_Iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.StavkeRacunaDTable.Rows(i).Item("rs_iznos"))
            v_Cijena_bez_popusti = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.StavkeRacunaDTable.Rows(i).Item("rs_cijena_bez_popusta"))
            v_Popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.StavkeRacunaDTable.Rows(i).Item("rs_popust"))

            v_PrintText &= v_Naziv & ";"
            ' Price, quantity and amount are formatted by mod_convert_data_DOUBLE_To_STRING,
            ' unlike the totals below, which use an explicit format string.
            v_PrintText &= API_AndroidPrint_Get_3_COLUMNS_RightAlign(mod_CONVERT_DATA.mod_convert_data_DOUBLE_To_STRING(v_Cijena), mod_CONVERT_DATA.mod_convert_data_DOUBLE_To_STRING(v_Kolicina), mod_CONVERT_DATA.mod_convert_data_DOUBLE_To_STRING(v_Iznos)) & ";"

        Next

        v_PrintText &= API_AndroidPrint_GetFullLine() & ";"

        ' "####,##0.00" gives two decimals and group separators that follow the current culture,
        ' so 1234.5 prints as 1,234.50 under an English culture.
        v_PrintText &= API_AndroidPrint_Get_LeftAndRight(str_PRINT_UKUPNO, in_RacunObj.Total_Ukupno.ToString("####,##0.00")) & ";"

        v_PrintText &= API_AndroidPrint_GetFullLine() & ";"

        v_PrintText &= API_AndroidPrint_Get_3_COLUMNS(str_PRINT_POREZ_NAZIV, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_IZNOS) & ";"

        ' Prints one line per VAT row, giving its name, base and amount. The amount comes from the
        ' "PDV" column of PDV_DTable.
        Dim v_PDV_Count As Integer = in_RacunObj.PDV_DTable.Rows.Count
        Dim PDV_NAZIV As String = ""
        Dim PDV_OSNOVICA As Double = 0
        Dim PDV_IZNOS As Double = 0
        For i As Integer = 0 To v_PDV_Count - 1

            PDV_NAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(in_RacunObj.PDV_DTable.Rows(i).Item("gpdv_name"))
            PDV_OSNOVICA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.PDV_DTable.Rows(i).Item("gpdv_osnovica"))
            ' The base and amount use the same two-decimal grouped format as the total.
            PDV_IZNOS = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.PDV_DTable.Rows(i).Item("PDV"))

            v_PrintText &= API_AndroidPrint_Get_3_COLUMNS(PDV_NAZIV, PDV_OSNOVICA.ToString("####,##0.00"), _
                                                          PDV_IZNOS.ToString("####,##0.00")) & ";"
        Next

        'PNP ISPIS
        Dim v_PNP_Count As Integer = in_RacunObj.PNP_DTable.Rows.Count
        Dim PNP_NAZIV As String = ""
        Dim PNP_OSNOVICA As Double = 0
        Dim PNP_IZNOS As Double = 0
        For i As Integer = 0 To v_PNP_Count - 1

            ' Rows of PNP_DTable follow the VAT rows in the same three-column layout, with the
            ' amount read from its "PNP" column.
            PNP_NAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(in_RacunObj.PNP_DTable.Rows(i).Item("gpnp_name"))
            PNP_OSNOVICA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.PNP_DTable.Rows(i).Item("gpnp_osnovica"))
            PNP_IZNOS = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_RacunObj.PNP_DTable.Rows(i).Item("PNP"))

            v_PrintText &= API_AndroidPrint_Get_3_COLUMNS(PNP_NAZIV, PNP_OSNOVICA.ToString("####,##0.00"), _
                                                          PNP_IZNOS.ToString("####,##0.00")) & ";"
        Next

        v_PrintText &= API_AndroidPrint_GetFullLine() & ";"

        'FISKALIZACIONA KONTROLA
        v_PrintText &= str_PRINT_ZASTITNI_KOD & ";"
        v_PrintText &= in_RacunObj.Fisk_zastitni_kod & ";"

        ' The label is printed in both branches. An empty Fisk_fis_jir swaps the value for the
        ' fixed not-available text.
        If in_RacunObj.Fisk_fis_jir <> "" Then
            v_PrintText &= str_PRINT_JIR & ";"
            v_PrintText &= in_RacunObj.Fisk_fis_jir & ";"

        Else
            v_PrintText &= str_PRINT_JIR & ";"
            v_PrintText &= str_PRINT_JIR_NIJE_DOBAVLJIV & ";"
        End If

        ' One of two centred notes states whether the business is in the VAT system, chosen by the
        ' fiscal configuration flag.
        If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV Then
            v_PrintText &= API_AndroidPrint_GetTextCentered(str_PRINT_SUBJEKT_JE_U_SUSTAVU_PDVa) + ";"
        Else
            v_PrintText &= API_AndroidPrint_GetTextCentered(str_PRINT_SUBJEKT_NIJE_U_SUSTAVU_PDVa) + ";"
        End If

        v_PrintText &= API_AndroidPrint_GetTextCentered(varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_ZAVRSNI_1) + ";"
        ' The last line has no trailing ";", so splitting on ";" does not leave an empty final
        ' entry.
        v_PrintText += API_AndroidPrint_GetTextCentered(str_PRINT_FOOTER_PLAVO)

        ' The letter correction runs once over the whole text, covering item names, company data
        ' and labels alike.
        v_PrintText = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(v_PrintText)

        Return v_PrintText

    End Function

    ''' <summary>
    ''' Produces a reply with the same "BILL_DETAILS#index#number#" header, but the print lines are
    ''' a fixed notice and not the bill's contents. Only Racun_Full_Nr is read from the bill object.
    ''' </summary>
    Private Function mod_Android_Get_Racun_PrintLayout_EMPTY(in_RacunObj As cls_main_RACUN, v_Fisk_OK_Index As String) As String

        Dim v_PrintText As String = "BILL_DETAILS#"

        v_PrintText &= v_Fisk_OK_Index & "#"
        v_PrintText &= in_RacunObj.Racun_Full_Nr & "#"

        ' These fixed lines say the bill is not shown because QR printing is not supported. They
        ' still go through the letter correction below, like the full layout.
        v_PrintText &= "RAČUN ZA ISPIS NIJE PRIKAZAN!;"
        v_PrintText &= "TRENUTNA VERZIJA PROGRAMA NE;"
        v_PrintText &= "DOZVOLJAVA ISPIS RAČUNA JER NIJE;"
        v_PrintText &= "PODRŽAN ISPIS QR KODA.;"
        v_PrintText &= " ;"
        v_PrintText &= "--------------------------------;"
        v_PrintText &= " ;"
        v_PrintText &= "Blue POS      www.vendor.example;"

        v_PrintText = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(v_PrintText)

        Return v_PrintText

    End Function

#End Region

End Class
