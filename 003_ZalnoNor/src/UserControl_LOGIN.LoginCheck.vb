' Turns one typed code into a login decision by trying the checks in a fixed order and stopping at
' the first match: super-admin passwords, then an administrator row, then a waiter found by code
' or by barcode card, then the exit command, and last a customer card. Each match publishes its
' result through the shared pub_act_* fields and v_Current_RACUN. It then hands control to a
' screen-switch method on var_parentForm. The second handler opens a master form, but only while a
' debug flag is set.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid



Partial Public Class UserControl_LOGIN
    Inherits System.Windows.Forms.UserControl

    '===============================================================================================================================
    '===============================================================================================================================

    Public Sub StartOption_LOGIN()

        ' Any exception in the sequence is shown in a message box and written to the error log
        ' with a fixed code, so it is not thrown to the caller.
        Try

            ' TimerTyping is turned off before any check and is not turned back on anywhere below,
            ' so it stays off after every early exit as well.
            TimerTyping.Enabled = False

            ' Only whitespace counts as empty here. For example, "   " trims to "" and shows the
            ' timed error before any database lookup is made.
            If TextBox_password.Text.Trim = "" Then
                '==========================================================================================================================
                Dim MSG_frm As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Login_MsgBox_PasswordEmpty, Enum_MessageBox.MSG_ERROR)
                MSG_frm.ShowDialog()
                Exit Sub
            End If

            Dim login_password As String
            Dim ADMIN_TABLE_Row, KONOBAR_TABLE_Row As DataRow
            Dim varConfig_KONOBAR_PRIJAVA As cls_settings_konobar
            '==========================================================================================================================
            login_password = TextBox_password.Text.Trim
            ' The box is cleared as soon as its value is copied, so the typed code does not stay
            ' visible whatever the outcome.
            TextBox_password.Text = ""
            ' The administrator row is fetched first but used only after the super-admin check. A
            ' code that matches both the super-admin password and an administrator row therefore
            ' takes the super-admin branch.
            ADMIN_TABLE_Row = modKonobar_Get_ADMINISTRATOR_Row(login_password)
            KONOBAR_TABLE_Row = Nothing


            'Provjera prijave konobara po sifri
            'Ako konfiguracija zabranjuje login konobara SIFROM 
            'preskace i ide na BARCODE
            KONOBAR_TABLE_Row = modKonobar_Get_KONOBAR_Row_BY_SIFRA(login_password)
            ' The waiter's status picks the configuration section. A status equal to the waiter
            ' constant uses the waiter section, and any other status uses the manager section. If
            ' that section forbids login by code, the row is dropped, which lets the barcode
            ' lookup below try the same string.
            If KONOBAR_TABLE_Row IsNot Nothing Then

                Dim konobar_status As String
                konobar_status = mod_convert_data_DB_To_APP_Get_TEXT(KONOBAR_TABLE_Row("kn_status"))

                If konobar_status = str_frmKonobar_Status_KONOBAR Then
                    varConfig_KONOBAR_PRIJAVA = varConfig_KONOBARSKI_DIO
                Else
                    varConfig_KONOBAR_PRIJAVA = varConfig_VODITELJSKI_DIO
                End If

                If varConfig_KONOBAR_PRIJAVA.var_CONFIG_Konobar_LOGIN_SIFRA = False Then
                    KONOBAR_TABLE_Row = Nothing
                End If
            End If


            'Provjera prijave konobara po kartici fidelity
            'Ako konfiguracija zabranjuje login konobara KARTICOM
            'preskace i ide na BARCODE
            If KONOBAR_TABLE_Row Is Nothing Then
                ' This runs only when the code lookup gave no usable row. For example, if the
                ' waiter's section forbids code login but allows card login, a string stored as
                ' that waiter's barcode is matched here.
                KONOBAR_TABLE_Row = modKonobar_Get_KONOBAR_Row_BY_BAR_CODE(login_password)
                If KONOBAR_TABLE_Row IsNot Nothing Then

                    Dim konobar_status As String
                    konobar_status = mod_convert_data_DB_To_APP_Get_TEXT(KONOBAR_TABLE_Row("kn_status"))

                    If konobar_status = str_frmKonobar_Status_KONOBAR Then
                        varConfig_KONOBAR_PRIJAVA = varConfig_KONOBARSKI_DIO
                    Else
                        varConfig_KONOBAR_PRIJAVA = varConfig_VODITELJSKI_DIO
                    End If

                    ' The same status rule applies as above, but this time the card-login flag
                    ' decides whether the row is kept.
                    If varConfig_KONOBAR_PRIJAVA.var_CONFIG_Konobar_LOGIN_KARTICE = False Then
                        KONOBAR_TABLE_Row = Nothing
                    End If

                End If
            End If


            'Passworde provjerava, delegira akcije na ostale usercontrole
            '==========================================================================================================================

            'ako je password ADMIN
            If login_password = str_CONFIG_SUPER_ADMIN_Password Or login_password = mod_public_Get_CalculatedCurrentAdminPassword() Then

                ' Either the configured super-admin password or the calculated admin password is
                ' accepted. Waiter ID -1 and admin ID 0 mark the session as super admin with no
                ' waiter.
                pub_act_Konobar_ID = -1
                pub_act_Konobar_Name = ""
                pub_act_Admin_ID = 0 'SUPER ADMIN
                pub_act_Admin_Name = "SUPERADMIN"

                ' Opens the control centre. The single beep plays only when the card sound setting
                ' is on, which holds for every successful branch below.
                var_parentForm.UC_BPOS_START___KONTROLNI_CENTAR()
                If varConfig_KARTICA_KONOBAR.Kartica_SoundSignal Then mod_Audio_PLAY_BEEP_X_1()

                Exit Sub
            End If

            ' This branch is reached only when the code is neither super-admin password, so the
            ' administrator row is what grants access here.
            If ADMIN_TABLE_Row IsNot Nothing Then

                'Ako je modul u NEABLE vrijednosti onda pusti ALARM(Closed)
                If varConfig_MASTER.v_master_Index_DUGOVANJE = 3 Or varConfig_MASTER.v_master_Index_DUGOVANJE = 4 Then
                    ' When the master debt index is 3 or 4, an administrator login is refused and
                    ' no session field is changed. The super-admin branch above has already
                    ' exited, so this check does not apply to it.
                    Dim msg As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_UC_Konobar_MsgBox_AkcijaNijeDozvoljena_OgraniceniModRada, Enum_MessageBox.MSG_ERROR)
                    msg.ShowDialog()
                    Exit Sub
                End If

                pub_act_Konobar_ID = -1
                pub_act_Konobar_Name = ""
                ' The admin ID comes from the row, while the waiter fields are set to -1 and
                ' empty, so an admin session can be told apart from a waiter one.
                pub_act_Admin_ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ADMIN_TABLE_Row.Item("adm_id_pk")))
                pub_act_Admin_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ADMIN_TABLE_Row.Item("adm_name"))

                var_parentForm.UC_BPOS_START___KONTROLNI_CENTAR()
                If varConfig_KARTICA_KONOBAR.Kartica_SoundSignal Then mod_Audio_PLAY_BEEP_X_1()

                Exit Sub
            End If

            'Testira osobu po sifri, ako se dobiva podatak ispravlja se
            'login_password(radi se o BAR CODE)
            'Ovaj test mora biti ispod testa pravog passworda
            If KONOBAR_TABLE_Row IsNot Nothing Then
                'Podaci su TOTALNO korektni
                pub_act_Konobar_ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(KONOBAR_TABLE_Row.Item("kn_id_pk")))
                ' The waiter fields are filled and the admin fields cleared, the reverse of the
                ' admin branches.
                pub_act_Konobar_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(KONOBAR_TABLE_Row.Item("kn_name"))

                pub_act_Admin_ID = -1
                pub_act_Admin_Name = ""

                ' The same waiter data is copied onto the shared current bill, which is what the
                ' screens opened below receive.
                v_Current_RACUN.Konobar_ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(KONOBAR_TABLE_Row.Item("kn_id_pk")))
                v_Current_RACUN.Konobar_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(KONOBAR_TABLE_Row.Item("kn_name"))
                v_Current_RACUN.Konobar_OIB = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(KONOBAR_TABLE_Row.Item("kn_oib"))
                v_Current_RACUN.Konobar_Oznaka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(KONOBAR_TABLE_Row.Item("kn_oznaka"))
                v_Current_RACUN.Konobar_Status = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(KONOBAR_TABLE_Row.Item("kn_status"))

                ' Here the stored status is upper-cased before it is compared. The chosen section
                ' is kept in varConfig_KONOBAR_VODITELJ_USED for the rest of the waiter session.
                If v_Current_RACUN.Konobar_Status.ToUpper = str_frmKonobar_Status_KONOBAR Then
                    varConfig_KONOBAR_VODITELJ_USED = varConfig_KONOBARSKI_DIO
                Else
                    varConfig_KONOBAR_VODITELJ_USED = varConfig_VODITELJSKI_DIO
                End If

                'UBACUJE STOLOVE
                '=========================================================================
                If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True Then

                    ' When tables are licensed, the waiter goes straight to the table screen. The
                    ' bill is initialised in this method only when tables are not used.
                    var_parentForm.UC_BPOS_START___STOLOVI(v_Current_RACUN)
                    If varConfig_KARTICA_KONOBAR.Kartica_SoundSignal Then mod_Audio_PLAY_BEEP_X_1()

                Else

                    Dim varReturnType As cls_main_RACUN_Init
                    ' The result describes two bills: Use_after and ID_after for the bill to work
                    ' on, and Use_before, ID_before and Kon_ID_before for a bill that is already
                    ' open.
                    varReturnType = var_DatabaseObject.DBase_Konobar_INIT_KONOBAR(v_Current_RACUN.Konobar_ID)

                    ' Use_after being true is the normal path. The bill ID, the note, the item
                    ' table and its default view are loaded before the waiter screen opens.
                    If varReturnType.Use_after = True Then
                        'NEMA NEPOZNATIH GRESAKA

                        v_Current_RACUN.ID = varReturnType.ID_after
                        v_Current_RACUN.Napomena = varReturnType.Napomena_before
                        v_Current_RACUN.Stavke_DTable = varReturnType.StavkeRacunaDTable
                        ' The view is taken from the table assigned on the previous line, so these
                        ' two assignments must stay in this order.
                        v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView
                        var_parentForm.UC_BPOS_START___KONOBAR(v_Current_RACUN)

                        If varConfig_KARTICA_KONOBAR.Kartica_SoundSignal Then mod_Audio_PLAY_BEEP_X_1()

                    Else
                        ' A bill that is already open stops the login with an error unless
                        ' automatic release of open bills is enabled in the basic work settings.
                        If varReturnType.Use_before = True Then

                            If varConfig_RAD_OSNOVNO.varConfig_KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA = False Then
                                Dim MSG_frm As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill, Enum_MessageBox.MSG_ERROR)
                                MSG_frm.ShowDialog()
                                Exit Sub
                            End If

                            ' With automatic release on, the earlier bill's header is updated
                            ' using ID_before, False, Kon_ID_before and -1 before the login goes
                            ' on.
                            Dim iResult As Integer = var_DatabaseObject _
                            .DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(varReturnType.ID_before, False, varReturnType.Kon_ID_before, -1)

                            'ponistava upravo kreirani racun
                            varReturnType.Use_before = False

                            ' The current bill then takes ID_after and the item table, together
                            ' with the note from the earlier bill, in the same steps as the normal
                            ' path.
                            v_Current_RACUN.ID = varReturnType.ID_after
                            v_Current_RACUN.Napomena = varReturnType.Napomena_before
                            v_Current_RACUN.Stavke_DTable = varReturnType.StavkeRacunaDTable
                            v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView
                            var_parentForm.UC_BPOS_START___KONOBAR(v_Current_RACUN)

                            If varConfig_KARTICA_KONOBAR.Kartica_SoundSignal Then mod_Audio_PLAY_BEEP_X_1()

                        Else
                            ' When neither flag is true, the result is treated as an unexpected
                            ' initialisation error and the login ends.
                            Dim MSG_frm As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_InitTable_UnespectedError, Enum_MessageBox.MSG_ERROR)
                            MSG_frm.ShowDialog()
                            Exit Sub
                        End If
                    End If

                End If

                ' Every waiter outcome ends here. The exit command and the customer card checks
                ' are reached only when no administrator or waiter matched.
                Exit Sub
            End If

            'UC_BPOS_Izlaz_IZLAZ_Control
            If login_password.ToUpper = varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_NAREDBA_IZLAZ.ToUpper Then
                If mod_exit_function_ASK() = Windows.Forms.DialogResult.OK Then
                    ' Refresh and DoEvents let the control repaint after the confirmation dialog
                    ' closes and before the exit routine runs.
                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()
                    mod_exit_EXIT_BluePOS(var_parentForm)
                End If
                Exit Sub
            End If


            'Kartica je dio fidelity
            'Provjerava da li je validan fidelity
            'Ispisuje sve konzumacije
            If varConfig_RAD_KONZUMACIJE.varConfig_INFO_LOGIN_EKRAN = True Then

                ' With the login info setting on, the code is tried as a customer card. If a
                ' customer is found, their open consumptions are shown read-only.
                Dim TabelaRow As cls_osn_OSOBA_Item
                '================================================================================================================================================
                TabelaRow = var_DatabaseObject.DBase_Get_NARUCITELJ_BY_KARTICA(login_password)
                ' If no customer matches, the method ends without a message or beep. The
                ' wrong-password message is shown only when the info setting is off.
                If TabelaRow IsNot Nothing Then

                    'Moze biti vise konzumacija za JEDNOG NARUCITELJA
                    '===============================================================================================
                    Dim QueryObjekt As cls_man_KONZUMACIJA_Query
                    QueryObjekt = New cls_man_KONZUMACIJA_Query
                    QueryObjekt.var_UseNarucitelj_ID = TabelaRow.ID
                    QueryObjekt.var_UseNarucitelj_Name = TabelaRow.Naziv
                    ' Filter index 1, together with the open-consumptions description, limits the
                    ' query to that customer's open consumptions.
                    QueryObjekt.var_Filter_Index = 1 'OTVORENE_KONZUMACIJE
                    QueryObjekt.var_Filter_Description = str_OTVORENE_KONZUMACIJE


                    Dim KonzumacijeList As cls_man_KONZUMACIJA_List
                    KonzumacijeList = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(QueryObjekt)

                    'Definira Sadrzaj Racuna
                    '===============================================================================================
                    Dim currentRacun As cls_main_RACUN
                    'Dodaje Kupca
                    '===============================================================================================
                    currentRacun = New cls_main_RACUN

                    ' The waiter fields are copied from v_Current_RACUN as earlier logins left it,
                    ' because no waiter matched in this call.
                    currentRacun.Konobar_ID = v_Current_RACUN.Konobar_ID
                    currentRacun.Konobar_Name = v_Current_RACUN.Konobar_Name
                    currentRacun.Konobar_OIB = v_Current_RACUN.Konobar_OIB
                    currentRacun.Konobar_Oznaka = v_Current_RACUN.Konobar_Oznaka
                    currentRacun.Konobar_Status = v_Current_RACUN.Konobar_Status
                    ' The register ID and name come from the register settings, so the bill is
                    ' tied to this till.
                    currentRacun.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
                    currentRacun.Kasa_Name = varConfig_KASA_INFO.Kasa_Name

                    ' The customer's name, address, place, note and OIB are copied from the card
                    ' lookup result into the bill's customer fields.
                    currentRacun.Racun_Narucitelj_ID = TabelaRow.ID
                    currentRacun.Racun_Narucitelj_Name = TabelaRow.Naziv
                    currentRacun.Racun_Narucitelj_Adresa = TabelaRow.Adresa
                    currentRacun.Racun_Narucitelj_Mjesto = TabelaRow.Mjesto
                    currentRacun.Racun_Narucitelj_Napomena = TabelaRow.Zabiljeska
                    currentRacun.Racun_Narucitelj_OIB = TabelaRow.OIB

                    'Zaglavlje ima STOLOVE, a Stavke ima GOSTIJU
                    '===============================================================================================
                    Dim KonzumacijaNaplata As cls_man_KONZUMACIJA_Naplata = New cls_man_KONZUMACIJA_Naplata(currentRacun, KonzumacijeList)
                    '===============================================================================================
                    Dim MainForm_brojaca As New frm_Manag_KONZUMACIJA_Naplata(Enum_DialogMode.VIEW_READONLY)
                    '===============================================================================================
                    MainForm_brojaca.SetData(KonzumacijaNaplata)
                    ' The form is modal and read-only, and the login ends once it closes.
                    MainForm_brojaca.ShowDialog()

                    Exit Sub
                End If

            Else

                '==========================================================================================================================

                If varConfig_KARTICA_KONOBAR.Kartica_SoundSignal Then mod_Audio_PLAY_BEEP_X_3()

                ' This is reached only when the info setting is off. Three beeps, instead of the
                ' single success beep, signal the failed login.
                Dim MSG_frm As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Login_MsgBox_PasswordNotCorrect, Enum_MessageBox.MSG_ERROR)
                MSG_frm.ShowDialog()
                TextBox_password.Text = ""
                '===============================================================================================

            End If


        Catch ex As Exception

            ' The message is shown before the full exception is logged, so the user sees the error
            ' even if logging fails.
            Dim MSG_frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSG_frm.ShowDialog()

            'LOG ERROR
            mod_log_ErrorFileWrite("10100037" + vbNewLine + ex.ToString())
        End Try

    End Sub

    '===============================================================================================================================
    '===============================================================================================================================
    Private Sub btn_master_Click(sender As Object, e As EventArgs) Handles btn_master.Click
        ' The empty catch keeps any error from the master form from reaching the user.
        Try

            ' The master form opens modally only while v_master_DEBUG_ACTIVE is set; otherwise the
            ' click does nothing.
            If v_master_DEBUG_ACTIVE Then
                '======================================================================
                memFrm_Master.ShowDialog()

            End If

        Catch ex As Exception
            'OVO POTISKUJEM ZBOG STARTUP A
        End Try
    End Sub

End Class
