''' <summary>
''' Shows the database connection and the backup settings held in varConfig_MDF_BACKUP, lets the
''' user change those settings, and starts a manual database backup in BAK or GZIP form. The
''' constructor builds the controls, applies the skin, fills in the captions and then shows the
''' current values. Every option can be started with a function key and, outside the PC program
''' type, with a button; both paths call the same StartOption methods. Options that change a setting
''' update the on-screen labels and then call SaveNewConfigParams, which reads those labels back
''' into the shared configuration and serializes it to the config file. The backup options pass the
''' connection and destination to separate progress forms and report success or failure from the
''' error text those forms leave behind.
''' </summary>
Public Class frm_Dbase_BACKUP_BAK_SETTINGS
    Public Sub New()
        MyBase.New()
        ' All steps sit in one Try, so if any step fails the error is only logged and the form
        ' still opens with whatever was set up before that step.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            'Display new GUI
            Display_GUI()

            'Display all static strings
            SetAllStaticStrings()

            'Display current configuration
            DisplayCurrentConfig()
        Catch ex As Exception
            mod_log_ErrorFileWrite("10604478000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps function keys to the same actions as the buttons, so the keys work whether or not the
    ''' buttons are visible. Keys not listed here are ignored.
    ''' </summary>
    Private Sub frm_Service_Backup_Mdf_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' When the form is shown with ShowDialog, setting DialogResult closes it and
                ' returns Cancel to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F2 Then
                StartOption_FORMAT()
            ElseIf e.KeyCode = Keys.F4 Then
                StartOption_UKLJUCI_ISKLJUCI()
            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_IZRADI_KOPIJU_BAK()
            ElseIf e.KeyCode = Keys.F9 Then
                StartOption_IZRADI_KOPIJU_GZIP()
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_IZMJENA_ODREDISNE_DATOTEKE()
            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 and F11 open the shared calculator and calendar forms as modal dialogs over
                ' this one.
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10604478001" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GUI"
    ''' <summary>
    ''' Fills the caption, labels and button texts from shared string variables. It sets text only;
    ''' colours and visibility are left to Display_GUI.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_Frm_BAKbackup_Caption                                         ' OPCIJA KREIRANJA SIGURNOSNE MDF KOPIJE BAZE PODATAKA
            Me.lbl_main.Text = str_Frm_BAKbackup_LblMain                                ' OPCIJA KREIRANJA SIGURNOSNE MDF KOPIJE BAZE PODATAKA
            Me.lbl_description.Text = str_Frm_BAKbackup_LblDescription
            Me.lbl_napomena.Text = str_Frm_BAKbackup_LblNapomena
            Me.lbl_stat1.Text = str_Frm_BAKbackup_LblStat_1                             ' Odredisni direktorij:
            Me.lbl_stat2.Text = str_Frm_BAKbackup_LblStat_2                             ' Adresa poslužitelja baze podataka:
            Me.lbl_stat3.Text = str_Frm_BAKbackup_LblStat_3                             ' Naziv baze podataka:
            Me.lbl_stat4.Text = str_Frm_BAKbackup_LblStat_4                             ' Korisnicko ime:
            Me.lbl_stat5.Text = str_Frm_BAKbackup_LblStat_5                             ' Lozinka:
            Me.lbl_stat6.Text = str_Frm_BAKbackup_LblStat_6                             ' Koristenje opcije automatskog arhiviranja prilikom izlaza iz programa:
            Me.lbl_stat7.Text = str_Frm_BAKbackup_LblStat_7                             ' Format kreirane sigurnosne kopije:
            Me.UltraButton_Turn_On_Off.Text = str_Btn_TURN_ON_OFF_OPCIJU
            Me.UltraButton_Change_DestinationDir.Text = str_Btn_IZMJENA_ODREDISNE_DATOTEKE
            Me.UltraButton_IzradiKopiju_BAK.Text = str_Btn_IZRADI_KOPIJU_BAK
            Me.UltraButton_IzradiKopiju_GZIP.Text = str_Btn_IZRADI_KOPIJU_GZIP
            Me.UltraButton_Change_Format.Text = str_Btn_IZMJENA_FORMATA
            Me.lab_F_options_1.Text = str_Frm_BAKbackup_Foptions_1
            Me.lab_F_options_2.Text = str_Frm_BAKbackup_Foptions_2
        Catch ex As Exception
            mod_log_ErrorFileWrite("10604478002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Displays values from configuration
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            'Display values of database connection and MDF backup config
            lbl_db_address.Text = var_Config_DBASE.DBase_HOST
            lbl_db_name.Text = var_Config_DBASE.DBase_DBASE_NAME
            lbl_db_user.Text = var_Config_DBASE.DBase_USER
            ' The password label gets the result of mod_public_Get_StarsPasswordString rather than
            ' DBase_PASSWORD itself.
            lbl_db_password.Text = mod_public_Get_StarsPasswordString(var_Config_DBASE.DBase_PASSWORD)
            lbl_destination_dir.Text = varConfig_MDF_BACKUP.Directory_Destination

            'Auto backup upon exit...
            If varConfig_MDF_BACKUP.AutoBackupOnExit = True Then
                ' The label text matters as well as its colour, because SaveNewConfigParams later
                ' compares it with str_DA to rebuild AutoBackupOnExit.
                lbl_DA_NE.Text = str_DA
                lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_DA_NE.Text = str_NE
                lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            'Output format...
            If varConfig_MDF_BACKUP.OutputFormat = Enum_DB_Backup_Format.BAK Then
                lbl_format.Text = str_BAK
            Else
                ' Any OutputFormat other than BAK is shown as GZIP, and saving then maps that
                ' label back to GZIP.
                lbl_format.Text = str_GZIP
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10604478003" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Save new configuration parameters
    ''' </summary>
    Public Sub SaveNewConfigParams()
        ' The labels are the source of truth here: every value is read back from the screen. A
        ' caller must therefore update the matching label before calling this method, or its
        ' change is overwritten by the old label value.
        Try
            'Setup config parameters...
            varConfig_MDF_BACKUP.Directory_Destination = lbl_destination_dir.Text
            ' Only an exact match with str_DA turns the option on. Any other text, including an
            ' empty label, saves it as off.
            If lbl_DA_NE.Text = str_DA Then
                varConfig_MDF_BACKUP.AutoBackupOnExit = True
            Else
                varConfig_MDF_BACKUP.AutoBackupOnExit = False
            End If
            ' In the same way, only str_BAK gives BAK, and every other text falls through to GZIP.
            If lbl_format.Text = str_BAK Then
                varConfig_MDF_BACKUP.OutputFormat = Enum_DB_Backup_Format.BAK
            Else 'str_GZIP
                varConfig_MDF_BACKUP.OutputFormat = Enum_DB_Backup_Format.GZIP
            End If

            'Save new values to file
            modFile_SaveObject_Serialized(varConfig_MDF_BACKUP, app_directory & "\" & str_CONFIG_FILE_NAME_MDF_Backup)
        Catch ex As Exception
            ' If the file write fails, the in-memory configuration has already been changed above.
            ' The running program then keeps the new values even though the file may not hold
            ' them.
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()
            frmMsgBox.Dispose()
            mod_log_ErrorFileWrite("10604478004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all six buttons and dispatches on the control's Name. If a button is
    ''' renamed in the designer without changing the matching Case, its click does nothing.
    ''' </summary>
    Private Sub UltraButtons_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Turn_On_Off.Click, UltraButton_Change_Format.Click, UltraButton_Change_DestinationDir.Click, UltraButton_IzradiKopiju_BAK.Click, UltraButton_IzradiKopiju_GZIP.Click, UltraButton_Cancel.Click
        Try
            'Find out which control was clicked
            Dim btnTurnOnOff As Infragistics.Win.Misc.UltraButton
            ' DirectCast needs sender to be an UltraButton, which holds for every control in the
            ' Handles list.
            btnTurnOnOff = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            'Get the name of the control
            Select Case btnTurnOnOff.Name
                Case Is = "UltraButton_Change_Format"
                    StartOption_FORMAT()
                Case Is = "UltraButton_Turn_On_Off"
                    StartOption_UKLJUCI_ISKLJUCI()
                Case Is = "UltraButton_Change_DestinationDir"
                    StartOption_IZMJENA_ODREDISNE_DATOTEKE()
                Case Is = "UltraButton_IzradiKopiju_BAK"
                    StartOption_IZRADI_KOPIJU_BAK()
                Case Is = "UltraButton_IzradiKopiju_GZIP"
                    StartOption_IZRADI_KOPIJU_GZIP()
                Case Is = "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("10604478005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin colours and styles through the shared SET_GUI_FORMS helpers and decides
    ''' whether options are offered as buttons or as footer hints.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'Change backcolor of main form
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'STATIC Labels
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)

            'Main Labels
            SET_GUI_FORMS_LABEL_MAIN(lbl_DA_NE)
            SET_GUI_FORMS_LABEL_MAIN(lbl_format)
            SET_GUI_FORMS_LABEL_MAIN(lbl_db_address)
            SET_GUI_FORMS_LABEL_MAIN(lbl_db_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_db_user)
            SET_GUI_FORMS_LABEL_MAIN(lbl_db_password)
            SET_GUI_FORMS_LABEL_MAIN(lbl_destination_dir)

            'Note Labels
            SET_GUI_FORMS_LABEL_ERROR(lbl_napomena)

            'Footer Labels
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            'Buttons
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Turn_On_Off)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Change_DestinationDir)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Change_Format)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IzradiKopiju_BAK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IzradiKopiju_GZIP)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            'Check program type
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' For the PC program type, all buttons are hidden and the two footer labels are
                ' shown instead, so the function keys handled in KeyDown are the only way to reach
                ' the options. For every other program type, the buttons are shown and the footer
                ' labels are hidden.
                Me.UltraButton_Turn_On_Off.Visible = False
                Me.UltraButton_Change_Format.Visible = False
                Me.UltraButton_Change_DestinationDir.Visible = False
                Me.UltraButton_IzradiKopiju_BAK.Visible = False
                Me.UltraButton_IzradiKopiju_GZIP.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.UltraButton_Turn_On_Off.Visible = True
                Me.UltraButton_Change_Format.Visible = True
                Me.UltraButton_Change_DestinationDir.Visible = True
                Me.UltraButton_IzradiKopiju_BAK.Visible = True
                Me.UltraButton_IzradiKopiju_GZIP.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10604478006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Asks for confirmation before flipping AutoBackupOnExit. Declining leaves the label and the
    ''' configuration untouched and skips the save.
    ''' </summary>
    Public Sub StartOption_UKLJUCI_ISKLJUCI()
        Try
            'Ask for user...
            If varConfig_MDF_BACKUP.AutoBackupOnExit = True Then
                Dim msgBox As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_MsgBox_AskUse_OFF, Enum_MessageBox.MSG_QUESTION)
                msgBox.ShowDialog()
                If msgBox.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                Else
                    'UGASI
                    'Display that option is off
                    lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                    lbl_DA_NE.Text = str_NE
                    ' The label text and the config value are set together, so that
                    ' SaveNewConfigParams, which reads the label, writes the same value back.
                    varConfig_MDF_BACKUP.AutoBackupOnExit = False
                End If
            Else
                Dim msgBox As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_MsgBox_AskUse_ON, Enum_MessageBox.MSG_QUESTION)
                msgBox.ShowDialog()
                If msgBox.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                Else
                    'UPALI
                    'Display that option is on
                    lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                    lbl_DA_NE.Text = str_DA
                    varConfig_MDF_BACKUP.AutoBackupOnExit = True
                End If
            End If

            'Save new values
            SaveNewConfigParams()
        Catch ex As Exception
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()
            mod_log_ErrorFileWrite("255532444010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a folder and stores it as the backup destination. Cancelling the dialog
    ''' changes nothing and saves nothing.
    ''' </summary>
    Public Sub StartOption_IZMJENA_ODREDISNE_DATOTEKE()
        Try
            'Create folder dialog box
            Dim dFolder As FolderBrowserDialog
            dFolder = New FolderBrowserDialog
            dFolder.Description = "Select the Folder"
            dFolder.ShowNewFolderButton = True

            'Show dialog box
            Dim dRes As DialogResult
            dRes = dFolder.ShowDialog

            'Refresh tool
            Me.Refresh()
            ' Refresh followed by DoEvents repaints this form right after the dialog closes, so
            ' the area the dialog covered is redrawn before further work.
            System.Windows.Forms.Application.DoEvents()

            'Check result and add trailing backslash if missing...
            If dRes = Windows.Forms.DialogResult.OK Then
                lbl_destination_dir.Text = dFolder.SelectedPath
                ' The saved folder keeps a trailing backslash; the GZIP backup adds one itself
                ' where a folder has none.
                If lbl_destination_dir.Text.EndsWith("\") = False Then
                    ' For example, a picked folder of C:\Backups is stored as C:\Backups\, while a
                    ' path that already ends in a backslash is kept as it is.
                    lbl_destination_dir.Text = lbl_destination_dir.Text & "\"
                End If

                'Save new values
                SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10604478008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Offers the two formats through frm_Input_TWO_OPTIONS. A result of Yes is taken as the first
    ''' choice (str_BAK) and No as the second (str_GZIP).
    ''' </summary>
    Public Sub StartOption_FORMAT()
        Try
            'Ask for backup format
            Dim OptionStart As New frm_Input_TWO_OPTIONS(str_Frm_BAKbackup_MsgBox_Select_Format, str_BAK, str_GZIP)
            OptionStart.ShowDialog()

            'Refresh tool
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            'Check result...
            If OptionStart.DialogResult = Windows.Forms.DialogResult.Yes Then
                'Change formats and save value...
                lbl_format.Text = str_BAK
                SaveNewConfigParams()
                Exit Sub
            ElseIf OptionStart.DialogResult = Windows.Forms.DialogResult.No Then
                lbl_format.Text = str_GZIP
                SaveNewConfigParams()
                Exit Sub
            Else
                ' Any other result, such as closing the dialog, keeps the current format and
                ' writes nothing.
                Exit Sub
            End If
        Catch ex As Exception
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()
            mod_log_ErrorFileWrite("10604472119" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, runs a BAK backup through frm_Dbase_BACKUP_BAK_PROGRESS, using the
    ''' current connection settings, the stored destination folder and the database name.
    ''' </summary>
    Public Sub StartOption_IZRADI_KOPIJU_BAK()
        Try
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_frm_AskBackup, Enum_MessageBox.MSG_QUESTION)
            frmMsgBox.ShowDialog()

            'Refresh tool
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            'Check result of the message box and start backup if answer is ok
            If frmMsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim frmBak As New frm_Dbase_BACKUP_BAK_PROGRESS(var_Config_DBASE, varConfig_MDF_BACKUP.Directory_Destination, var_Config_DBASE.DBase_DBASE_NAME)
                frmBak.ShowDialog()

                'Refresh tool
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                'Show message box that backup failed...
                If frmBak.ErrorMessage <> "" Then
                    ' An empty ErrorMessage after the progress form closes is the only sign of
                    ' success. Any text in it is appended to the failure message.
                    Dim frmMsgBox2 As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_MsgBox_BackupDone_ERROR & " - " & frmBak.ErrorMessage, Enum_MessageBox.MSG_ERROR)
                    frmMsgBox2.ShowDialog()
                    frmMsgBox2.Dispose()
                Else
                    'Show backup done if there are no errors...
                    Dim frmMsgBox2 As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_MsgBox_BackupDone_OK, Enum_MessageBox.MSG_INFO)
                    frmMsgBox2.ShowDialog()
                    frmMsgBox2.Dispose()
                End If
                ' The progress form is disposed only after its ErrorMessage has been read.
                frmBak.Dispose()
            End If
        Catch ex As Exception
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()
            mod_log_ErrorFileWrite("10604478009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a GZIP backup. The progress form gets the connection values and a set of paths built
    ''' here, and all of them are assigned before ShowDialog.
    ''' </summary>
    Public Sub StartOption_IZRADI_KOPIJU_GZIP()
        Try
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_frm_AskBackup, Enum_MessageBox.MSG_QUESTION)
            frmMsgBox.ShowDialog()

            'Refresh tool
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            'Check result of the message box and start backup if answer is ok
            If frmMsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim frmGzipProgres As New frm_Dbase_BACKUP_BAK_GZIP_PROGRESS

                'Set parameters for GZIP...
                frmGzipProgres.v_sql_server = var_Config_DBASE.DBase_HOST
                frmGzipProgres.v_sql_database = var_Config_DBASE.DBase_DBASE_NAME
                frmGzipProgres.v_sql_user = var_Config_DBASE.DBase_USER
                frmGzipProgres.v_sql_password = var_Config_DBASE.DBase_PASSWORD
                ' The GZIP and temp folders both sit under the destination, which gets a backslash
                ' when it has none.
                Dim destFolder As String = varConfig_MDF_BACKUP.Directory_Destination
                ' For example, a destination of D:\Backups becomes D:\Backups\ before the
                ' subfolder names are appended.
                If destFolder.EndsWith("\") = False Then
                    destFolder = destFolder & "\"
                End If

                'GZIP folder
                frmGzipProgres.v_gzip_folder_name = destFolder & str_CONFIG_GZIP_SubFolder & "\"

                'GZIP filename
                Dim bakFN As String = ""
                bakFN = bakFN & var_Config_DBASE.DBase_DBASE_NAME
                ' The time stamp is taken once and shared by both names, so the .bak and .gzip
                ' files always carry the same stamp, even if the clock passes a second boundary
                ' between the two name builds. The ddMMyyyy_HHmmss pattern gives a 15-character
                ' stamp, producing names shaped like <database>_<ddMMyyyy>_<HHmmss>.bak.
                Dim backupStamp As String = Now.ToString("ddMMyyyy_HHmmss")
                bakFN = bakFN & "_" & backupStamp
                bakFN = bakFN & ".bak"

                Dim GZIPFN As String = ""
                GZIPFN = GZIPFN & var_Config_DBASE.DBase_DBASE_NAME
                GZIPFN = GZIPFN & "_" & backupStamp
                GZIPFN = GZIPFN & ".gzip"

                'Set parameters for management of folders...
                frmGzipProgres.v_bak_file_name = bakFN
                ' The .bak file goes into a temporary subfolder of the destination and the .gzip
                ' file into the GZIP subfolder, giving paths like D:\Backups\<temp subfolder>\<bak
                ' name> and D:\Backups\<gzip subfolder>\<gzip name>.
                frmGzipProgres.v_bak_folder_path = destFolder & str_CONFIG_TEMP_SubFolder & "\"
                ' This full path reads v_bak_folder_path back, so the folder is set first. The
                ' GZIP full path likewise depends on v_gzip_folder_name being assigned earlier.
                frmGzipProgres.v_bak_full_path = frmGzipProgres.v_bak_folder_path & bakFN
                frmGzipProgres.v_gzip_file_name = GZIPFN
                frmGzipProgres.v_gzip_full_path = frmGzipProgres.v_gzip_folder_name & GZIPFN

                'Show backup form
                frmGzipProgres.ShowDialog()

                'Check for errors
                If frmGzipProgres.m_bw_ErrMess = "" Then
                    'Show backup done if there are no errors...
                    Dim frmMsgBox2 As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_MsgBox_BackupDone_OK, Enum_MessageBox.MSG_INFO)
                    frmMsgBox2.ShowDialog()
                    frmMsgBox2.Dispose()
                Else
                    'Show message box that backup failed...
                    Dim frmMsgBox2 As New frm_Pub_MESSAGEBOX(str_Frm_BAKbackup_MsgBox_BackupDone_ERROR & " - " & frmGzipProgres.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    frmMsgBox2.ShowDialog()
                    frmMsgBox2.Dispose()
                End If
                ' m_bw_ErrMess is read before Dispose; an empty string counts as success.
                frmGzipProgres.Dispose()
            End If
        Catch ex As Exception
            ' Any exception while building the paths or showing the forms is shown in full with
            ' ex.ToString and logged. In that case no backup result message appears.
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()
            mod_log_ErrorFileWrite("106044713409" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
