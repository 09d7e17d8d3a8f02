' Starts financial reports for the administrator control. Each public method asks the user for a
' day, a period or a date-and-time range through a modal dialog, and some also ask for a row from
' a list loaded from the database. The chosen values go into the control's Param_Input_ fields and
' Current_BWindex is set to a value that differs per method. The view is then switched with
' SetView_PLEASE_WAIT, and a new BackgroundWorker is stored in bw_main and started. The fields and
' the index are written before RunWorkerAsync, so they are in place when the background run
' begins; cancelling any dialog ends the method without starting a worker.
Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    'Varijable s dodijeljenim vrijednostima pri pokretanju BW

    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA()
        ' Date-only mode turns the range into whole days, while date-and-time mode passes the
        ' dialog's values unchanged. Either way Param_Input_1 gets the start, Param_Input_2 the
        ' end and Param_Input_7 the period type, and then the worker starts with index 49.
        Try
            ' A flag value of False selects the date-only dialog. Any other value selects the
            ' dialog with time of day, which first gets a description text through SetMessage.
            If (mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False) Then

                'Otvaranje PERIOD DATUM
                memFrm_Izvj_SelectPeriod.ShowDialog()

                ' Several methods in this file reuse the same dialog object, so its start and end
                ' values are read right after this check, while they still come from the call just
                ' made; only OK continues.
                If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime
                    Dim to_date_tmp As DateTime

                    ' Both values are read as full DateTime values, but any time part they carry
                    ' is dropped when the range is rebuilt below.
                    fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    ' Rebuilding from Year, Month and Day sets the start to midnight, so a start
                    ' picked on day D at 14:30 becomes D 00:00:00.
                    Me.Param_Input_1 = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                    ' The end moves to the last whole second of its day, so day E at 09:10 becomes
                    ' E 23:59:59. A one-day pick where D equals E spans D 00:00:00 to D 23:59:59,
                    ' and a value with a fractional second after 23:59:59 falls past this end.
                    Me.Param_Input_2 = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)
                    ' Param_Input_7 records which branch produced the range: PERIOD here, VRIJEME
                    ' in the time branch. Both branches fill the same two slots.
                    Me.Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    ' On cancel the Param_Input_ fields keep whatever an earlier run left in them,
                    ' and nothing is started.
                    Exit Sub
                End If
            Else
                'Otvaranje PERIOD VRIJEME
                mod_STARTUP.memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA)
                ' SetMessage runs before ShowDialog, so the dialog already holds this report's
                ' description when it opens.
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If (memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_time_tmp As DateTime
                    Dim to_time_tmp As DateTime

                    fo_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    to_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    ' Start and end keep their time of day, so a range from 08:00 to 16:00 on one
                    ' day is passed exactly as picked, unlike in the date branch.
                    Me.Param_Input_1 = fo_time_tmp
                    Me.Param_Input_2 = to_time_tmp
                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    ' Cancelling the time dialog likewise leaves the fields untouched and starts
                    ' nothing.
                    Exit Sub
                End If
            End If

            ' The waiting view is set on the UI thread only after every dialog has closed with OK,
            ' just before the worker starts.
            SetView_PLEASE_WAIT()

            ' Current_BWindex and the Param_Input_ slots written above together make up the input
            ' for the background run. Each method in this file uses a different index and its own
            ' slot layout, so change the index and the slots together.
            Current_BWindex = 49
            ' A fresh BackgroundWorker replaces whatever bw_main held before, so this code no
            ' longer references the earlier instance.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            ' The new exception holds a tag, a line break and the caught message. Its inner
            ' exception is the caught exception's InnerException, not the caught exception itself,
            ' so the caught exception's own stack trace is not attached.
            Throw New Exception("Throw...22332325" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow as the method above, with worker index 51 and its own description text
    ''' for the time dialog.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA()
        Try
            If (mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False) Then

                'Otvaranje PERIOD DATUM
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime
                    Dim to_date_tmp As DateTime

                    fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    ' The range is turned into whole days exactly as in the first method: D
                    ' 00:00:00 through E 23:59:59.
                    Me.Param_Input_1 = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                    Me.Param_Input_2 = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)
                    Me.Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    Exit Sub
                End If
            Else
                'Otvaranje PERIOD VRIJEME
                mod_STARTUP.memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If (memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_time_tmp As DateTime
                    Dim to_time_tmp As DateTime

                    fo_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    to_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = fo_time_tmp
                    Me.Param_Input_2 = to_time_tmp
                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    Exit Sub
                End If
            End If

            SetView_PLEASE_WAIT()

            Current_BWindex = 51
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22332327" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow with worker index 52; in the time branch it passes the same
    ''' description text as the previous method.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA_POREZI()
        Try
            If (mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False) Then

                'Otvaranje PERIOD DATUM
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime
                    Dim to_date_tmp As DateTime

                    fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Me.Param_Input_1 = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                    Me.Param_Input_2 = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)
                    Me.Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    Exit Sub
                End If
            Else
                'Otvaranje PERIOD VRIJEME
                mod_STARTUP.memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If (memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_time_tmp As DateTime
                    Dim to_time_tmp As DateTime

                    fo_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    to_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = fo_time_tmp
                    Me.Param_Input_2 = to_time_tmp
                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    Exit Sub
                End If
            End If

            SetView_PLEASE_WAIT()

            Current_BWindex = 52
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...637454327" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow with worker index 53 and its own description text.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA()
        Try
            If (mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False) Then

                'Otvaranje PERIOD DATUM
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime
                    Dim to_date_tmp As DateTime

                    fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Me.Param_Input_1 = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                    Me.Param_Input_2 = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)
                    Me.Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    Exit Sub
                End If
            Else
                'Otvaranje PERIOD VRIJEME
                mod_STARTUP.memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KASAMA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If (memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_time_tmp As DateTime
                    Dim to_time_tmp As DateTime

                    fo_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    to_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = fo_time_tmp
                    Me.Param_Input_2 = to_time_tmp
                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    Exit Sub
                End If
            End If

            SetView_PLEASE_WAIT()

            Current_BWindex = 53
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22332328" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow with worker index 54; its description text is read through
    ''' mod_LANGUAGE_NEW by qualified name.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA_PLACANJA()
        Try
            If (mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False) Then

                'Otvaranje PERIOD DATUM
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime
                    Dim to_date_tmp As DateTime

                    fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Me.Param_Input_1 = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                    Me.Param_Input_2 = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)
                    Me.Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    Exit Sub
                End If
            Else
                'Otvaranje PERIOD VRIJEME
                mod_STARTUP.memFrm_Izvj_SelectPeriod_WithTime.SetMessage(mod_LANGUAGE_NEW.str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KASAMA_PLACANJA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If (memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_time_tmp As DateTime
                    Dim to_time_tmp As DateTime

                    fo_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    to_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = fo_time_tmp
                    Me.Param_Input_2 = to_time_tmp
                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    Exit Sub
                End If
            End If

            SetView_PLEASE_WAIT()

            Current_BWindex = 54
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22332328" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow with worker index 56.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENAMA()
        Try
            If (mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False) Then

                'Otvaranje PERIOD DATUM
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime
                    Dim to_date_tmp As DateTime

                    fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Me.Param_Input_1 = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                    Me.Param_Input_2 = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)
                    Me.Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    Exit Sub
                End If
            Else
                'Otvaranje PERIOD VRIJEME
                mod_STARTUP.memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_SMJENAMA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If (memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_time_tmp As DateTime
                    Dim to_time_tmp As DateTime

                    fo_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    to_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = fo_time_tmp
                    Me.Param_Input_2 = to_time_tmp
                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    Exit Sub
                End If
            End If

            SetView_PLEASE_WAIT()

            Current_BWindex = 56
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22332328" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a second step after the range: the list from DBase_Get_SMJENE must have rows and one
    ''' must be chosen. That row fills Param_Input_3 to Param_Input_5 before the worker starts with
    ''' index 57.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA()
        Try
            Dim db_list As cls_osn_SMJENA_List

            If (mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False) Then

                'Otvaranje PERIOD DATUM
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime
                    Dim to_date_tmp As DateTime

                    fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Me.Param_Input_1 = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                    Me.Param_Input_2 = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)
                    Me.Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    Exit Sub
                End If
            Else

                'Otvaranje PERIOD VRIJEME
                mod_STARTUP.memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If (memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_time_tmp As DateTime
                    Dim to_time_tmp As DateTime

                    fo_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    to_time_tmp = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = fo_time_tmp
                    Me.Param_Input_2 = to_time_tmp
                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    Exit Sub
                End If
            End If

            ' The list is loaded only after a range has been confirmed. Param_Input_1, _2 and _7
            ' are already written at this point, even if the method exits below.
            db_list = var_DatabaseObject.DBase_Get_SMJENE()
            ' With zero rows an error message box is shown and the method exits, so no worker
            ' starts without a row to pick.
            If (db_list.Lista_DTable.Rows.Count = 0) Then
                Dim tmp_msgbox As frm_Pub_MESSAGEBOX
                tmp_msgbox = New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_NO_SMJENA, Enum_MessageBox.MSG_ERROR)
                tmp_msgbox.ShowDialog()
                Exit Sub
            Else
                Dim tmp_list As New frm_Pub_LIST_SELECT_SMALL

                tmp_list.enum_CurFormSelectListSmall = Enum_SelectListSmall.SMJENE
                tmp_list.SetData(db_list.Lista_DTable)
                tmp_list.ShowDialog()
                ' Refresh and DoEvents let the control repaint and handle pending messages after
                ' the modal list closes, before the row is read and the worker starts.
                Me.Refresh()
                Application.DoEvents()

                If (tmp_list.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' The chosen row is read from sel_SortByRow by column name. sm_name is
                    ' converted as text, while sm_start and sm_end go through the date conversion
                    ' into slots 4 and 5.
                    Me.Param_Input_3 = mod_convert_data_DB_To_APP_Get_TEXT(tmp_list.sel_SortByRow.Cells("sm_name").Value) 'Naziv smjene - cls_osn_SMJENA
                    Me.Param_Input_4 = mod_convert_data_DB_To_APP_Get_DATE(tmp_list.sel_SortByRow.Cells("sm_start").Value) 'Datum s - cls_osn_SMJENA
                    Me.Param_Input_5 = mod_convert_data_DB_To_APP_Get_DATE(tmp_list.sel_SortByRow.Cells("sm_end").Value) 'Datum do - cls_osn_SMJENA

                    ' Here the waiting view and the worker start only inside the list's OK branch,
                    ' because they need the row values from above.
                    SetView_PLEASE_WAIT()

                    Current_BWindex = 57
                    bw_main = New System.ComponentModel.BackgroundWorker
                    bw_main.RunWorkerAsync()
                Else
                    Exit Sub
                End If
            End If


        Catch ex As Exception
            Throw New Exception("Throw...4543523333" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Has no config check: a single day is chosen and packed into a cls_izvj_Fin_NAPOJNICE object,
    ''' which goes alone into Param_Input_1 for index 42. On cancel the code falls through to the
    ''' end without an explicit exit.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE()
        Try
            'Otvaranje DNEVNO
            memFrm_Izvj_SelectDay.ShowDialog()

            If (memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim db_izbor As cls_izvj_Fin_NAPOJNICE
                Dim fo_date_tmp As DateTime

                fo_date_tmp = memFrm_Izvj_SelectDay.var_SelectedDay

                db_izbor = New cls_izvj_Fin_NAPOJNICE
                db_izbor.enum_PeriodType = Enum_Period_Type.DNEVNO
                ' The three-argument constructor gives midnight, so day D at 17:45 becomes D
                ' 00:00:00. Only SelectedDay is set, together with enum_PeriodType DNEVNO.
                db_izbor.SelectedDay = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day)

                Me.Param_Input_1 = db_izbor

                SetView_PLEASE_WAIT()


                Current_BWindex = 42
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...546234436" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Works as the period form of the previous method. It uses the same object type with
    ''' enum_PeriodType PERIOD and SelectedDay_Start and SelectedDay_End set to 00:00:00 and
    ''' 23:59:59, then starts index 59's neighbour, index 58.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE()
        Try
            'Otvaranje PERIOD DATUM
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim db_izbor As cls_izvj_Fin_NAPOJNICE
                Dim fo_date_tmp As DateTime
                Dim to_date_tmp As DateTime

                fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                db_izbor = New cls_izvj_Fin_NAPOJNICE
                db_izbor.enum_PeriodType = Enum_Period_Type.PERIOD
                db_izbor.SelectedDay_Start = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                db_izbor.SelectedDay_End = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)

                Me.Param_Input_1 = db_izbor

                SetView_PLEASE_WAIT()

                Current_BWindex = 58
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...87566482" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for the period first, then for a row from the list loaded with
    ''' DBase_Get_KONOBAR_LISTA(True). Both dialogs must return OK before index 59 starts.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE_KONOBAR()
        Try

            'Otvaranje PERIOD DATUM
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim fo_date_tmp As DateTime
                Dim to_date_tmp As DateTime

                fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Dim db_list As cls_osn_KONOBAR_List
                ' The list is loaded only after the period dialog returned OK, so cancelling the
                ' period skips the database call.
                db_list = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

                Dim tmp_list As New frm_Pub_LIST_SELECT_MEDIUM
                tmp_list.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
                ' This list form takes Lista_DView, while the smaller list form earlier in this
                ' file takes Lista_DTable.
                tmp_list.SetData(db_list.Lista_DView)
                tmp_list.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                If (tmp_list.DialogResult = Windows.Forms.DialogResult.OK) Then

                    Dim db_izbor As cls_izvj_Fin_KONOBAR_NAPOJNICE
                    db_izbor = New cls_izvj_Fin_KONOBAR_NAPOJNICE
                    db_izbor.enum_PeriodType = Enum_Period_Type.PERIOD
                    db_izbor.SelectedDay_Start = New DateTime(fo_date_tmp.Year, fo_date_tmp.Month, fo_date_tmp.Day, 0, 0, 0)
                    db_izbor.SelectedDay_End = New DateTime(to_date_tmp.Year, to_date_tmp.Month, to_date_tmp.Day, 23, 59, 59)
                    ' kn_id_pk is converted to Integer and kn_name to text, both read from
                    ' sel_Row. They travel inside the cls_izvj_Fin_KONOBAR_NAPOJNICE object
                    ' together with the whole-day range.
                    db_izbor.KONOBAR_ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_list.sel_Row.Cells("kn_id_pk").Value)
                    db_izbor.KONOBAR_NAME = mod_convert_data_DB_To_APP_Get_TEXT(tmp_list.sel_Row.Cells("kn_name").Value)

                    Me.Param_Input_1 = db_izbor

                    SetView_PLEASE_WAIT()

                    Current_BWindex = 59
                    bw_main = New System.ComponentModel.BackgroundWorker
                    bw_main.RunWorkerAsync()

                Else
                    Exit Sub
                End If
            Else
                ' Cancelling the period dialog exits before any list is loaded or shown.
                Exit Sub
            End If

        Catch ex As Exception
            Throw New Exception("Throw...7634555422" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Day form for index 44: the chosen day is stored in Param_Input_1 exactly as returned,
    ''' without the midnight rebuild used by the other day method.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE()
        Try
            'Otvaranje DNEVNO
            memFrm_Izvj_SelectDay.ShowDialog()

            If (memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim fo_date_tmp As DateTime

                fo_date_tmp = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = fo_date_tmp

                SetView_PLEASE_WAIT()

                Current_BWindex = 44
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...98798786" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period form for index 60: start and end go to Param_Input_1 and _2 exactly as the dialog
    ''' returns them, without the 00:00:00 and 23:59:59 adjustment, and Param_Input_7 is not
    ''' written.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE()
        Try
            'Otvaranje PERIOD DATUM
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim fo_date_tmp As DateTime
                Dim to_date_tmp As DateTime

                fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End


                Me.Param_Input_1 = fo_date_tmp
                Me.Param_Input_2 = to_date_tmp

                SetView_PLEASE_WAIT()

                Current_BWindex = 60
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...8786776682" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the list first and the day second, the reverse of the period method with a list above.
    ''' Cancelling the list skips the day dialog entirely.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE_KONOBAR()
        Try
            Dim db_list As cls_osn_KONOBAR_List
            db_list = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

            Dim tmp_list As New frm_Pub_LIST_SELECT_MEDIUM
            tmp_list.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            tmp_list.SetData(db_list.Lista_DView)
            tmp_list.ShowDialog()

            If (tmp_list.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim tmp_kn_id As Integer
                Dim tmp_kn_name As String

                ' Id and name are kept in locals because the Param_Input_ slots are written only
                ' after the day has also been confirmed.
                tmp_kn_id = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_list.sel_Row.Cells("kn_id_pk").Value)
                tmp_kn_name = mod_convert_data_DB_To_APP_Get_TEXT(tmp_list.sel_Row.Cells("kn_name").Value)


                'Otvaranje DNEVNO
                memFrm_Izvj_SelectDay.ShowDialog()

                If (memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime

                    fo_date_tmp = memFrm_Izvj_SelectDay.var_SelectedDay

                    ' Slot layout for index 45: the day as returned in 1, the id in 2 and the name
                    ' in 3.
                    Me.Param_Input_1 = fo_date_tmp
                    Me.Param_Input_2 = tmp_kn_id
                    Me.Param_Input_3 = tmp_kn_name

                    SetView_PLEASE_WAIT()


                    Current_BWindex = 45
                    bw_main = New System.ComponentModel.BackgroundWorker
                    bw_main.RunWorkerAsync()

                End If
            End If
        Catch ex As Exception
            Throw New Exception("Throw...98798786" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same order as the previous method, with a period dialog in place of the day dialog
    ''' and index 61.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE_KONOBAR()
        Try
            Dim db_list As cls_osn_KONOBAR_List
            db_list = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

            Dim tmp_list As New frm_Pub_LIST_SELECT_MEDIUM
            tmp_list.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            tmp_list.SetData(db_list.Lista_DView)
            tmp_list.ShowDialog()

            If (tmp_list.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim tmp_kn_id As Integer
                Dim tmp_kn_name As String

                tmp_kn_id = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_list.sel_Row.Cells("kn_id_pk").Value)
                tmp_kn_name = mod_convert_data_DB_To_APP_Get_TEXT(tmp_list.sel_Row.Cells("kn_name").Value)


                'Otvaranje PERIOD DATUM
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim fo_date_tmp As DateTime
                    Dim to_date_tmp As DateTime

                    fo_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    to_date_tmp = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    ' Slot layout for index 61: start in 1, end in 2, id in 3 and name in 4. Start
                    ' and end are passed as returned, without the whole-day adjustment.
                    Me.Param_Input_1 = fo_date_tmp
                    Me.Param_Input_2 = to_date_tmp
                    Me.Param_Input_3 = tmp_kn_id
                    Me.Param_Input_4 = tmp_kn_name

                    SetView_PLEASE_WAIT()

                    Current_BWindex = 61
                    bw_main = New System.ComponentModel.BackgroundWorker
                    bw_main.RunWorkerAsync()
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Throw...8787665682" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

End Class
