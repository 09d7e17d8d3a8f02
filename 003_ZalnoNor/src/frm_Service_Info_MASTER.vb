' Displays master-service status (ping, message, payment, version, update, licence) from the
' shared varConfig_MASTER object and polls a server on a timer. Each timer tick increments a
' shared counter, and only the tick that reaches v_master_Timer_SubTotal starts a
' BackgroundWorker. That worker's DoWork stores the server response in v_master_Result_Obj, and
' its completion handler reads that result, refreshes the labels, saves the config and applies the
' ping and update actions. INIT_ALL sets the timer interval and clears the labels before the first
' display. Label details and debug lines appear only while v_master_DEBUG_ACTIVE is set.
Imports Infragistics.Win.Misc
Public Class frm_Service_Info_MASTER

#Region "INIT"
    ''' <summary>
    ''' Base tick length in milliseconds; with 60000 and a SubTotal of 10, the worker starts about
    ''' every ten minutes.
    ''' </summary>
    Private Timer_Interval As Integer = 60000   '1 min = 60000ms / 10 min = 600000ms
    Public Sub INIT_ALL()
        Try
            txt_master_debug.Clear()
            ' The interval is set only here, so a new Timer_Interval takes effect only when
            ' INIT_ALL runs.
            TimerMaster_Period.Interval = Timer_Interval
            Clear_all()
            Display_MASTER_SETTINGS()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Display_DEBUG_TEXT(ByVal inText As String)
        Try
            If v_master_DEBUG_ACTIVE Then
                ' Each line gets a dd.MM.yyyy HH:mm:ss timestamp and a CRLF, so the box reads as a
                ' chronological log.
                txt_master_debug.AppendText(Now.ToString("dd.MM.yyyy HH:mm:ss") & "     " & inText & vbCrLf)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Clear_all()
        Try
            lbl_master_ping_info.Text = ""
            lbl_master_helena_info.Text = ""
            lbl_master_message_info.Text = ""
            lbl_master_placanje_info.Text = ""
            lbl_master_aktualna_verzija.Text = ""
            lbl_master_update_info.Text = ""
            lbl_master_licenca_info.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Display_MASTER_SETTINGS()
        Try
            ' Every label refresh sits behind the debug flag; with it off, the labels stay as
            ' Clear_all left them.
            If v_master_DEBUG_ACTIVE Then
                'PING
                lbl_master_ping_info.Text = mod_master_Get_Description_By_Index_PING_TYPES(varConfig_MASTER.v_master_Index_PING)

                'HELENA
                lbl_master_helena_info.Text = mod_master_Get_Description_By_Index_HELENA_TYPES(varConfig_MASTER.v_master_Index_HELENA)

                'MESSAGE
                lbl_master_message_info.Text = mod_master_Get_Description_By_Index_MESSAGE_TYPES(varConfig_MASTER.v_master_Index_MESSAGE)
                If varConfig_MASTER.v_master_Var_MESSAGE <> "" Then
                    lbl_master_message_info.Text = lbl_master_message_info.Text & "   " & varConfig_MASTER.v_master_Var_MESSAGE
                End If

                'DUGOVANJE
                lbl_master_placanje_info.Text = mod_master_Get_Description_By_Index_DUGOVANJE_TYPES(varConfig_MASTER.v_master_Index_DUGOVANJE)
                ' Year 1 is the DateTime default (01.01.0001), so that value counts as "no date"
                ' and nothing is appended.
                If varConfig_MASTER.v_master_Var_DATE_DUGOVANJE_EXPIRE.Year <> 1 Then
                    lbl_master_placanje_info.Text = lbl_master_placanje_info.Text & "    " & varConfig_MASTER.v_master_Var_DATE_DUGOVANJE_EXPIRE.ToString("dd.MM.yyyy")
                End If

                'VERZIJA
                lbl_master_aktualna_verzija.Text = varConfig_MASTER.v_master_Var_ACTUAL_VERSION


                If varConfig_MASTER.v_master_Var_CLIENT_PING_TIME.Year <> 1 Then
                    lbl_ping_time.Text = varConfig_MASTER.v_master_Var_CLIENT_PING_TIME.ToString("dd.MM.yyyy HH:mm")
                Else
                    lbl_ping_time.Text = ""
                End If


                'UPDATE
                lbl_master_update_info.Text = mod_master_Get_Description_By_Index_UPDATE_TYPES(varConfig_MASTER.v_master_Index_UPDATE)
                If varConfig_MASTER.v_master_Var_DATE_UPDATE.Year <> 1 Then
                    lbl_master_update_info.Text = lbl_master_update_info.Text & "    " & varConfig_MASTER.v_master_Var_DATE_UPDATE.ToString("dd.MM.yyyy")
                End If

                'LICENCA 
                lbl_master_licenca_info.Text = mod_master_Get_Description_By_Index_LICENCA_ACTION_TYPE(varConfig_MASTER.v_master_Index_LICENCA)
                ' Only the end date is tested, but the label shows "start-end" on a second line.
                If varConfig_MASTER.v_master_Var_DATE_LIC_END.Year <> 1 Then
                    lbl_master_licenca_info.Text = lbl_master_licenca_info.Text & vbCrLf & varConfig_MASTER.v_master_Var_DATE_LIC_START.ToString("dd.MM.yyyy") & "-" & varConfig_MASTER.v_master_Var_DATE_LIC_END.ToString("dd.MM.yyyy")
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_master_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_master_exit.Click
        Try
            ' Setting DialogResult on a modally shown form closes it.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub TimerMaster_Period_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMaster_Period.Tick
        Try
            v_master_Timer_SubCounter = v_master_Timer_SubCounter + 1
            ' With SubTotal 10, ticks 1 to 9 only log, and tick 10 resets the counter to 0 and
            ' starts the worker.
            If v_master_Timer_SubCounter >= v_master_Timer_SubTotal Then

                '-----------FULL TICK
                Display_DEBUG_TEXT("TIMER TICK  -  MASTER STARTED   Counter: " & CStr(v_master_Timer_SubCounter) & "/" & CStr(v_master_Timer_SubTotal))
                v_master_Timer_SubCounter = 0
                ' A fresh worker is made each full tick; assigning the WithEvents field hooks its
                ' DoWork and RunWorkerCompleted handlers.
                bw_master = New System.ComponentModel.BackgroundWorker
                bw_master.RunWorkerAsync()

            Else

                '-----------SUB TICK
                Display_DEBUG_TEXT("TIMER TICK  -  DO NOTHING   Counter: " & CStr(v_master_Timer_SubCounter) & "/" & CStr(v_master_Timer_SubTotal))
            End If
        Catch ex As Exception
            ' This is the only handler here that logs its exception; the others swallow errors
            ' silently.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("42100670003" & vbCrLf & ex.ToString)
        End Try
    End Sub

