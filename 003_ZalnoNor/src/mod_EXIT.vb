''' <summary>
''' Shuts the program down in a fixed order of steps. It saves the current time, deletes the
''' extracted images folder and sets the exit flag, then clears DisplayKupacObj and closes its port.
''' It may then call the fiscalization step, and it runs the configured backups, BAK or gzip
''' followed optionally by CSV, each in a modal progress dialog that is followed by a result box.
''' The exit sub ends with End, which stops the process at once, so nothing after a call to it runs.
''' mod_exit_function_ASK is the separate confirmation prompt that returns the user's answer.
''' </summary>
Module mod_EXIT
    ''' <summary>
    ''' Starts False and is set True partway through mod_exit_EXIT_BluePOS, before the display and
    ''' backup steps run.
    ''' </summary>
    Public var_ExitOK As Boolean = False

    Sub mod_exit_EXIT_BluePOS(ByRef mainFrm As frm_MAIN)

        '**********************************************************************************
        '#2   SAVE CURRENT TIMEr
        '**********************************************************************************
        Call mod_clock_Save_Current_TIME()

        '**********************************************************************************
        '#4   BRISANJE FOLDER-A IMAGES_TEMP
        '**********************************************************************************
        If modFile_DirectoryExist(PubVar_ImagesLibrary_EXTRACT_FOLDER_HOME_FULL_PATH) Then
            ' The recursive flag removes the folder together with its files and subfolders;
            ' without it a non-empty folder would throw.
            IO.Directory.Delete(PubVar_ImagesLibrary_EXTRACT_FOLDER_HOME_FULL_PATH, True)
        End If


        '**********************************************************************************
        '#5   SET VAR_ExitOK
        '**********************************************************************************
        Application.DoEvents()
        var_ExitOK = True

        DisplayKupacObj.DISPLAY_CLEARALL()
        DisplayKupacObj.ClosePort()
        '**********************************************************************************
        '#7   FISKALIZACIJA ON START/EXIT PROGRAM
        '**********************************************************************************

        If varConfig_RAD_OSNOVNO.varConfig_FISKALIZACIJA_ON_START_EXIT Then
            ' Runs only when three conditions all hold: the config flag is on, the licence user
            ' type is BLAGAJNA, and the licence is not a demo.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                If varConfig_LICENCE_WORK.var_ADD_DEMO = False Then
                    mod_fiskalizacija_ACTION_TRENUTNA_GODINA()
                End If
            End If
        End If

        If varConfig_MDF_BACKUP.AutoBackupOnExit Then
            ' Any format other than BAK goes to the gzip path below. Only that path catches
            ' exceptions and shows them.
            If varConfig_MDF_BACKUP.OutputFormat = Enum_DB_Backup_Format.BAK Then
                Dim frmBACKUP_DBase As frm_Dbase_BACKUP_BAK_PROGRESS
                frmBACKUP_DBase = New frm_Dbase_BACKUP_BAK_PROGRESS(var_Config_DBASE, varConfig_MDF_BACKUP.Directory_Destination, var_Config_DBASE.DBase_DBASE_NAME)

                Call frmBACKUP_DBase.ShowDialog()
                Call memfrm_frmMain.Refresh()

                Application.DoEvents()
                ' An empty ErrorMessage counts as success and shows a timed info box; otherwise
                ' the error text follows the message prefix.
                If frmBACKUP_DBase.ErrorMessage <> "" Then
                    Dim FrmDlg_Q As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_MsgBox_BackupDone_ERROR & " - " & frmBACKUP_DBase.ErrorMessage, Enum_MessageBox.MSG_ERROR)
                    FrmDlg_Q.ShowDialog()
                Else
                    Dim frmDlg_MsgBoxTimer As New frm_Pub_MESSAGEBOX_TIMER(str_Frm_BAKbackup_MsgBox_BackupDone_OK, Enum_MessageBox.MSG_INFO)
                    frmDlg_MsgBoxTimer.ShowDialog()
                End If
            Else
                Try
                    '#1   Create backup BAK file
                    '#2   ZIP BAK file 
                    '#3   Move GZIP file to pub.folder; Obrisati .BAK file

                    Dim frmBACKUP_DBase_Zip As New frm_Dbase_BACKUP_BAK_GZIP_PROGRESS
                    ' The gzip dialog gets all of its inputs through public fields, and every one
                    ' is assigned before ShowDialog.
                    frmBACKUP_DBase_Zip.v_sql_server = var_Config_DBASE.DBase_HOST
                    frmBACKUP_DBase_Zip.v_sql_database = var_Config_DBASE.DBase_DBASE_NAME
                    frmBACKUP_DBase_Zip.v_sql_user = var_Config_DBASE.DBase_USER
                    frmBACKUP_DBase_Zip.v_sql_password = var_Config_DBASE.DBase_PASSWORD
                    ' The destination gets one trailing backslash, shared by the gzip and temp folders,
                    ' plus the subfolder, e.g. "D:\Backup" becomes "D:\Backup\<subfolder>\".
                    Dim destFolder As String = varConfig_MDF_BACKUP.Directory_Destination
                    If Not destFolder.EndsWith("\") Then
                        destFolder = destFolder & "\"
                    End If
                    frmBACKUP_DBase_Zip.v_gzip_folder_name = destFolder & str_CONFIG_GZIP_SubFolder & "\"

                    Dim vFile_bak As String = ""
                    vFile_bak = vFile_bak & var_Config_DBASE.DBase_DBASE_NAME
                    ' Gives names such as "POS_ddMMyyyy_HHmmss.bak". The gzip name takes the same
                    ' stamp.
                    Dim vFile_stamp As String = Now.ToString("ddMMyyyy_HHmmss")
                    vFile_bak = vFile_bak & "_" & vFile_stamp
                    vFile_bak = vFile_bak & ".bak"

                    Dim vFile_gzip As String = ""
                    vFile_gzip = vFile_gzip & var_Config_DBASE.DBase_DBASE_NAME
                    ' Reusing vFile_stamp instead of calling Now again keeps the bak and gzip
                    ' names identical even if the clock ticks between the two.
                    vFile_gzip = vFile_gzip & "_" & vFile_stamp
                    vFile_gzip = vFile_gzip & ".gzip"

                    frmBACKUP_DBase_Zip.v_bak_file_name = vFile_bak
                    ' The bak goes to the temp subfolder of the same destination. For example,
                    ' database "POS" gives destFolder & str_CONFIG_TEMP_SubFolder &
                    ' "\POS_<stamp>.bak".
                    frmBACKUP_DBase_Zip.v_bak_folder_path = destFolder & str_CONFIG_TEMP_SubFolder & "\"
                    frmBACKUP_DBase_Zip.v_bak_full_path = frmBACKUP_DBase_Zip.v_bak_folder_path & vFile_bak

                    frmBACKUP_DBase_Zip.v_gzip_file_name = vFile_gzip
                    frmBACKUP_DBase_Zip.v_gzip_full_path = frmBACKUP_DBase_Zip.v_gzip_folder_name & vFile_gzip

                    frmBACKUP_DBase_Zip.ShowDialog()
                    Call memfrm_frmMain.Refresh()
                    Application.DoEvents()

                    ' Success is judged only by m_bw_ErrMess being empty after the dialog closes.
                    If frmBACKUP_DBase_Zip.m_bw_ErrMess = "" Then
                        Dim frmDlg_MsgBoxTimer As New frm_Pub_MESSAGEBOX_TIMER(str_Frm_BAKbackup_MsgBox_BackupDone_OK, Enum_MessageBox.MSG_INFO)
                        frmDlg_MsgBoxTimer.ShowDialog()
                    Else
                        Dim FrmDlg_Q As New frm_Pub_MESSAGEBOX(frmMAIN_MsgBox_AutoBAK_Error & "  " & frmBACKUP_DBase_Zip.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        FrmDlg_Q.ShowDialog()
                    End If
                    Call memfrm_frmMain.Refresh()
                    Application.DoEvents()

                Catch ex As Exception
                    ' Exceptions raised while preparing or running the gzip dialog become a
                    ' message through mod_public_Get_DBase_ErrorMessage, so the exit still goes on
                    ' to the CSV step.
                    Dim err_message_string As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
                    Dim FrmDlg_Q As New frm_Pub_MESSAGEBOX(err_message_string, Enum_MessageBox.MSG_ERROR)
                    FrmDlg_Q.ShowDialog()
                    Call memfrm_frmMain.Refresh()
                    Application.DoEvents()
                End Try
            End If

            ' Refresh and DoEvents let the main form repaint once the modal boxes have closed.
            Call memfrm_frmMain.Refresh()
            Application.DoEvents()
        End If

        ' The CSV backup does not depend on the BAK setting and can run after it.
        If varConfig_CSV_BACKUP.CSV_Backup_ON_EXIT Then
            var_BackRest_Cur_BluePOS_TYPE = str_UGOSTITELJSTVO

            Dim frm_DBASE_BACKUP As New frm_Dbase_BACKUP_CSV_PROGRESS(Enum_DB_Wait_With_Progress.KALKULACIJA_ARTIKALA, "KREIRANJE ARHIVE BLUE POS BAZE PODATAKA U TIJEKU...", var_Config_DBASE)
            Call frm_DBASE_BACKUP.ShowDialog()
            Call memfrm_frmMain.Refresh()
            Application.DoEvents()

            If frm_DBASE_BACKUP.Var_ErrorDescription = "" Then
                ' On success v_ResultObj is read as the backup folder path for archive cleanup. On
                ' failure the cleanup is skipped.
                Dim v_BackupFolder As String = CStr(frm_DBASE_BACKUP.v_ResultObj)
                mod_backup_restore_csv_CLEAR_ZIP_ARCHIVES(v_BackupFolder)
                Dim frmDlg_MsgBoxTimer As New frm_Pub_MESSAGEBOX_TIMER(str_Frm_CSVbackup_MsgBox_BackupDone_OK, Enum_MessageBox.MSG_INFO)
                frmDlg_MsgBoxTimer.ShowDialog()
            Else
                Dim FrmDlg_Q As New frm_Pub_MESSAGEBOX(str_Frm_CSVbackup_MsgBox_BackupDone_ERROR & " - " & frm_DBASE_BACKUP.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                FrmDlg_Q.ShowDialog()
            End If
            Call memfrm_frmMain.Refresh()
            Application.DoEvents()
        End If

        End
    End Sub

    Function mod_exit_function_ASK() As DialogResult
        Dim dt As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
        ' Only whether the returned table has rows matters. Both branches return the question
        ' box's DialogResult and differ only in their message text.
        If dt.Rows.Count <> 0 Then
            Dim FrmDlg_O As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_Exit_OtvoreniRacuni, Enum_MessageBox.MSG_QUESTION)
            Call FrmDlg_O.ShowDialog()
            Return FrmDlg_O.DialogResult
        Else
            Dim FrmDlg_O As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_Exit, Enum_MessageBox.MSG_QUESTION)
            Call FrmDlg_O.ShowDialog()
            Return FrmDlg_O.DialogResult
        End If
    End Function
End Module
