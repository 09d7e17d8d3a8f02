''' <summary>
''' Shows and edits the CSV backup settings held in varConfig_CSV_BACKUP (automatic flag, on-exit
''' flag and interval) and can start a manual CSV backup. The constructor styles the form, fills the
''' fixed texts, and then copies the current config into the value labels. Each option routine
''' changes a value label and then calls SaveNewConfigParams. That routine reads the labels back
''' into varConfig_CSV_BACKUP and serializes the whole object to the config file, so the label texts
''' are what gets saved. F4, F5, F6 and F8 call the same routines as the buttons, and in PC program
''' type the buttons are hidden and F-key hint labels are shown instead. The manual backup runs a
''' modal progress form and passes its text result to mod_backup_restore_csv_SAVE_XML_BACKUP.
''' </summary>
Public Class frm_Dbase_BACKUP_CSV_SETTINGS

    '###################################################################################################################################
    '
    'INITIALIZE MAIN FORM
    '
    '###################################################################################################################################

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   MAIN FORM INIT
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub New()
        ' Display_GUI runs first to apply skin styling and button visibility, then the static
        ' texts are set. DisplayCurrentConfig runs last, so its str_DA/str_NE colours are the
        ' final ones assigned to the value labels during construction.
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()

            Call SetAllStaticStrings()
            Call DisplayCurrentConfig()

        Catch ex As Exception
            ' A failure in any of the three setup steps is only logged: the steps after the
            ' failing one are skipped, but the form is still created and can be shown.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   HANDLE ALL KEY PRESS EVENTS ON KEYBOARD
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub frm_Dbase_BACKUP_CSV_ZIP_MAIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The function keys call the same StartOption routines as the buttons. In PC program type,
        ' where Display_GUI hides every button, these keys are the only way to reach the options.
        ' Keys not listed here are ignored.
        Try
            ' Setting DialogResult on a form shown with ShowDialog closes it. The caller then sees
            ' Cancel, and this form does nothing further when it closes.
            If e.KeyCode = Keys.Escape Then
                ' CANCEL COMMAND AND CLOSE MODAL FORM
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F4 Then
                Call StartOption_UKLJUCI_ISKLJUCI()

            ElseIf e.KeyCode = Keys.F5 Then
                Call StartOption_CSV_ARHIVA_ON_EXIT()

            ElseIf e.KeyCode = Keys.F6 Then
                Call StartOption_CSV_ARHIVA_INTERVAL()

            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOption_IZRADI_KOPIJU_CSV()

            ElseIf e.KeyCode = Keys.F10 Then
                ' memFrm_Calculator and memFrm_Calendar are shared form instances, shown modally
                ' on top of this one. Control returns here when they close.
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '###################################################################################################################################
    '
    'END OF INITIALIZE MAIN FORM
    '
    '###################################################################################################################################

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   GET FIXED / STATIC INFO FOR GUI
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetAllStaticStrings()
        ' All texts come from the shared str_ language variables. The window caption and lbl_main
        ' use the same string.
        Try
            '---------------------------------------------------------------------------------------------------------
            '   LOAD STATIC LANGUAGE INFO FROM FILE
            '---------------------------------------------------------------------------------------------------------

            Me.Text = str_Frm_CSVbackup_LblMain

            lbl_main.Text = str_Frm_CSVbackup_LblMain
            lbl_description.Text = str_Frm_CSVbackup_LblDescription
            lbl_napomena.Text = str_Frm_CSVbackup_LblNapomena

            ' The three static labels name the rows whose values DisplayCurrentConfig writes into
            ' lbl_DA_NE, lbl_csv_on_exit and lbl_csv_interval.
            lbl_stat1.Text = str_Frm_CSVbackup_LblStat_1
            lbl_stat2.Text = str_Frm_CSVbackup_LblStat_2
            lbl_stat3.Text = str_Frm_CSVbackup_LblStat_3

            '---------------------------------------------------------------------------------------------------------
            '   CHANGE BUTTON TEXT FOR UGOSTITELJSTVO AND PC VERSION
            '---------------------------------------------------------------------------------------------------------
            UltraButton_Turn_On_Off.Text = str_Btn_Turn_ON_OFF_AUTO_ARHIVIRANJE
            UltraButton_Arhiva_onExit.Text = str_Btn_ARHIVA_NA_IZLAZU
            UltraButton_IzradiKopiju_CSV.Text = str_Btn_IZRADI_KOPIJU_CSV
            UltraButton_Arhiva_Interval.Text = str_Btn_INTERVAL_ARHIVE

            '---------------------------------------------------------------------------------------------------------
            '   FUNCTION KEYS TEXT
            '---------------------------------------------------------------------------------------------------------
            lab_F_options_1.Text = str_Frm_CSVbackup_Foptions_1
            ' These hint labels are only visible in PC program type (see Display_GUI), where they
            ' stand in for the hidden buttons.
            lab_F_options_2.Text = str_Frm_CSVbackup_Foptions_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   DISPLAY CURRENT CONFIG TO LABELS
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub DisplayCurrentConfig()
        ' The texts written here are read back by SaveNewConfigParams. A flag label must therefore
        ' hold exactly str_DA or str_NE, and the interval label must hold an integer.
        Try
            If varConfig_CSV_BACKUP.CSV_Backup_AUTO = True Then
                lbl_DA_NE.Text = str_DA
                lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_DA_NE.Text = str_NE
                lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            If varConfig_CSV_BACKUP.CSV_Backup_ON_EXIT = True Then
                lbl_csv_on_exit.Text = str_DA
                lbl_csv_on_exit.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_csv_on_exit.Text = str_NE
                lbl_csv_on_exit.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            ' The interval is shown as a plain integer string. For example, 6 becomes "6", and
            ' SaveNewConfigParams later parses "6" back to 6.
            lbl_csv_interval.Text = varConfig_CSV_BACKUP.CSV_Backup_INTERVAL.ToString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   SAVE CONFIG CHANGES TO FILE
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub SaveNewConfigParams()
        ' The config is rebuilt from the label texts, not from separate fields. Any flag label
        ' whose text is not exactly str_DA is saved as False; for example, lbl_DA_NE showing
        ' str_NE sets CSV_Backup_AUTO to False.
        Try
            '---------------------------------------------------------------------------------------------------------
            '   SAVE BOOLEAN PARAMS
            '---------------------------------------------------------------------------------------------------------
            If lbl_DA_NE.Text = str_DA Then
                varConfig_CSV_BACKUP.CSV_Backup_AUTO = True
            Else
                varConfig_CSV_BACKUP.CSV_Backup_AUTO = False
            End If

            ' lbl_csv_on_exit is compared the same way as lbl_DA_NE: only str_DA maps to True.
            If lbl_csv_on_exit.Text = str_DA Then
                varConfig_CSV_BACKUP.CSV_Backup_ON_EXIT = True
            Else
                varConfig_CSV_BACKUP.CSV_Backup_ON_EXIT = False
            End If


            '---------------------------------------------------------------------------------------------------------
            '   SAVE INTERVAL
            '---------------------------------------------------------------------------------------------------------
            varConfig_CSV_BACKUP.CSV_Backup_INTERVAL = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(lbl_csv_interval.Text)

            ' The full varConfig_CSV_BACKUP object is serialized to the file
            ' str_CONFIG_FILE_NAME_CSV_Backup under app_directory. This happens on every option
            ' change, so each confirmed change is written at once, not when the form closes.
            Call modFile_SaveObject_Serialized(varConfig_CSV_BACKUP, app_directory & "\" & str_CONFIG_FILE_NAME_CSV_Backup)

        Catch ex As Exception
            ' A failed save is shown to the user as well as logged. Any fields already assigned
            ' above stay changed in memory even though the file write did not finish.
            Dim frm_MSGBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_MSGBOX.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '###################################################################################################################################
    '
    'ALL OPTIONS SELECTION PRIVATE SUBS
    '
    '###################################################################################################################################

    Private Sub UltraButtons_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Turn_On_Off.Click, UltraButton_Arhiva_onExit.Click, UltraButton_Arhiva_Interval.Click, UltraButton_IzradiKopiju_CSV.Click
        ' One handler serves all five buttons and dispatches on the control's Name string. If a
        ' button is renamed in the designer, its Case string must change too, or the click matches
        ' no case and does nothing. The CType cast expects every sender to be an UltraButton.
        Try
            Dim UTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case UTN.Name
                Case "UltraButton_Turn_On_Off"
                    Call StartOption_UKLJUCI_ISKLJUCI()

                Case "UltraButton_Arhiva_onExit"
                    Call StartOption_CSV_ARHIVA_ON_EXIT()

                Case "UltraButton_Arhiva_Interval"
                    Call StartOption_CSV_ARHIVA_INTERVAL()

                Case "UltraButton_IzradiKopiju_CSV"
                    Call StartOption_IZRADI_KOPIJU_CSV()

                Case "UltraButton_Cancel"
                    ' As with Escape, setting DialogResult closes the modal form with a Cancel
                    ' result.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '***********************************************************************************************************************************
    '
    ' GUI SETUP SUBS
    '
    '***********************************************************************************************************************************

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   SET PICTURE BOX AND LOAD ALL GUI COMPONENTS
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub Display_GUI()
        Try
            ' Form and control styling comes from the shared ObjSkin_FORMS and SET_GUI_FORMS_
            ' helpers, so this form follows the same skin as the rest of the program.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````
            '   SET GUI LABELS
            '````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````
            'STATIC LABLES
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            ' The value labels get the main data style, while lbl_napomena gets the error style
            ' below. DisplayCurrentConfig later overrides the flag label colours with the OK or
            ' Error colour.
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)

            'MAIN DTATA LABLES
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_DA_NE)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_csv_on_exit)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_csv_interval)

            ' lbl_napomena is styled as an error label; its text is set in SetAllStaticStrings.
            Call SET_GUI_FORMS_LABEL_ERROR(lbl_napomena)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            '-----------------------------------------------------------------------------------------------------------------------------------
            '   SET ULTRA BUTTONS
            '-----------------------------------------------------------------------------------------------------------------------------------
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Turn_On_Off)
            ' Each of the five buttons, including Cancel, gets the same button styling.
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Arhiva_onExit)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Arhiva_Interval)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzradiKopiju_CSV)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            '```````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````
            '   CHANGE/SET BUTTON VISIBILITY FOR UGOSTITELJSTVO AND PC VERSION
            '````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````````
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'KEYPRESS FUNCTIONS
                'TurnOnOffArhiv
                UltraButton_Turn_On_Off.Visible = False
                'Arhiva interval
                UltraButton_Arhiva_Interval.Visible = False
                'Arhiva On Exit
                UltraButton_Arhiva_onExit.Visible = False
                'Izradi kopiju
                UltraButton_IzradiKopiju_CSV.Visible = False
                ' In PC program type every button, including Cancel, is hidden and the two F-key
                ' hint labels are shown. Escape and the F-keys in the KeyDown handler then remain
                ' the only way to use the form.
                UltraButton_Cancel.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                'KEYPRESS FUNCTIONS OPTIONS
                'TurnOnOffArhiv
                UltraButton_Turn_On_Off.Visible = True
                'Arhiva interval
                UltraButton_Arhiva_Interval.Visible = True
                'Arhiva On Exit
                UltraButton_Arhiva_onExit.Visible = True
                'Izradi kopiju
                UltraButton_IzradiKopiju_CSV.Visible = True
                ' In every other program type, all buttons are shown and the F-key hint labels are
                ' hidden. The KeyDown shortcuts still work in this mode too.
                UltraButton_Cancel.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478006" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '###################################################################################################################################
    '
    ' STARTUP OPTIONS SELECTION FOR CSV BACKUP MENU
    '
    '###################################################################################################################################

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   START OPTION - UKLJUCI / ISKLJUCI OPCIJU AUTOMATSKOG ARHIVIRANJA
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_UKLJUCI_ISKLJUCI()
        ' Toggles CSV_Backup_AUTO, with the question text chosen by its current state. Any answer
        ' other than OK exits before the label or config is touched, so nothing is saved.
        Try
            If varConfig_CSV_BACKUP.CSV_Backup_AUTO = True Then
                Dim frm_MSGBOX As New frm_Pub_MESSAGEBOX(str_Frm_CSVbackup_MsgBox_AskUse_OFF, Enum_MessageBox.MSG_QUESTION)
                frm_MSGBOX.ShowDialog()
                If frm_MSGBOX.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_DA_NE.Text = str_NE
                ' The flag is set here directly and again inside SaveNewConfigParams from the
                ' label text. Both agree because the label was just set to the matching str_DA or
                ' str_NE.
                varConfig_CSV_BACKUP.CSV_Backup_AUTO = False
            Else
                Dim frm_MSGBOX As New frm_Pub_MESSAGEBOX(str_Frm_CSVbackup_MsgBox_AskUse_ON, Enum_MessageBox.MSG_QUESTION)
                frm_MSGBOX.ShowDialog()
                If frm_MSGBOX.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                lbl_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_DA_NE.Text = str_DA
                varConfig_CSV_BACKUP.CSV_Backup_AUTO = True
            End If

            ' Persists the change right away. Save errors are handled and logged inside
            ' SaveNewConfigParams, not by this routine's Catch.
            Call SaveNewConfigParams()

        Catch ex As Exception
            Dim frm_MSGBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_MSGBOX.ShowDialog()
            ' This Catch only receives errors from the dialogs and label updates above.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("255532444010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   START OPTION - CSV ARHIVIRANJE NA IZLAZU IZ PROGRAMA
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_CSV_ARHIVA_ON_EXIT()
        Try
            ' mod_Input_INSERT_BOOLEAN returns a string. str_SYS_KEYBOARD_CANCELED means the input
            ' was cancelled, so nothing changes and nothing is saved.
            Dim str_da_ne As String = mod_INPUT.mod_Input_INSERT_BOOLEAN(frm_lic_regInfo_Keyboard_INSERT)
            If str_da_ne <> str_SYS_KEYBOARD_CANCELED Then
                ' Only str_D maps to str_DA. Any other answer that was not a cancel is treated as
                ' str_NE.
                If str_da_ne = str_D Then
                    lbl_csv_on_exit.Text = str_DA
                    lbl_csv_on_exit.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Else
                    lbl_csv_on_exit.Text = str_NE
                    lbl_csv_on_exit.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If

                ' The save is inside the cancel check, so the config file is only written when the
                ' user actually gave an answer.
                Call SaveNewConfigParams()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   START OPTION - CSV ARHIVA INTERVAL
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_CSV_ARHIVA_INTERVAL()
        Try
            Dim varInterval As Integer
            ' The value currently shown in the label is parsed and passed as the starting value of
            ' the integer input dialog.
            varInterval = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(lbl_csv_interval.Text)

            ' The result is stored in the shared module variable mod_variable_Var_INTEGER_2, not
            ' in a local. Any other code reading that variable will see this value afterwards.
            mod_variable_Var_INTEGER_2 = CInt(mod_INPUT.mod_Input_INSERT_INTEGER(varInterval, str_Frm_CSVbackup_MsgBox_InsertInterval, False))

            ' The cancel sentinel is checked before clamping. Otherwise clamping could turn the
            ' sentinel into a real interval.
            If mod_variable_Var_INTEGER_2 = var_Enum_KEYBOARD_NR_CANCELED Then
                Exit Sub
            End If

            ' The interval is kept within 1 to 24. For example, 0 becomes 1, 30 becomes 24, and 6
            ' stays 6.
            If mod_variable_Var_INTEGER_2 < 1 Then
                mod_variable_Var_INTEGER_2 = 1
            ElseIf mod_variable_Var_INTEGER_2 > 24 Then
                mod_variable_Var_INTEGER_2 = 24
            End If

            ' The clamped value goes into the label first, because SaveNewConfigParams takes the
            ' interval from the label text.
            lbl_csv_interval.Text = mod_variable_Var_INTEGER_2.ToString

            Call SaveNewConfigParams()

        Catch ex As Exception
            ' Unlike the other error boxes on this form, this one shows the full ex.ToString text
            ' rather than ex.Message.
            Dim frm_MSGBOX As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_MSGBOX.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604472119" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    '   START OPTION - IZRADI SIGURNOSNU KOPIJU PODATAKA (CSV FORMAT)
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_IZRADI_KOPIJU_CSV()
        Try
            ' The backup only starts after the user confirms with OK. Any other result returns
            ' without creating the progress form.
            Dim frm_MSGBOX As New frm_Pub_MESSAGEBOX(str_Frm_CSVbackup_MsgBox_AskBackup, Enum_MessageBox.MSG_QUESTION)
            frm_MSGBOX.ShowDialog()
            If frm_MSGBOX.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            ' The shared var_BackRest_Cur_BluePOS_TYPE is set before the progress form is created,
            ' so it already holds str_UGOSTITELJSTVO while that form runs.
            var_BackRest_Cur_BluePOS_TYPE = str_UGOSTITELJSTVO

            ' The progress form receives a mode value, the caption text and var_Config_DBASE.
            ' ShowDialog blocks until it closes, and the outcome is then read from its
            ' Var_ErrorDescription and v_ResultObj.
            Dim DBMain As New frm_Dbase_BACKUP_CSV_PROGRESS(Enum_DB_Wait_With_Progress.KALKULACIJA_ARTIKALA, "KREIRANJE ARHIVE ZALNONOR BAZE PODATAKA U TIJEKU...", var_Config_DBASE)

            DBMain.ShowDialog()

            'UCITAJ PONOVO GUI
            Me.Refresh()
            ' Repaints this form and processes pending messages after the progress dialog closes,
            ' before the result message box opens.
            Application.DoEvents()

            ' An empty Var_ErrorDescription is treated as success. Any text is treated as failure,
            ' and v_ResultObj is not used in that case.
            If DBMain.Var_ErrorDescription = "" Then

                'OCISTI STARE ZIP ARHIVE
                ' v_ResultObj holds the tables' CSV text after a successful run: it is written, zipped into the
                ' year's folder of Backup_CSV, and the old archives there are cleared.
                Call mod_backup_restore_csv_SAVE_XML_BACKUP(CStr(DBMain.v_ResultObj))

                ' The success message is shown only after mod_backup_restore_csv_SAVE_XML_BACKUP
                ' returns. If that call throws, the Catch below shows the exception instead.
                Dim FFMESSAG As New frm_Pub_MESSAGEBOX(str_Frm_CSVbackup_MsgBox_BackupDone_OK, Enum_MessageBox.MSG_INFO)
                FFMESSAG.ShowDialog()
            Else
                ' The progress form's error text is appended after " - " to the failure message,
                ' so the user sees the cause.
                Dim FFMESSAG As New frm_Pub_MESSAGEBOX(str_Frm_CSVbackup_MsgBox_BackupDone_ERROR & " - " & DBMain.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                FFMESSAG.ShowDialog()
            End If

        Catch ex As Exception
            ' This shows and logs any exception from the confirmation, the progress form or the
            ' archive save step.
            Dim frm_MSGBOX As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm_MSGBOX.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10604478009" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
