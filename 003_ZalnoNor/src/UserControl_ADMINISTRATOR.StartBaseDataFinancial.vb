Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region "OSN_PODACI_SMJENE"

    ''' <summary>
    ''' Opens the shifts list. Master-data options need no input, so only the job index is set
    ''' before starting.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_SMJENE()

        ' Only errors raised while switching to the wait view or starting the worker reach the
        ' Catch below. An exception thrown inside the worker's job stays on the worker thread and
        ' is not rethrown here, because BackgroundWorker hands it over in its completed event
        ' instead.
        Try

            ' The wait view goes up before the job starts, so the panel shows that work is running
            ' off the UI thread.
            SetView_PLEASE_WAIT()

            ' Set before the worker starts, since the job reads it on the worker thread.
            Current_BWindex = 17

            ' A fresh worker is created for each run. Calling RunWorkerAsync on a worker that is
            ' still busy throws InvalidOperationException.
            bw_main = New System.ComponentModel.BackgroundWorker
            ' RunWorkerAsync returns at once, so this method ends while the job is still running.
            ' The shifts option writes no Param_Input field. Index 17 alone selects the work, and
            ' any parameter values from an earlier report stay as they were.
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            ' The tag in the message marks which option failed, and the original message is
            ' appended below it.
            Throw New Exception("Throw...8231201122" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "OSN_PODACI_GRUPE_ARTIKALA"

    ''' <summary>
    ''' This follows the same steps as the shifts option but with index 18. The master-data options
    ''' in this file differ only in their job index, which runs 17 to 25 in region order, and in the
    ''' tag of their error message.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_GRUPE_ARTIKALA()

        Try

            SetView_PLEASE_WAIT()

            ' The index is written after the wait view is set and before the worker starts. The
            ' job reads it on the worker thread, so the value must already be in place when
            ' RunWorkerAsync is called.
            Current_BWindex = 18

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            ' The message carries the tag first and then the caught message on a new line, so a
            ' caller that shows the message sees which option failed.
            Throw New Exception("Throw...22330009" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "OSN_PODACI_GRUPE_SIROVINA"

    ''' <summary>
    ''' Index 19. This option also takes no user input and writes no Param_Input field.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_GRUPE_SIROVINA()

        Try

            SetView_PLEASE_WAIT()

            ' Each master-data option owns one fixed index. Reusing one of 17 to 25 elsewhere
            ' would make two options run the same job.
            Current_BWindex = 19

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330010" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "OSN_PODACI_STOLOVI"

    ''' <summary>
    ''' Index 20. It has the same shape as the options above.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_STOLOVI()

        Try

            SetView_PLEASE_WAIT()

            Current_BWindex = 20

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330011" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "OSN_PODACI_NACINI_PLACANJA"

    ''' <summary>
    ''' Index 21. It has the same shape as the options above.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_NACINI_PLACANJA()

        Try

            SetView_PLEASE_WAIT()

            Current_BWindex = 21

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330012" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "OSN_PODACI_MJESTA_OTPREME"

    ''' <summary>
    ''' Index 22. It has the same shape as the options above.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_MJESTA_OTPREME()

        Try

            SetView_PLEASE_WAIT()

            Current_BWindex = 22

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330013" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "OSN_PODACI_MJESTA_IZDAVANJA"

    ''' <summary>
    ''' Index 23. It has the same shape as the options above.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_MJESTA_IZDAVANJA()

        Try

            SetView_PLEASE_WAIT()

            Current_BWindex = 23

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330014" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "OSN_PODACI_TERASE"

    ''' <summary>
    ''' Index 24. It has the same shape as the options above.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_TERASE()

        Try

            SetView_PLEASE_WAIT()

            Current_BWindex = 24

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22334511" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "OSN_PODACI_TERASE_STOLOVI"

    ''' <summary>
    ''' Index 25 is the last master-data index here. The daily reports below start at 30, and no
    ''' method in this file sets 26 to 29.
    ''' </summary>
    Public Sub StartOption_OSN_PODACI_TERASE_STOLOVI()

        Try

            SetView_PLEASE_WAIT()

            Current_BWindex = 25

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...542342" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_OSNOVNO"

    ''' <summary>
    ''' Daily reports share one pattern. They ask for a day, store its midnight in Param_Input_1,
    ''' set the job index, then start the worker.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_OSNOVNO()

        ' The day dialog, the parameter write and the worker start all sit inside this Try. A
        ' failure at any step is rethrown with this report's tag.
        Try

            ' memFrm_Izvj_SelectDay is one dialog instance reused by every daily report. Its
            ' DialogResult is read after it closes, and any result other than OK starts nothing.
            memFrm_Izvj_SelectDay.ShowDialog()

            ' ShowDialog blocks until the dialog closes. After it closes, the form's DialogResult
            ' property holds the same value that ShowDialog returns, so reading the property here
            ' is equivalent to reading the return value.
            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                ' The selected day is read only on OK. Because the dialog object is reused, a
                ' value left from an earlier opening is never taken when the user cancels.
                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                ' Only the date part of the chosen day is kept. For example, 14:35 on that day
                ' becomes 00:00:00, so the job always gets midnight whatever the picker held.
                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                ' Index 30 is the first daily report. The job for this index must read the day
                ' from Param_Input_1 as a Date.
                Current_BWindex = 30

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332315" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA"

    ''' <summary>
    ''' This report follows the daily pattern with index 31. Only the index and the error tag differ
    ''' from the basic daily report.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                ' Index 31. The day is the only parameter this report writes.
                Current_BWindex = 31

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332316" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA"

    ''' <summary>
    ''' This report follows the daily pattern with index 32.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                Current_BWindex = 32

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...3390633434" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_GRUPAMA_ARTIKALA"

    ''' <summary>
    ''' This report follows the daily pattern. Its index is 34 while the category report below uses
    ''' 33, so the indices follow the jobs rather than the order of methods in this file.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_GRUPAMA_ARTIKALA()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                ' 34, not 33. Swapping the two would make each report run the other's job.
                Current_BWindex = 34

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332317" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_KATEGORIJAMA_ARTIKALA"

    ''' <summary>
    ''' This report follows the daily pattern with index 33.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KATEGORIJAMA_ARTIKALA()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                Current_BWindex = 33

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332318" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA"

    ''' <summary>
    ''' This report follows the daily pattern with index 35.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                Current_BWindex = 35

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332319" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA_POREZI"

    ''' <summary>
    ''' This report follows the daily pattern with index 36.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA_POREZI()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                Current_BWindex = 36

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...87686719" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA"

    ''' <summary>
    ''' This report follows the daily pattern with index 37.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                Current_BWindex = 37

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332321" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA_PLACANJA"

    ''' <summary>
    ''' This report follows the daily pattern with index 38.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA_PLACANJA()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                Current_BWindex = 38

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332321" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENAMA"

    ''' <summary>
    ''' This report follows the daily pattern with index 40. No method in this file sets 39.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENAMA()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                SetView_PLEASE_WAIT()

                Current_BWindex = 40

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332321" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENI_KONOBARIMA_PLACANJA"

    ''' <summary>
    ''' The method asks for a day and then for a shift, and starts job 41 with the day in
    ''' Param_Input_1 and the shift's name, start and end in Param_Input_3 to 5. Cancelling either
    ''' dialog, or having no shifts at all, starts nothing.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENI_KONOBARIMA_PLACANJA()

        Try

            ' Unlike the other daily reports, this one repaints after each dialog closes, because
            ' another modal dialog or a message box follows right away.
            memFrm_Izvj_SelectDay.ShowDialog()

            ' Repaints the control and handles pending messages, so the area the closed dialog
            ' covered is redrawn before the database call and the next dialog.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                ' Shifts are loaded only after a day is confirmed, so cancelling the day dialog
                ' costs no database call.
                Dim var_SMJENE_List As cls_osn_SMJENA_List = var_DatabaseObject.DBase_Get_SMJENE()

                ' With no shifts defined, an error message is shown and no report starts, since
                ' the list dialog would have nothing to choose from.
                If var_SMJENE_List.Lista_DTable.Rows.Count = 0 Then
                    ' The message form is created, shown modally and then disposed. A form shown
                    ' with ShowDialog is not disposed when it closes, so the Dispose call releases
                    ' it.
                    Dim memFrm As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_NO_SMJENA, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    memFrm.ShowDialog()
                    memFrm.Dispose()
                Else

                    ' A new list form is made on each call, unlike the shared day dialog. The enum
                    ' value set before SetData tells the form which kind of list it is showing.
                    Dim memFrm As New frm_Pub_LIST_SELECT_SMALL
                    memFrm.enum_CurFormSelectListSmall = Enum_SelectListSmall.SMJENE
                    ' The shift table goes in as a DataTable. The row count checked above
                    ' guarantees that the list has at least one row here.
                    memFrm.SetData(var_SMJENE_List.Lista_DTable)
                    memFrm.ShowDialog()

                    ' Same repaint after the shift list closes, before the wait view replaces the
                    ' panel.
                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()

                    ' sel_SortByRow is read only on OK. The cell names sm_name, sm_start and
                    ' sm_end must match the columns of the table returned by DBase_Get_SMJENE.
                    If memFrm.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Shift name, start and end go to Param_Input_3, 4 and 5, next to the day
                        ' in Param_Input_1. The job for index 41 must read them from these slots.
                        Me.Param_Input_3 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(memFrm.sel_SortByRow.Cells("sm_name").Value)
                        ' Each value passes through a DB-to-app converter before it is stored, so
                        ' the job gets text and dates rather than raw cell objects.
                        Me.Param_Input_4 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(memFrm.sel_SortByRow.Cells("sm_start").Value)
                        Me.Param_Input_5 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(memFrm.sel_SortByRow.Cells("sm_end").Value)

                        SetView_PLEASE_WAIT()

                        ' Index 41. Param_Input_2 is not written by this method, so the job for 41
                        ' depends on slots 1, 3, 4 and 5 only.
                        Current_BWindex = 41

                        bw_main = New System.ComponentModel.BackgroundWorker
                        bw_main.RunWorkerAsync()

                    End If

                    ' The list form is disposed on both OK and cancel. This happens after the
                    ' chosen row's values have been copied into the Param_Input fields, so nothing
                    ' reads the form once it is gone.
                    memFrm.Dispose()

                End If

            End If

        Catch ex As Exception
            ' This tag covers failures in any step, including the shift database call and both
            ' dialogs.
            Throw New Exception("Throw...339063004" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE"

    ''' <summary>
    ''' Asks for a day and then a waiter. Cancelling either dialog starts nothing.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE_KONOBAR()

        ' Both dialogs and the waiter database call run inside this Try.
        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                ' The day is kept in a local variable for now and written to the parameter object
                ' only after a waiter is chosen.
                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                ' The waiter list is loaded only after a day is confirmed. Unlike the shift list,
                ' it goes to the list form as a DataView rather than a DataTable.
                Dim var_KONOBAR_List As cls_osn_KONOBAR_List = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

                ' This report uses the medium list form with the KONOBARI setting, while the shift
                ' report uses the small form.
                Dim memFrm As New frm_Pub_LIST_SELECT_MEDIUM
                memFrm.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
                memFrm.SetData(var_KONOBAR_List.Lista_DView)
                memFrm.ShowDialog()

                ' Same repaint after the waiter list closes.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' Here the chosen row is read from sel_Row, while the small list form exposes
                ' sel_SortByRow. Each form type has its own property for the selection.
                If memFrm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' Day, waiter ID and waiter name travel together in one object. The day is cut
                    ' to midnight as in the other daily reports.
                    Dim var_PARAM_1 As New cls_izvj_Fin_KONOBAR_NAPOJNICE
                    var_PARAM_1.enum_PeriodType = Enum_Period_Type.DNEVNO
                    var_PARAM_1.SelectedDay = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                    ' The key cell kn_id_pk is converted to an integer and then passed through
                    ' CInt, so KONOBAR_ID gets an Integer even if the converter returns a wider
                    ' type.
                    var_PARAM_1.KONOBAR_ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(memFrm.sel_Row.Cells("kn_id_pk").Value))
                    var_PARAM_1.KONOBAR_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(memFrm.sel_Row.Cells("kn_name").Value)

                    ' Here Param_Input_1 holds a cls_izvj_Fin_KONOBAR_NAPOJNICE rather than a
                    ' Date. The type the job casts it to must therefore follow Current_BWindex.
                    Me.Param_Input_1 = var_PARAM_1

                    SetView_PLEASE_WAIT()

                    ' Index 43. No method in this file sets 42.
                    Current_BWindex = 43

                    bw_main = New System.ComponentModel.BackgroundWorker
                    bw_main.RunWorkerAsync()

                End If
                ' The waiter list form is disposed whether the user confirmed or cancelled, after
                ' its selection has been copied out.
                memFrm.Dispose()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22332316" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_MATERIJALNO_NA_DNEVNOJ_RAZINI_PRODANI_ARTIKLI"

    ''' <summary>
    ''' This material report asks for a day and starts job 62. It writes the day to Param_Input_1
    ''' and the period kind to Param_Input_7.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI()

        Try

            memFrm_Izvj_SelectDay.ShowDialog()

            If memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim SDATE As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                ' The day is cut to midnight in the same way as in the financial daily reports.
                Me.Param_Input_1 = New Date(SDATE.Year, SDATE.Month, SDATE.Day)

                ' This report also sets Param_Input_7, fixed to DNEVNO here, beside the day in
                ' Param_Input_1.
                Me.Param_Input_7 = Enum_Period_Type.DNEVNO

                SetView_PLEASE_WAIT()

                ' Index 62. The job must read both Param_Input_1 and Param_Input_7.
                Current_BWindex = 62

                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...223300209" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_PERIOD_OSNOVNO"

    ''' <summary>
    ''' Period reports ask for a range, store start and end in Param_Input_1 and Param_Input_2 and
    ''' the range kind in Param_Input_7, then start the worker.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_OSNOVNO()

        ' The config flag is read on every call, so changing the print option affects the next
        ' period report started, without a restart.
        Try

            ' The print option decides which picker appears. Without times, whole days are sent
            ' with type PERIOD. With times, the chosen instants are sent with type VRIJEME, and
            ' Param_Input_7 is what tells the two cases apart.
            If varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False Then

                ' This branch uses the date-only period dialog, a shared instance like the day
                ' dialog.
                memFrm_Izvj_SelectPeriod.ShowDialog()

                If memFrm_Izvj_SelectPeriod.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    ' Start and end are taken as the dialog returns them. This code does not
                    ' compare or swap them, so a start later than the end passes through
                    ' unchanged.
                    Dim DATE_S As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim DATE_E As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    ' The time of day from the picker is dropped, so the period opens at midnight
                    ' of the first chosen day.
                    Me.Param_Input_1 = New Date(DATE_S.Year, DATE_S.Month, DATE_S.Day, 0, 0, 0)
                    ' The end is pinned to 23:59:59 so the last chosen day counts in full.
                    ' Choosing the 3rd to the 5th gives the 3rd at 00:00:00 through the 5th at
                    ' 23:59:59, three whole days.
                    Me.Param_Input_2 = New Date(DATE_E.Year, DATE_E.Month, DATE_E.Day, 23, 59, 59)

                    Me.Param_Input_7 = Enum_Period_Type.PERIOD

                Else
                    ' Leaving here on cancel matters. Falling through would start the worker with
                    ' whatever values an earlier report left in the parameter fields.
                    Exit Sub
                End If

            Else

                ' SetMessage is called before ShowDialog so that the shared timed dialog shows
                ' this report's own description. Each period report passes its own text, because
                ' the same instance serves all of them.
                memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_OSNOVNO)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                ' Only OK continues. Any other result leaves through Exit Sub below, leaving the
                ' Param_Input fields untouched.
                If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    Dim DATE_S As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    Dim DATE_E As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    ' Values from the timed picker are passed as chosen, with no rounding to day
                    ' bounds.
                    Me.Param_Input_1 = DATE_S
                    Me.Param_Input_2 = DATE_E

                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME

                Else
                    Exit Sub
                End If

            End If

            ' Reached only after a confirmed choice in either branch, because both cancel paths
            ' return earlier.
            SetView_PLEASE_WAIT()

            ' Index 46 is the first period report. Its job gets start and end in slots 1 and 2 and
            ' PERIOD or VRIJEME in slot 7.
            Current_BWindex = 46

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22332322" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA"

    ''' <summary>
    ''' This report follows the basic period pattern with index 47 and its own description text for
    ''' the timed dialog.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA()

        Try

            ' The same print-option flag picks the date-only or timed dialog, exactly as in the
            ' basic period report.
            If varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False Then

                memFrm_Izvj_SelectPeriod.ShowDialog()

                If memFrm_Izvj_SelectPeriod.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    Dim DATE_S As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim DATE_E As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Me.Param_Input_1 = New Date(DATE_S.Year, DATE_S.Month, DATE_S.Day, 0, 0, 0)
                    Me.Param_Input_2 = New Date(DATE_E.Year, DATE_E.Month, DATE_E.Day, 23, 59, 59)

                    Me.Param_Input_7 = Enum_Period_Type.PERIOD

                Else
                    Exit Sub
                End If

            Else

                ' This report's description string is shown in the timed dialog instead of the
                ' basic report's text.
                memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KONOBARIMA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    Dim DATE_S As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    Dim DATE_E As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = DATE_S
                    Me.Param_Input_2 = DATE_E

                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME

                Else
                    Exit Sub
                End If
            End If

            SetView_PLEASE_WAIT()

            ' Index 47. It is set only after a confirmed choice, because both cancel paths return
            ' earlier.
            Current_BWindex = 47

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22332323" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA"

    ''' <summary>
    ''' This report follows the period pattern with index 48 and its own description text.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA()

        Try

            If varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False Then

                memFrm_Izvj_SelectPeriod.ShowDialog()

                If memFrm_Izvj_SelectPeriod.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    Dim DATE_S As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim DATE_E As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Me.Param_Input_1 = New Date(DATE_S.Year, DATE_S.Month, DATE_S.Day, 0, 0, 0)
                    Me.Param_Input_2 = New Date(DATE_E.Year, DATE_E.Month, DATE_E.Day, 23, 59, 59)

                    Me.Param_Input_7 = Enum_Period_Type.PERIOD

                Else
                    Exit Sub
                End If

            Else

                ' This report's own description text is set on the shared timed dialog before it
                ' opens.
                memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    Dim DATE_S As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    Dim DATE_E As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = DATE_S
                    Me.Param_Input_2 = DATE_E

                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME

                Else
                    Exit Sub
                End If
            End If

            SetView_PLEASE_WAIT()

            ' Index 48.
            Current_BWindex = 48

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...4543523443" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "IZVJESCE_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA"

    ''' <summary>
    ''' This report follows the period pattern with index 50. No method in this file sets 49.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA()

        Try

            If varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False Then

                memFrm_Izvj_SelectPeriod.ShowDialog()

                If memFrm_Izvj_SelectPeriod.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    Dim DATE_S As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim DATE_E As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Me.Param_Input_1 = New Date(DATE_S.Year, DATE_S.Month, DATE_S.Day, 0, 0, 0)
                    Me.Param_Input_2 = New Date(DATE_E.Year, DATE_E.Month, DATE_E.Day, 23, 59, 59)

                    Me.Param_Input_7 = Enum_Period_Type.PERIOD

                Else
                    Exit Sub
                End If

            Else

                ' This report's own description text is set on the shared timed dialog before it
                ' opens.
                memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()

                If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    Dim DATE_S As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    Dim DATE_E As Date = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Me.Param_Input_1 = DATE_S
                    Me.Param_Input_2 = DATE_E

                    Me.Param_Input_7 = Enum_Period_Type.VRIJEME

                Else
                    Exit Sub
                End If
            End If

            SetView_PLEASE_WAIT()

            ' Index 50. As in the other period reports, slot 7 tells the job whether slots 1 and 2
            ' are whole-day bounds or exact times.
            Current_BWindex = 50

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            ' This tag covers failures in either dialog branch as well as in the worker start.
            Throw New Exception("Throw...22332324" & vbCrLf & ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

End Class
