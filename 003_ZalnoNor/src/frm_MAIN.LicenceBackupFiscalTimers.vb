' Runs the main form's periodic background jobs: automatic licence registration, licence-expiry
' warnings, scheduled CSV backups and the count of unfiscalized receipts, plus display of
' fiscalization status and remote messages. Each job is driven by its own timer or worker and
' records progress in shared configuration objects that are serialized to files in the application
' directory. Auto-registration reads a pending licence index from the master config and, on
' success, rebuilds the main and work licences, then resets the master config so the request is
' not repeated. The unfiscalized count is fetched on a BackgroundWorker thread and handed to the
' UI thread through a shared field.
Imports System.ComponentModel
Imports System.Threading

Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called on every tick until the timer is disabled. It leaves the timer running for the
    ''' retryable registration outcomes, so those are attempted again on the next tick.
    ''' </summary>
    Private Sub Timer_AutoRegistration_Tick(sender As Object, e As EventArgs) Handles Timer_AutoRegistration.Tick
        Try
            ' The flag blocks re-entry while a tick is still running. Every exit path below clears
            ' it again, including the Catch block, so that a later tick is not locked out.
            If Flag_Is_AutoRegistration_Active Then Exit Sub
            Flag_Is_AutoRegistration_Active = True

            ' No registration is attempted while receipts are being closed. The tick returns and
            ' tries again next time.
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO Then
                Flag_Is_AutoRegistration_Active = False
                Exit Sub
            End If

            ' When the login, admin or table screen is visible, registration may proceed. On any
            ' other screen, the PC or touch waiter screen is checked, and an open bill with at
            ' least one item postpones registration.
            If memfrm_frmMain.UC_Login.Visible Then
                'ok
            ElseIf memfrm_frmMain.UC_Admin.Visible Then
                'ok
            ElseIf memfrm_frmMain.UC_Stol.Visible Then
                'ok
            Else

                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    If memfrm_frmMain.UC_Konobar.v_Current_RACUN IsNot Nothing Then
                        If memfrm_frmMain.UC_Konobar.v_Current_RACUN.Stavke_DView.Count <> 0 Then
                            Flag_Is_AutoRegistration_Active = False
                            Exit Sub
                        End If
                    End If
                Else
                    If memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN IsNot Nothing Then
                        If memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN.Stavke_DView.Count <> 0 Then
                            Flag_Is_AutoRegistration_Active = False
                            Exit Sub
                        End If
                    End If
                End If


            End If


            ' The pending index chooses the action. With 0, the request is cleared and the timer
            ' stops. With 1, the activation code is also cleared and the program exits. With 10,
            ' 11 or 12, a licence is registered. Any other value is treated like 0.
            If varConfig_MASTER.v_master_Index_LICENCA = 0 Then
                varConfig_MASTER.v_master_Index_LICENCA = -1
                varConfig_MASTER.v_master_Var_DATE_LIC_START = Nothing
                varConfig_MASTER.v_master_Var_DATE_LIC_END = Nothing
                modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)
                Flag_Is_AutoRegistration_Active = False
                Timer_AutoRegistration.Enabled = False
            ElseIf varConfig_MASTER.v_master_Index_LICENCA = 1 Then
                varConfig_MASTER.v_master_Index_LICENCA = -1
                varConfig_MASTER.v_master_Var_DATE_LIC_START = Nothing
                varConfig_MASTER.v_master_Var_DATE_LIC_END = Nothing
                modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)

                varConfig_LICENCE_MAIN.var_MAIN_ACTIVATION_CODE = ""
                modFile_SaveObject_Serialized(varConfig_LICENCE_MAIN, app_directory & "\" & str_CONFIG_FILE_NAME_Licence)

                ' After both files are saved, the End statement that follows terminates the whole
                ' process. Saving first means the cleared state is what the next start reads.
                Flag_Is_AutoRegistration_Active = False
                Timer_AutoRegistration.Enabled = False
                End
            ElseIf varConfig_MASTER.v_master_Index_LICENCA = 10 Or varConfig_MASTER.v_master_Index_LICENCA = 11 Or varConfig_MASTER.v_master_Index_LICENCA = 12 Then

                ' The new licence starts as a clone of the current main licence, so fields not set
                ' below carry over. It links back to the current licence through its ID, and -1
                ' marks that no next licence exists yet.
                Dim NewLicence = mod_lic_Get_LICENCE_Clone(varConfig_LICENCE_MAIN)

                NewLicence.var_MAIN_REGISTRATION_DATE = Now()
                NewLicence.var_LIC_SOURCE = str_AUTO
                NewLicence.var_LIC_ID_PREVIOUS = varConfig_LICENCE_MAIN.v_ID
                NewLicence.var_LIC_ID_NEXT = -1

                Select Case varConfig_MASTER.v_master_Index_LICENCA
                    Case 10 'TRAJNO
                        NewLicence.var_LIC_TYPE_ENUM = Enum_Lic_Type.TRAJNO
                        NewLicence.var_LIC_TYPE_TEXT = str_TRAJNO
                        ' A licence of type TRAJNO carries no start or end date, which is why
                        ' TimerLicence_Tick never checks expiry for it.
                        NewLicence.var_LIC_DATE_START = Nothing
                        NewLicence.var_LIC_DATE_END = Nothing
                    Case 11 'SEZONSKI
                        NewLicence.var_LIC_TYPE_ENUM = Enum_Lic_Type.SEZONSKI
                        NewLicence.var_LIC_TYPE_TEXT = str_SEZONSKI
                        ' Dates for SEZONSKI and NAJAM come from v_master_Result_Obj, the last
                        ' server response, not from varConfig_MASTER.
                        NewLicence.var_LIC_DATE_START = v_master_Result_Obj.v_master_Var_DATE_LIC_START
                        NewLicence.var_LIC_DATE_END = v_master_Result_Obj.v_master_Var_DATE_LIC_END
                    Case 12 'NAJAM
                        NewLicence.var_LIC_TYPE_ENUM = Enum_Lic_Type.NAJAM
                        NewLicence.var_LIC_TYPE_TEXT = str_NAJAM
                        NewLicence.var_LIC_DATE_START = v_master_Result_Obj.v_master_Var_DATE_LIC_START
                        NewLicence.var_LIC_DATE_END = v_master_Result_Obj.v_master_Var_DATE_LIC_END
                End Select

                ' The wait form is used only as a worker object. Its registration routine is
                ' called directly on this thread, so the tick blocks until ResObj holds the
                ' result.
                Dim res_Registration_Object = New frm_Pub_WAIT_BW_MAIN
                res_Registration_Object.enum_IndexDBAction = Enum_DB_Wait.REGISTRACIJA
                res_Registration_Object.ArgumentObj_1 = NewLicence
                res_Registration_Object.bw_main_Subwork_R_E_G_I_S_T_R_A_C_I_J_A()

                Dim v_RegistrationResultObject As cls_master_REGISTRATION_RESULT = res_Registration_Object.ResObj

                Select Case v_RegistrationResultObject.RegError_Enum

                    Case REGISTRATION_RESULT.REGISTRATION_OK

                        mod_clock_Save_Current_TIME()

                        ' The server returns the licence ID, the distributor details and the
                        ' activation code. These are copied into the new licence, which is then
                        ' marked active.
                        NewLicence.v_ID = v_RegistrationResultObject.res_Licence_ID
                        NewLicence.var_Distributer_ID = v_RegistrationResultObject.res_Administrator_ID
                        NewLicence.var_Distributer_Osoba = v_RegistrationResultObject.res_Administrator_Name
                        NewLicence.var_Distributer_Tvrtka = v_RegistrationResultObject.res_Administrator_Tvrtka
                        NewLicence.var_Distributer_OIB = v_RegistrationResultObject.res_Administrator_OIB
                        NewLicence.var_MAIN_ACTIVATION_CODE = v_RegistrationResultObject.ActivationCode
                        NewLicence.var_PROGRAM_STATUS_ENUM = Enum_PROGRAM_STATUS.AKTIVNO
                        NewLicence.var_PROGRAM_STATUS_TEXT = str_AKTIVNO

                        ' The new licence replaces the in-memory main licence before validation.
                        ' If mod_lic_Is_licence_OK fails, it stays in memory but is not saved, and
                        ' the master request is not reset.
                        varConfig_LICENCE_MAIN = NewLicence
                        If mod_lic_Is_licence_OK(varConfig_LICENCE_MAIN) Then

                            modFile_SaveObject_Serialized(varConfig_LICENCE_MAIN, app_directory & "\" & str_CONFIG_FILE_NAME_Licence)

                            ' With KNJIGOVODSTVO, only the activation code, registration date,
                            ' program type and distributor OIB are copied into the work licence,
                            ' and the Android server option is turned off. Every other user type
                            ' gets a full clone of the main licence.
                            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                                varConfig_LICENCE_WORK.var_MAIN_ACTIVATION_CODE = varConfig_LICENCE_MAIN.var_MAIN_ACTIVATION_CODE
                                varConfig_LICENCE_WORK.var_MAIN_REGISTRATION_DATE = varConfig_LICENCE_MAIN.var_MAIN_REGISTRATION_DATE

                                varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = varConfig_LICENCE_MAIN.var_PROGRAM_TYPE_ENUM
                                varConfig_LICENCE_WORK.var_PROGRAM_USE_ANDROID_SERVER = False
                                varConfig_LICENCE_WORK.var_Distributer_OIB = varConfig_LICENCE_MAIN.var_Distributer_OIB

                            Else
                                varConfig_LICENCE_WORK = mod_lic_Get_LICENCE_Clone(varConfig_LICENCE_MAIN)
                            End If


                            ' TRAJNO stops the expiry timer and hides the warnings. The dated
                            ' types run one expiry check straight away and then enable the timer
                            ' for later checks.
                            Select Case varConfig_LICENCE_MAIN.var_LIC_TYPE_ENUM
                                Case Enum_Lic_Type.TRAJNO
                                    memfrm_frmMain.TimerLicence.Enabled = False
                                    memfrm_frmMain.UC_Admin.LicenceWarning_HIDE()
                                    memfrm_frmMain.UC_Login.LicenceWarning_HIDE()

                                Case Enum_Lic_Type.SEZONSKI

                                    memfrm_frmMain.TimerLicence_Tick(Nothing, Nothing)
                                    memfrm_frmMain.TimerLicence.Enabled = True

                                Case Enum_Lic_Type.NAJAM

                                    memfrm_frmMain.TimerLicence_Tick(Nothing, Nothing)
                                    memfrm_frmMain.TimerLicence.Enabled = True

                            End Select

                            ' A fresh master object with cleared dates is saved, so the consumed
                            ' registration request is not picked up again on the next tick or
                            ' start.
                            varConfig_MASTER = New cls_settings_master
                            varConfig_MASTER.v_master_Var_DATE_LIC_START = Nothing
                            varConfig_MASTER.v_master_Var_DATE_LIC_END = Nothing
                            modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)

                        End If

                        ' These refresh steps run even when the licence check failed. The server
                        ' is pinged again only when v_master_SEND_PING_TO_SERVER is set.
                        memFrm_Master.Display_MASTER_SETTINGS()
                        memfrm_frmMain.TimerLicence_Tick(Nothing, Nothing)

                        If v_master_SEND_PING_TO_SERVER Then
                            v_master_Result_Obj = mod_master_Get_Server_Response_MASTER()
                        End If

                        Flag_Is_AutoRegistration_Active = False
                        Timer_AutoRegistration.Enabled = False

                    ' For this result and the two that follow, only the flag is released. The
                    ' timer keeps running, so registration is tried again on the next tick.
                    Case REGISTRATION_RESULT.PROGRAM_ALREADY_ACTIVE

                        Flag_Is_AutoRegistration_Active = False
                    Case REGISTRATION_RESULT.ACTIVITION_CODE_DOESNT_EXISTS

                        Flag_Is_AutoRegistration_Active = False
                    Case REGISTRATION_RESULT.ACTIVATION_CODE_ALREADY_ACTIVE

                        Flag_Is_AutoRegistration_Active = False

                    ' A deleted activation code clears the code, resets the master config, saves
                    ' both files and then terminates the program through the End statement.
                    Case REGISTRATION_RESULT.ACTIVATION_CODE_DELETED
                        Flag_Is_AutoRegistration_Active = False
                        Timer_AutoRegistration.Enabled = False

                        varConfig_LICENCE_MAIN.var_MAIN_ACTIVATION_CODE = ""
                        modFile_SaveObject_Serialized(varConfig_LICENCE_MAIN, app_directory & "\" & str_CONFIG_FILE_NAME_Licence)

                        varConfig_MASTER = New cls_settings_master
                        modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)
                        End

                End Select

            Else

                ' An index not listed above, for example -1 after an earlier reset, is cleared
                ' again and the timer stops.
                varConfig_MASTER.v_master_Index_LICENCA = -1
                varConfig_MASTER.v_master_Var_DATE_LIC_START = Nothing
                varConfig_MASTER.v_master_Var_DATE_LIC_END = Nothing
                modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)
                Flag_Is_AutoRegistration_Active = False
                Timer_AutoRegistration.Enabled = False
            End If

        Catch ex As Exception
            Flag_Is_AutoRegistration_Active = False
            ' The leading number tags the log entry, which makes its source recognizable in the
            ' error file.
            mod_log_ErrorFileWrite("500248876" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' A backup starts once the interval, given in hours, has passed since the last one. For
    ''' example, with the last archive at 08:00 and an interval of 24, the first tick after 08:00
    ''' the next day starts a backup.
    ''' </summary>
    Private Sub TimerBackup_CSV_Tick(sender As Object, e As EventArgs) Handles TimerBackup_CSV.Tick
        Try
            If varConfig_WORK_VARIABLES.var_Work_LAST_CSV_ARCHIVE.AddHours(varConfig_CSV_BACKUP.CSV_Backup_INTERVAL) < Now Then
                ' The backup runs on its own thread so the UI does not wait. The timestamp is
                ' written as soon as the thread starts, whatever the backup's outcome, so later
                ' ticks do not start a second run.
                Dim thr_Backup_CSV_Background = New Thread(AddressOf StartOption_CSV_BACKUP_CREATE_BACKGROUND)
                thr_Backup_CSV_Background.Start()

                varConfig_WORK_VARIABLES.var_Work_LAST_CSV_ARCHIVE = Now
                modFile_SaveObject_Serialized(varConfig_WORK_VARIABLES, app_directory & "\" & str_CONFIG_FILE_NAME_WorkVariables)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on the thread started by TimerBackup_CSV_Tick. Any exception ends the thread silently,
    ''' and no log entry is written.
    ''' </summary>
    Public Sub StartOption_CSV_BACKUP_CREATE_BACKGROUND()
        Try

            var_BackRest_Cur_BluePOS_TYPE = str_UGOSTITELJSTVO


            ' The progress form is created only to reach its export routine. With
            ' Is_BW_InBackground set, the export is called directly on this thread, and the string
            ' it returns is passed on to the backup save.
            Dim BackRest_CSV_Object = New frm_Dbase_BACKUP_CSV_PROGRESS(Enum_DB_Wait_With_Progress.KALKULACIJA_ARTIKALA, "KREIRANJE ZIP DATOTEKE U TIJEKU...", var_Config_DBASE)

            BackRest_CSV_Object.Is_BW_InBackground = True
            Dim res As String = BackRest_CSV_Object.bw_main_DoWork_CSV_BACKREST_CSV_EXPORT(var_Config_DBASE)

            mod_backup_restore_csv_SAVE_XML_BACKUP(res)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Also called directly, with Nothing arguments, after registration, so the warning is
    ''' refreshed without waiting for the interval.
    ''' </summary>
    Sub TimerLicence_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerLicence.Tick
        Try


            ' Once a licence is archived, only the archive warning is shown, whatever the licence
            ' type.
            If varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_ENUM = Enum_PROGRAM_STATUS.ARHIVA Then

                UC_Admin.LicenceWarning_SHOW(str_BLUE_POS_STATUS_ARHIVA)
                UC_Login.LicenceWarning_SHOW(str_BLUE_POS_STATUS_ARHIVA)

            Else

                ' Only SEZONSKI and NAJAM licences have an end date. For TRAJNO, nothing is shown
                ' or hidden here.
                If varConfig_LICENCE_MAIN.var_LIC_TYPE_ENUM = Enum_Lic_Type.SEZONSKI _
                    Or varConfig_LICENCE_MAIN.var_LIC_TYPE_ENUM = Enum_Lic_Type.NAJAM Then

                    ' span is the time from now until the licence end date, and it becomes
                    ' negative once that date has passed. An empty formatted string is shown as
                    ' "...".
                    Dim span As TimeSpan = mod_public_Get_TimeSpan(Now, varConfig_LICENCE_MAIN.var_LIC_DATE_END)

                    Dim Time_str As String = mod_public_Get_TimeSpanString(span)

                    If Time_str = "" Then Time_str = "..."

                    ' On expiry, the licence is switched to archive status and saved. The timer is
                    ' also disabled, so this happens once per run.
                    If span.TotalMinutes < 0.0 Then

                        varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_ENUM = Enum_PROGRAM_STATUS.ARHIVA
                        varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT = mod_LANGUAGE_NEW.str_ARHIVA

                        'Spremanje postavki
                        modFile_SaveObject_Serialized(varConfig_LICENCE_MAIN, app_directory & "\" & str_CONFIG_FILE_NAME_Licence)
                        TimerLicence.Enabled = False

                        UC_Admin.LicenceWarning_SHOW(str_BLUE_POS_STATUS_ARHIVA)
                        UC_Login.LicenceWarning_SHOW(str_BLUE_POS_STATUS_ARHIVA)

                    Else
                        ' Days is the whole-day part of the span. For example, 9 days and 23 hours
                        ' left gives 9, which shows the countdown. 10 days and 1 hour gives 10,
                        ' which hides it.
                        If span.Days < 10 Then
                            Dim BlueLbl_TEXT As String = str_frmStartup_Lbl_LIC_EXPIRE & " " & Time_str
                            UC_Admin.LicenceWarning_SHOW(BlueLbl_TEXT)
                            UC_Login.LicenceWarning_SHOW(BlueLbl_TEXT)

                        Else
                            UC_Admin.LicenceWarning_HIDE()
                            UC_Login.LicenceWarning_HIDE()
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10304008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Can be called from any thread. BeginInvoke queues the dialog onto the form's UI thread and
    ''' returns without waiting for it to close.
    ''' </summary>
    Public Sub Remote_MESSAGE(ByVal MessageText As String)

        Try

            Me.BeginInvoke(New Del_StartRemoteMessage(AddressOf Remote_MESSAGE_DELEGATE), MessageText)

        Catch ex As Exception

            mod_log_ErrorFileWrite("4000994306003" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through BeginInvoke. ShowDialog blocks further UI work until the user
    ''' closes the message.
    ''' </summary>
    Public Sub Remote_MESSAGE_DELEGATE(ByVal MessageText As String)

        Try
            Dim MSGObj = New frm_Service_Info_PORUKA(MessageText)
            MSGObj.ShowDialog()

        Catch ex As Exception

            mod_log_ErrorFileWrite("4000754306003" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Private Sub TimerNefiskalRacuni_Tick(sender As Object, e As EventArgs) Handles TimerNefiskalRacuni.Tick
        Try
            StartAction_BrojNefiskaliziranihRacuna()
        Catch ex As Exception
            mod_log_ErrorFileWrite("1230305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' If the worker is still busy from an earlier tick, RunWorkerAsync throws. That tick's request
    ''' is then only logged, and the running query finishes as usual.
    ''' </summary>
    Sub StartAction_BrojNefiskaliziranihRacuna()
        Try

            bw_main.RunWorkerAsync()

        Catch ex As Exception
            mod_log_ErrorFileWrite("1260305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread and touches no controls. The result goes into the shared
    ''' CurObj_NepotpisaniRacuni_Info field, which RunWorkerCompleted reads on the UI thread. If the
    ''' query throws, the field keeps its previous value.
    ''' </summary>
    Private Sub bw_main_DoWork(sender As Object, e As DoWorkEventArgs) Handles bw_main.DoWork

        Try

            CurObj_NepotpisaniRacuni_Info = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_NEPOTPISANI_INFO()

        Catch ex As Exception
            mod_log_ErrorFileWrite("1270305" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try

            Display_Nefiskalizirani_racuni_Info(CurObj_NepotpisaniRacuni_Info)

        Catch ex As Exception
            mod_log_ErrorFileWrite("1280305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The warning dialog is shown at most once while unfiscalized items persist.
    ''' Flag_Nefisk_racuni_WARNING_MsgBox records that it was shown, and it is cleared whenever a
    ''' branch finds the condition gone.
    ''' </summary>
    Sub Display_Nefiskalizirani_racuni_Info(ByVal inObj As cls_fis_NEPOTPISANI_RACUNI_INFO)

        Try

            UC_Admin.SetNefiskaliziraniRacuniInfo(inObj)
            UC_Login.SetNefiskaliziraniRacuniInfo(inObj)


            ' Any program type other than PC is handled as the touch screen here.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UC_Konobar.SetNefiskaliziraniRacuniInfo(inObj)
            Else
                varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH
                UC_Konobar_TOUCH.SetNefiskaliziraniRacuniInfo(inObj)
            End If

            If inObj.Nepotpisani_Racuni_COUNT <> 0 Then


                ' If the oldest unfiscalized receipt is under 40 hours old, the tip values decide
                ' the outcome. A warning follows only when unfiscalized tips exist and their age
                ' has reached PubVar_NEFISK_RACUNI_COUNT_SATI_POPUP.
                If inObj.Nepotpisani_Racuni_TOP_Sati_Razlika < 40 Then

                    If inObj.Nepotpisane_Napojnice_COUNT <> 0 Then

                        If inObj.Nepotpisane_Napojnice_TOP_Sati_Razlika < PubVar_NEFISK_RACUNI_COUNT_SATI_POPUP Then
                            Flag_Nefisk_racuni_WARNING_MsgBox = False

                        Else

                            If Flag_Nefisk_racuni_WARNING_MsgBox = False Then

                                Flag_Nefisk_racuni_WARNING_MsgBox = True

                                ' The flag is set for every user type, but the dialog itself is
                                ' shown only for BLAGAJNA.
                                If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                                    Dim MsgBoxObj = New frm_Pub_MESSAGEBOX("UPOZORENJE!!! Postoje izlazni računi ili napojnice koji nisu fiskalizirani više od 40 sati. Provjerite svoju internet vezu i obavite postupak naknadne fiskalizacije. Ukoliko niste u mogućnosti obaviti postupak fiskalizacije, kontaktirajte održavatelja Blue POS programa.", Enum_MessageBox.MSG_ERROR)
                                    MsgBoxObj.ShowDialog()
                                End If


                            End If

                        End If

                    Else

                        Flag_Nefisk_racuni_WARNING_MsgBox = False

                    End If

                Else

                    ' At 40 hours or more, the warning is raised. For example, at 45 hours with
                    ' the flag clear, the dialog is shown and the flag is set, so the next tick at
                    ' 46 hours shows nothing.
                    If Flag_Nefisk_racuni_WARNING_MsgBox = False Then

                        Flag_Nefisk_racuni_WARNING_MsgBox = True

                        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                            Dim MsgBoxObj = New frm_Pub_MESSAGEBOX("UPOZORENJE!!! Postoje izlazni računi ili napojnice koji nisu fiskalizirani više od 40 sati. Provjerite svoju internet vezu i obavite postupak naknadne fiskalizacije. Ukoliko niste u mogućnosti obaviti postupak fiskalizacije, kontaktirajte održavatelja Blue POS programa.", Enum_MessageBox.MSG_ERROR)
                            MsgBoxObj.ShowDialog()
                        End If


                    End If
                End If

            Else

                ' With no unfiscalized receipts, the flag is cleared, so a later backlog warns
                ' again.
                Flag_Nefisk_racuni_WARNING_MsgBox = False

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("75504458" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds four label texts, each paired with a Boolean, from the fiscalization config, the
    ''' certificate state and the licence. It then pushes the same values to every panel.
    ''' </summary>
    Sub DisplayFiskalizacijaInfo()

        Try

            Dim BlueLbl_FiskalizacijaInfo_Text As String = ""

            Dim BlueLbl_FiskalizacijaInfo_IsOK As Boolean

            ' The Boolean is False when fiscalization is on and True when it is off. The receiving
            ' controls decide how each pair is displayed.
            If varConfig_FISKALIZACIJA.v_UseFiskalizacija Then

                BlueLbl_FiskalizacijaInfo_Text = frmMAIN_Fisk & ": " & str_DA

                BlueLbl_FiskalizacijaInfo_IsOK = False

            Else

                BlueLbl_FiskalizacijaInfo_Text = frmMAIN_Fisk & ": " & str_NE

                BlueLbl_FiskalizacijaInfo_IsOK = True

            End If

            ' Demo licences get a marker appended to the fiscalization text.
            If varConfig_LICENCE_WORK.var_ADD_DEMO Then
                BlueLbl_FiskalizacijaInfo_Text &= " (" & frmMAIN_Demo & ")"
            End If

            'FISKALIZACIJA : NE / DA
            'CCERT OK

            '*****************


            Dim BlueLbl_Certifikat_Text As String = ""
            Dim BlueLbl_Certifikat_IsOK As Boolean

            ' An empty first error message from the certificate counts as a valid certificate.
            If pubCertifikat.v_ERROR_Msg1 = "" Then
                BlueLbl_Certifikat_Text = frmMAIN_CERT_OK
                BlueLbl_Certifikat_IsOK = False
            Else
                BlueLbl_Certifikat_Text = frmMAIN_CERT_ERROR
                BlueLbl_Certifikat_IsOK = True
            End If

            '*****************

            Dim BlueLbl_PoslProstor_Text As String
            Dim BlueLbl_PoslProstor_IsOK As Boolean

            ' An empty business-premises or device value is displayed as "-".
            If varConfig_FISKALIZACIJA.v_PoslProstor = "" Then
                BlueLbl_PoslProstor_Text = frmMAIN_POSL_PROSTOR & " -"
                BlueLbl_PoslProstor_IsOK = True
            Else
                BlueLbl_PoslProstor_Text = frmMAIN_POSL_PROSTOR & " " & varConfig_FISKALIZACIJA.v_PoslProstor
                BlueLbl_PoslProstor_IsOK = False
            End If

            '*******************

            Dim BlueLbl_NapUredaj_Text As String
            Dim BlueLbl_NapUredaj_IsOK As Boolean

            If varConfig_FISKALIZACIJA.v_NapUredaj = "" Then
                BlueLbl_NapUredaj_Text = frmMAIN_NAP_UREDAJ & " -"
                BlueLbl_NapUredaj_IsOK = True
            Else
                BlueLbl_NapUredaj_Text = frmMAIN_NAP_UREDAJ & " " & varConfig_FISKALIZACIJA.v_NapUredaj
                BlueLbl_NapUredaj_IsOK = False
            End If

            '************** SLIJED
            BlueLbl_NapUredaj_Text &= "    " & frmMAIN_SLIJ & " " & varConfig_FISKALIZACIJA.v_Slijednost

            '***************

            UC_Stol.SetFiskalizacijaInfo(BlueLbl_FiskalizacijaInfo_Text, BlueLbl_FiskalizacijaInfo_IsOK, _
BlueLbl_Certifikat_Text, BlueLbl_Certifikat_IsOK, _
BlueLbl_PoslProstor_Text, BlueLbl_PoslProstor_IsOK, _
BlueLbl_NapUredaj_Text, BlueLbl_NapUredaj_IsOK)

            ' Only the admin and login panels also receive the VAT-system setting.
            UC_Admin.SetFiskalizacijaInfo(BlueLbl_FiskalizacijaInfo_Text, BlueLbl_FiskalizacijaInfo_IsOK, _
BlueLbl_Certifikat_Text, BlueLbl_Certifikat_IsOK, _
BlueLbl_PoslProstor_Text, BlueLbl_PoslProstor_IsOK, _
BlueLbl_NapUredaj_Text, BlueLbl_NapUredaj_IsOK, varConfig_FISKALIZACIJA.v_U_Sustavu_PDV)

            UC_Login.SetFiskalizacijaInfo(BlueLbl_FiskalizacijaInfo_Text, BlueLbl_FiskalizacijaInfo_IsOK, _
BlueLbl_Certifikat_Text, BlueLbl_Certifikat_IsOK, _
BlueLbl_PoslProstor_Text, BlueLbl_PoslProstor_IsOK, _
BlueLbl_NapUredaj_Text, BlueLbl_NapUredaj_IsOK, varConfig_FISKALIZACIJA.v_U_Sustavu_PDV)

            ' The waiter panel is updated only for PC and TOUCH. Any other program type leaves
            ' both waiter panels unchanged.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UC_Konobar.SetFiskalizacijaInfo(BlueLbl_FiskalizacijaInfo_Text, BlueLbl_FiskalizacijaInfo_IsOK, _
BlueLbl_Certifikat_Text, BlueLbl_Certifikat_IsOK, _
BlueLbl_PoslProstor_Text, BlueLbl_PoslProstor_IsOK, _
BlueLbl_NapUredaj_Text, BlueLbl_NapUredaj_IsOK)

            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                UC_Konobar_TOUCH.SetFiskalizacijaInfo(BlueLbl_FiskalizacijaInfo_Text, BlueLbl_FiskalizacijaInfo_IsOK, _
BlueLbl_Certifikat_Text, BlueLbl_Certifikat_IsOK, _
BlueLbl_PoslProstor_Text, BlueLbl_PoslProstor_IsOK, _
BlueLbl_NapUredaj_Text, BlueLbl_NapUredaj_IsOK)


            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("736891432343203" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
