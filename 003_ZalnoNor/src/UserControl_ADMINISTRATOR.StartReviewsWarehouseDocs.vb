' Collects the inputs for the administrator's bill reports and warehouse jobs from modal dialogs,
' writes them to the shared fields Param_Input_1 to Param_Input_5, and starts a new
' BackgroundWorker in bw_main. Every start path keeps one order: fill the parameters, call
' SetView_PLEASE_WAIT, write the job number to Current_BWindex, then create and run the worker.
' When a dialog is cancelled, no worker starts and Current_BWindex is not changed, although
' parameters written before a later dialog may already have been overwritten. A failure raised on
' the UI thread is rethrown as a new Exception whose message begins with a tag unique to most
' methods.
Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shows a new query form on each call and, on OK, passes its SelQueryObject unchanged as
    ''' Param_Input_1 for job 202. No dates are collected, so Param_Input_2 and the later fields
    ''' keep whatever an earlier run left in them.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_POSEBNI_RACUNI()
        Try
            'OK select query
            Dim FQuery As frm_Pregledi_RACUN_List_Special_Query = New frm_Pregledi_RACUN_List_Special_Query()
            ' DialogResult is read from the form's property after ShowDialog returns. Any result
            ' other than OK ends the method with nothing changed.
            FQuery.ShowDialog()
            'variable from query form FQuery.SelQueryObject
            If (FQuery.DialogResult = Windows.Forms.DialogResult.OK) Then
                'pass variable to param_input_1
                Param_Input_1 = FQuery.SelQueryObject
                ' The parameters are written before the worker is created, so they are in place
                ' when RunWorkerAsync hands the job to another thread.
                SetView_PLEASE_WAIT()
                Current_BWindex = 202
                ' A new BackgroundWorker replaces bw_main on every start. RunWorkerAsync throws
                ' InvalidOperationException on a worker that is still busy, and a fresh instance
                ' never is.
                bw_main = New System.ComponentModel.BackgroundWorker()
                ' RunWorkerAsync returns at once. Exceptions thrown inside the job come back
                ' through the worker, not through this method's Catch.
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...281130042" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 203 takes a start and an end from the shared period dialog and widens both to whole
    ''' days.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_RACUNI_ZA_TVRTKE()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            ' memFrm_Izvj_SelectPeriod is a member instance that is reused across calls, so its
            ' var_SelectedDay_ fields are read only after it returns OK.
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                ' The start is cut to 00:00:00 and the end is pushed to 23:59:59 of its day. For
                ' example, a start chosen at 10:15 and an end chosen at 08:00 become the start day
                ' at 00:00:00 through the end day at 23:59:59, so both end days are included in
                ' full.
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 203
                ' Because each call replaces bw_main, a previous worker that is still running can
                ' no longer be reached through this field.
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330043" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Job 204 uses the same whole-day period bounds as job 203; only the job index and the error
    ''' tag differ.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_RACUNI_ZA_KRED_KARTICE()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 204
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330044" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 205 needs a period plus one payment method; the method's id and name go to Param_Input_3
    ''' and Param_Input_4. Param_Input_1 and Param_Input_2 are written before the list opens, so
    ''' cancelling the list leaves them changed and starts no job.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_RACUNI_PO_NACINU_PLACANJA()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                ' The table returned by DBase_Get_NACINI_PLACANJA fills the small selection list;
                ' the argument is passed as it stands.
                Dim DT_NACINI_PLACANJA As DataTable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(1)
                Dim FForm As frm_Pub_LIST_SELECT_SMALL = New frm_Pub_LIST_SELECT_SMALL()
                FForm.enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA
                FForm.SetData(DT_NACINI_PLACANJA)
                FForm.ShowDialog()
                ' Refresh and DoEvents let the control repaint after the modal list closes, before
                ' the wait view is shown.
                Me.Refresh()
                Application.DoEvents()
                If (FForm.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' The chosen row is read through sel_SortByRow by the column names np_id_pk
                    ' and np_name. Both values pass through the DB-to-app converters rather than
                    ' direct casts.
                    Param_Input_3 = mod_convert_data_DB_To_APP_Get_INTEGER(FForm.sel_SortByRow.Cells("np_id_pk").Value) 'pass number of nacin_placanja
                    Param_Input_4 = mod_convert_data_DB_To_APP_Get_TEXT(FForm.sel_SortByRow.Cells("np_name").Value) 'pass name of nacin_placanja
                    SetView_PLEASE_WAIT()
                    Current_BWindex = 205
                    bw_main = New System.ComponentModel.BackgroundWorker()
                    bw_main.RunWorkerAsync()
                End If
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330045" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 206 takes a period and one company. The chosen grid row is copied into a
    ''' cls_osn_TVRTKA_Item, and that whole object, not only its id, becomes Param_Input_3.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_RACUNI_PO_POJEDINIM_TVRTKAMA()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                ' The company list comes from DBase_Get_TVRTKE_LISTA called with -1, and its
                ' Lista_DView is bound to the medium selection form.
                Dim cls_osn_TVRTKA_List As cls_osn_TVRTKA_List = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
                Dim FForm As frm_Pub_LIST_SELECT_MEDIUM = New frm_Pub_LIST_SELECT_MEDIUM()
                FForm.enum_FormSelectMedData = Enum_SelectListMedium.TVRTKE
                FForm.SetData(cls_osn_TVRTKA_List.Lista_DView)
                FForm.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                ' Only OK starts the job; any other close leaves the period parameters set but
                ' starts nothing.
                If (FForm.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim sel_cls_osn_TVRTKA_Item As cls_osn_TVRTKA_Item = New cls_osn_TVRTKA_Item
                    With sel_cls_osn_TVRTKA_Item
                        ' The fields are filled from the row in sel_Row by the column names
                        ' tv_id_pk, tv_ime, tv_adresa, tv_mjesto and tv_maticni_broj. Renaming a
                        ' column breaks these lookups at run time, not at compile time.
                        .ID = mod_convert_data_DB_To_APP_Get_INTEGER(FForm.sel_Row.Cells("tv_id_pk").Value)
                        .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(FForm.sel_Row.Cells("tv_ime").Value)

                        .Adresa = mod_convert_data_DB_To_APP_Get_TEXT(FForm.sel_Row.Cells("tv_adresa").Value)
                        .Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(FForm.sel_Row.Cells("tv_mjesto").Value)
                        .MB = mod_convert_data_DB_To_APP_Get_TEXT(FForm.sel_Row.Cells("tv_maticni_broj").Value)
                    End With
                    ' Param_Input_3 holds a cls_osn_TVRTKA_Item for this job but an Integer for
                    ' job 205, so the type of each field depends on the job index.
                    Param_Input_3 = sel_cls_osn_TVRTKA_Item 'pass TVRTKA_Item of selected rows
                    SetView_PLEASE_WAIT()
                    Current_BWindex = 206
                    bw_main = New System.ComponentModel.BackgroundWorker()
                    bw_main.RunWorkerAsync()
                End If
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330046" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 208 uses only the whole-day period.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_STORNIRANI_RACUNI()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                ' This is the same parameter shape as jobs 203 and 204, so Current_BWindex alone
                ' tells this job apart from them.
                Current_BWindex = 208
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330047" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 209 takes a single day. Param_Input_1 is set to midnight of that day, and Param_Input_2
    ''' is not touched.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_LISTA_RACUNA_DETAIL_DNEVNO()
        Try
            'OK select day
            memFrm_Izvj_SelectDay.ShowDialog()
            ' The single-day dialog exposes var_SelectedDay. The three-argument Date constructor
            ' below drops its time part.
            If (memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult variable var_SelectedDay has value
                'Pass selected day
                Dim selectedDay As Date = memFrm_Izvj_SelectDay.var_SelectedDay
                '
                Param_Input_1 = New Date(selectedDay.Year, selectedDay.Month, selectedDay.Day)
                SetView_PLEASE_WAIT()
                Current_BWindex = 209
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22333412" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 210 is the period form of the detailed bill list and uses the same whole-day widening as
    ''' the other period jobs.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_LISTA_RACUNA_DETAIL_PERIOD()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 210
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...223303343" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 211 uses the period dialog that includes times. Its prompt text is set from mod_LANGUAGE
    ''' before it opens, and the chosen start and end are passed exactly, without rounding to days.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_LISTA_RACUNA_DETAIL_VRIJEME()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod_WithTime.SetMessage(mod_LANGUAGE.str_frmQueryPeriodTime_DESC_LISTA_RACUNA_DETALJNA)
            memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()
            If (memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End
                '
                Param_Input_1 = SelDayStart
                Param_Input_2 = SelDayEnd
                SetView_PLEASE_WAIT()
                Current_BWindex = 211
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...224223343" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 212 selects by a range of bill numbers instead of dates, so Param_Input_1 and
    ''' Param_Input_2 receive Integers here, not Dates.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_LISTA_RACUNA_DETAIL_BROJEVI()
        Try
            'OK select Brojevi_RACUN
            Dim FForm As frm_Pub_SELECT_PERIOD_BROJEVI_RACUNA = New frm_Pub_SELECT_PERIOD_BROJEVI_RACUNA
            FForm.ShowDialog()
            '
            If FForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The start and end numbers are passed as the form returns them; this method does
                ' not check their order.
                Dim sel_Nr_Start As Integer = FForm.var_SelNr_Start
                Dim sel_Nr_End As Integer = FForm.var_SelNr_End
                '
                Param_Input_1 = sel_Nr_Start
                Param_Input_2 = sel_Nr_End
                SetView_PLEASE_WAIT()
                Current_BWindex = 212
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'ok
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...225353343" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Jobs 213, 214 and 215 share this whole-day period pattern and differ only in job index and
    ''' error tag.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 213
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...223300321221" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Job 214 follows the same whole-day period pattern as job 213.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 214
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...223300321232" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 215 follows the same whole-day period pattern as job 213.
    ''' </summary>
    Public Sub StartOption_PREGLEDI_FISKALIZACIJA_NAKNADNO_DOSTAVLJENI_RACUNI()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 215
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...223300321243" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub
    '################### SKLADISTE MENU ##############################


    Public Sub StartOption_SKLADISTE_PRIMKE_UPIS()
        ' Jobs 307, 311 and 309 need no input, so they start at once without a dialog and leave
        ' every Param_Input_ field as it was.
        Try
            SetView_PLEASE_WAIT()
            Current_BWindex = 307
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330062" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub StartOption_SKLADISTE_IZDATNICE_UPIS()
        Try
            SetView_PLEASE_WAIT()
            Current_BWindex = 311
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330066" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_SKLADISTE_OTPIS_UPIS()
        Try
            SetView_PLEASE_WAIT()
            Current_BWindex = 309
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330064" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 308 over a period. After the whole-day bounds are set, a two-option dialog decides
    ''' whether all goods receipts or one supplier's receipts are listed; Param_Input_4 and
    ''' Param_Input_5 carry the supplier filter.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_PRIMKE_PREGLED()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                ' False here, against True in StartOption_SKLADISTE_PRIMKE_PREGLED_ALL, is what
                ' separates the period-limited list from the unrestricted one, because both start
                ' job 308.
                Param_Input_3 = False 'SHOW LIST FOR ALL PRIMKE (not for selected PRIMKA)
                'PREGLED ODREĐENE PRIMKE ili SVIH ZAPISA

                Dim Dlg_Option As frm_Input_TWO_OPTIONS = New frm_Input_TWO_OPTIONS("OPCIJA ZA LISTU PRIMKI", "SVE PRIMKE U PERIODU", "PRIMKE ODABRANOG DOBAVLJAČA U PERIODU")
                Dlg_Option.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                ' Yes lists every receipt in the period, No leads to supplier selection, and any
                ' other result exits.
                If Dlg_Option.DialogResult = Windows.Forms.DialogResult.Yes Then
                    'view all primke in period
                    Param_Input_4 = -1 'NO RESTRICTIONS ON SELECTED DO_ID_FK or DO_NAME
                    Param_Input_5 = "" 'NO RESTRICTIONS ON SELECTED DO_ID_FK or DO_NAME
                    SetView_PLEASE_WAIT()
                    Current_BWindex = 308
                    bw_main = New System.ComponentModel.BackgroundWorker()
                    bw_main.RunWorkerAsync()
                ElseIf Dlg_Option.DialogResult = Windows.Forms.DialogResult.No Then
                    'ODABIR DOBAVLJAČA
                    Dim DT_DOBAVLJACI As cls_osn_DOBAVLJAC_List = var_DatabaseObject.DBase_Get_DOBAVLJACI_LISTA()
                    Dim FForm As frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT = New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
                    FForm.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.DOBAVLJACI
                    FForm.SetData(DT_DOBAVLJACI.Lista_DView)
                    FForm.ShowDialog()
                    Me.Refresh()
                    Application.DoEvents()
                    If (FForm.DialogResult = Windows.Forms.DialogResult.OK) Then
                        ' The supplier id and name are taken from the columns do_id_pk and do_name
                        ' of the chosen row.
                        Dim sel_val_int As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(FForm.sel_Row.Cells("do_id_pk").Value)
                        Dim sel_val_text As String = mod_convert_data_DB_To_APP_Get_TEXT(FForm.sel_Row.Cells("do_name").Value)
                        'PREGLED PRIMKI ZA ODREĐENOG DOBAVLJAČA
                        Param_Input_4 = sel_val_int
                        Param_Input_5 = sel_val_text
                        SetView_PLEASE_WAIT()
                        ' This uses the same job index as the all-suppliers branch; only
                        ' Param_Input_4 and Param_Input_5 differ.
                        Current_BWindex = 308
                        bw_main = New System.ComponentModel.BackgroundWorker()
                        bw_main.RunWorkerAsync()
                    End If
                Else
                    ' Leaves with Param_Input_1 to Param_Input_3 already overwritten but no job
                    ' started.
                    Exit Sub
                End If
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330063" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 312 takes a period and sets Param_Input_3 to False. Param_Input_4 and Param_Input_5 are
    ''' not written, so they keep earlier values.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_IZDATNICE_PREGLED()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                Param_Input_3 = False
                SetView_PLEASE_WAIT()
                Current_BWindex = 312
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330067" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 310 has the same shape as job 312: whole-day period bounds and Param_Input_3 set to
    ''' False.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_OTPIS_PREGLED()
        Try
            'OK select period
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If (memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK) Then
                'after dialogresult and variables var_SelectedDay_Start and var_SelectedDay_End have values
                'Pass Start and End time from selected period
                Dim SelDayStart As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim SelDayEnd As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                '
                Param_Input_1 = New Date(SelDayStart.Year, SelDayStart.Month, SelDayStart.Day, 0, 0, 0)
                Param_Input_2 = New Date(SelDayEnd.Year, SelDayEnd.Month, SelDayEnd.Day, 23, 59, 59)
                Param_Input_3 = False
                SetView_PLEASE_WAIT()
                Current_BWindex = 310
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'jump out
            End If
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330065" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    'SKLADISTE_PRIMKE_PREGLED_ALL
    Public Sub StartOption_SKLADISTE_PRIMKE_PREGLED_ALL()
        ' Job 308 with no limits: Nothing clears both period bounds, True marks the unrestricted
        ' list, and -1 with an empty name removes the supplier filter.
        Try
            Param_Input_1 = Nothing 'NO RESTRICTIONS ON PERIOD START TIME
            Param_Input_2 = Nothing 'NO RESTRICTIONS ON PERIOD END TIME
            Param_Input_3 = True 'SHOW LIST FOR ALL (not for selected)PRIMKE 
            Param_Input_4 = -1 'NO RESTRICTIONS ON SELECTED DO_ID_FK or DO_NAME
            Param_Input_5 = "" 'NO RESTRICTIONS ON SELECTED DO_ID_FK or DO_NAME
            SetView_PLEASE_WAIT()
            Current_BWindex = 308
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22331263" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub
    'SKLADISTE_IZDATNICE_PREGLED_ALL
    Public Sub StartOption_SKLADISTE_IZDATNICE_PREGLED_ALL()
        ' Job 312 with no period bounds and Param_Input_3 set to True. Param_Input_4 and
        ' Param_Input_5 are left as they are.
        Try
            Param_Input_1 = Nothing 'NO RESTRICTIONS ON PERIOD START TIME
            Param_Input_2 = Nothing 'NO RESTRICTIONS ON PERIOD END TIME
            Param_Input_3 = True 'SHOW LIST FOR ALL (not for selected) IZDATNICE
            SetView_PLEASE_WAIT()
            Current_BWindex = 312
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22331367" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub
    'SKLADISTE_OTPIS_PREGLED_ALL
    Public Sub StartOption_SKLADISTE_OTPIS_PREGLED_ALL()
        ' Job 310 with no period bounds and Param_Input_3 set to True, matching the Nothing/True
        ' pattern of the other _ALL starters.
        Try
            Param_Input_1 = Nothing 'NO RESTRICTIONS ON PERIOD START TIME
            Param_Input_2 = Nothing 'NO RESTRICTIONS ON PERIOD END TIME
            Param_Input_3 = True 'SHOW LIST FOR ALL (not for selected) OTPISI
            SetView_PLEASE_WAIT()
            Current_BWindex = 310
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22331465" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub
    'SKLADISTE_INVENTURA_UPIS
    Public Sub StartOption_SKLADISTE_INVENTURA_UPIS()
        ' Jobs 314 and 315 start immediately and write no parameters.
        Try
            SetView_PLEASE_WAIT()
            Current_BWindex = 314
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...40065005005" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub
    'SKLADISTE_INVENTURA_PREGLED
    Public Sub StartOption_SKLADISTE_INVENTURA_PREGLED()
        ' This uses the same error tag text as StartOption_SKLADISTE_OTPIS_PREGLED, so the tag
        ' alone cannot tell the two apart.
        Try
            SetView_PLEASE_WAIT()
            Current_BWindex = 315
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            'ok
            Throw New Exception("Throw...22330065" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 318 runs only after the user confirms in the question message box; any result other than
    ''' OK returns with nothing changed.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_NEUSKLADENE_SIROVINE()
        Try
            Dim FMB_Confirm As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ask_NeuskladeneSirovine, Enum_MessageBox.MSG_QUESTION)
            FMB_Confirm.ShowDialog()
            If FMB_Confirm.DialogResult = Windows.Forms.DialogResult.OK Then
                'OK show ALL
                SetView_PLEASE_WAIT()
                Current_BWindex = 318
                bw_main = New System.ComponentModel.BackgroundWorker()
                bw_main.RunWorkerAsync()
            Else
                'exit
            End If

        Catch ex As Exception
            'ok
            Throw New Exception("Throw...4456546456" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Job 300 passes a fixed lower bound and the present moment as its period, instead of asking
    ''' the user for one.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_TRENUTNO()
        Try
            ' A fixed start is used instead of Nothing, so anything dated before it falls outside
            ' the period.
            Param_Input_1 = New Date(2000, 1, 1, 0, 0, 0)
            Dim curNow As Date = Now
            ' Now is read once into curNow, so every part comes from the same instant. Rebuilding
            ' the value from its parts drops fractions of a second; for example, 14:05:07.834
            ' becomes 14:05:07.
            Param_Input_2 = New Date(curNow.Year, curNow.Month, curNow.Day, curNow.Hour, curNow.Minute, curNow.Second)
            SetView_PLEASE_WAIT()
            Current_BWindex = 300
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            ' As in the other methods, the new exception puts ex.Message in its text and links
            ' ex.InnerException, not ex itself, as its inner exception.
            Throw New Exception("Throw...22330161" & vbCrLf & ex.Message, ex.InnerException)
        End Try
    End Sub

End Class