#Region "BACKGROUND WORKER"

    Public Sub bw_master_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_master.DoWork
        Try
            ' When sending is off, v_master_Result_Obj keeps its earlier value, and the completion
            ' handler still runs on it.
            If v_master_SEND_PING_TO_SERVER Then
                'POSLAT ONO STO JE POTREBNO
                v_master_Result_Obj = mod_master_Get_Server_Response_MASTER()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub bw_master_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_master.RunWorkerCompleted
        Try
            ' The Boolean result decides below whether the ping and update actions are applied.
            Dim res As Boolean = mod_master_MASTER_OBJECT_READ()
            Display_MASTER_SETTINGS()

            ' The config is written to the app directory only when it carries no error text.
            If varConfig_MASTER.v_Add_Error = "" Then
                mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)
            End If

            If res Then
                mod_master_MASTER_OBJECT_APPLY_PING()
                mod_master_MASTER_OBJECT_APPLY_UPDATE(Enum_Info_VERSION_UPDATE_TYPE.ON_PING)
                ' A second refresh shows any settings changed by the two apply calls.
                Display_MASTER_SETTINGS()
            End If

            ' The log line reports the server result's error, which is separate from the config
            ' error checked above.
            If v_master_Result_Obj.v_Add_Error = "" Then
                Display_DEBUG_TEXT("    MASTER COMPLETED OK")
            Else
                Display_DEBUG_TEXT("    MASTER COMPLETED WITH ERROR  -  " & v_master_Result_Obj.v_Add_Error)
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region
End Class
