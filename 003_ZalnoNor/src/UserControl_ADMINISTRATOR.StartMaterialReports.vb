' Each public Sub is one report option. It asks the user for a day or a period through modal
' dialog forms, sometimes followed by a pick from a payment-method or waiter list, and stops
' quietly when any dialog is not closed with OK. The chosen values are written into the shared
' Param_Input_1 to Param_Input_7 fields and a report selector is stored in Current_BWindex; then
' the wait view is shown and a fresh BackgroundWorker is started in bw_main. These fields are
' class state shared by every option, so a field an option does not assign keeps the value from an
' earlier run. The special-query options pass a result object from a query form instead of dates,
' and the auto-print option hands its range straight to a form without using the worker.
Imports System.ComponentModel
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region "GUI Procedures - IZVJESCE MATERIJALNO DNEVNO"

    ''' <summary>
    ''' Daily raw-material report: the selected day, cut to midnight, goes into Param_Input_1 and
    ''' DNEVNO into Param_Input_7. A cancelled day dialog leaves every field and the worker
    ''' untouched.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE()
        Try

            '1. PARAMETRI ZA REPORT
            'Parameter 1 - Day VALUE (Get from USER)
            'Parameter 7 - PERIOD TYPE (DNEVNO / PERIOD)


            '1. Get PARAMETER - Day Value 
            memFrm_Izvj_SelectDay.ShowDialog()
            ' The day dialog is a member instance that is not created here and is not disposed
            ' after use. Its DialogResult, read after ShowDialog returns, decides whether anything
            ' else runs.
            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim d As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay
                ' Rebuilding the value from Year, Month and Day drops the time part, so a pick of
                ' 14:35 becomes 00:00:00 of the same day and the report always gets a pure date.
                Param_Input_1 = New DateTime(d.Year, d.Month, d.Day)
                Param_Input_7 = Enum_Period_Type.DNEVNO
                '2. Create report and print it
                SetView_PLEASE_WAIT()
                ' Current_BWindex and the Param_Input fields are all assigned before the worker is
                ' started, so they already hold this report's values when RunWorkerAsync is
                ' called.
                Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE
                ' A new BackgroundWorker is created on every start and replaces whatever bw_main
                ' held before.
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()
            End If


        Catch ex As Exception
            ' The new exception's message is the marker text, a line break and the original
            ' message. Its inner exception is the original's InnerException, not the original
            ' exception itself. The marker text differs in each method here.
            Throw New Exception("Throw...22330031" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Like the daily raw-material report, but it also asks for a payment method. The payment ID
    ''' and name go into Param_Input_2 and Param_Input_3, because daily reports use no end date in
    ''' Param_Input_2.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_PO_PLACANJU()
        Try

            '1. PARAMETRI ZA REPORT
            'Parameter 1 - Day VALUE (Get from USER)
            'Parameter 2 - Napin Placanja ID
            'Parameter 3 - Napin Placanja naziv
            'Parameter 7 - PERIOD TYPE (DNEVNO / PERIOD)

            '1. Get PARAMETER - Day Value 
            memFrm_Izvj_SelectDay.ShowDialog()
            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim d As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay
                Param_Input_1 = New DateTime(d.Year, d.Month, d.Day)
                Param_Input_7 = Enum_Period_Type.DNEVNO


                '4. Get PARAMETER - napin placanja ID NAPIN PLACANJA
                Dim NaciniP As DataTable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(enum_get_data_archives.DAN_SVI)
                Dim frmQ As New frm_Pub_LIST_SELECT_SMALL
                frmQ.enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA
                frmQ.SetData(NaciniP)
                frmQ.ShowDialog()
                ' Refresh and DoEvents let the control repaint the area the closed list dialog
                ' covered before the wait view and worker start.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If frmQ.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The selected row's np_id_pk and np_name cells are read from sel_SortByRow
                    ' and converted from database values to application values.
                    Param_Input_2 = mod_convert_data_DB_To_APP_Get_INTEGER(frmQ.sel_SortByRow.Cells("np_id_pk").Value)
                    Param_Input_3 = mod_convert_data_DB_To_APP_Get_TEXT(frmQ.sel_SortByRow.Cells("np_name").Value)
                    '2. Create report and print it
                    SetView_PLEASE_WAIT()
                    Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE__PO_PLACANJU
                    bw_main = New System.ComponentModel.BackgroundWorker
                    bw_main.RunWorkerAsync()
                End If
                ' frmQ is disposed whether or not a method was chosen. This happens inside the
                ' day-OK branch because that is the only place it is created.
                frmQ.Dispose()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...22334531" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Same dialogs and same parameter slots as the daily PO_PLACANJU option; only the selector
    ''' stored in Current_BWindex differs.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_BEZ_PLACANJA()
        Try

            '1. PARAMETRI ZA REPORT
            'Parameter 1 - Day VALUE (Get from USER)
            'Parameter 2 - Napin Placanja ID
            'Parameter 3 - Napin Placanja naziv
            'Parameter 7 - PERIOD TYPE (DNEVNO / PERIOD)

            '1. Get PARAMETER - Day Value 
            memFrm_Izvj_SelectDay.ShowDialog()
            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim d As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay
                Param_Input_1 = New DateTime(d.Year, d.Month, d.Day)
                Param_Input_7 = Enum_Period_Type.DNEVNO


                '4. Get PARAMETER - napin placanja ID NAPIN PLACANJA
                Dim NaciniP As DataTable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(enum_get_data_archives.DAN_SVI)
                Dim frmQ As New frm_Pub_LIST_SELECT_SMALL
                frmQ.enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA
                frmQ.SetData(NaciniP)
                frmQ.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                ' If the payment list is cancelled, Param_Input_1 and Param_Input_7 are already
                ' set for this day, but no worker starts.
                If frmQ.DialogResult = Windows.Forms.DialogResult.OK Then
                    Param_Input_2 = mod_convert_data_DB_To_APP_Get_INTEGER(frmQ.sel_SortByRow.Cells("np_id_pk").Value)
                    Param_Input_3 = mod_convert_data_DB_To_APP_Get_TEXT(frmQ.sel_SortByRow.Cells("np_name").Value)

                    '2. Create report and print it
                    SetView_PLEASE_WAIT()
                    Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE__BEZ_PLACANJA
                    bw_main = New System.ComponentModel.BackgroundWorker
                    bw_main.RunWorkerAsync()
                End If
                frmQ.Dispose()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...90330531" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Day-only raw-material variant with the SVI_SKLAD_DOKUMENTI selector; it needs no list
    ''' selection.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
        Try

            '1. PARAMETRI ZA REPORT
            'Parameter 1 - Day VALUE (Get from USER)
            'Parameter 7 - PERIOD TYPE (DNEVNO / PERIOD)

            '1. Get PARAMETER - Day Value 
            memFrm_Izvj_SelectDay.ShowDialog()
            ' A day is required, so the worker runs only when the day dialog ends with OK.
            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim d As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay
                Param_Input_1 = New DateTime(d.Year, d.Month, d.Day)
                Param_Input_7 = Enum_Period_Type.DNEVNO
                '2. Create report and print it
                SetView_PLEASE_WAIT()
                Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE__SVI_SKLAD_DOKUMENTI
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()
            End If


        Catch ex As Exception
            Throw New Exception("Throw...22333031" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


#End Region

#Region "GUI Procedures - IZVJESCE MATERIJALNO DNEVNO - PRODANI ARTIKLI"


    ''' <summary>
    ''' Unlike the other day options, the day is not stored directly. It is given to a special query
    ''' form, and that form's CurrObject becomes Param_Input_1.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE()
        Try

            '1. DOBIJ RAZDOBLJE VRIJEME

            '2. POSTAVI UPIT

            '3. PRIKAZI REZULTAT UPITA

            '4. VRATI POSTAVLJENI UPIT ZA STAMPU

            '1. Odredi period
            '1. Get PARAMETER - Day Value 
            memFrm_Izvj_SelectDay.ShowDialog()
            ' Any result other than OK leaves the method before anything is created or assigned.
            If memFrm_Izvj_SelectDay.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If


            Dim d As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay
            Dim D_Start As DateTime = New DateTime(d.Year, d.Month, d.Day)


            '2. Create report and print it
            Dim frmResult As New frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query
            ' SetData_FOR_DNEVNO receives the midnight-truncated day. The query form is then shown
            ' modally, and the code waits for it to close.
            frmResult.SetData_FOR_DNEVNO(D_Start)
            frmResult.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            ' On cancel the form is disposed before leaving, so it is released on both exits.
            If frmResult.DialogResult <> Windows.Forms.DialogResult.OK Then
                frmResult.Dispose()
                Exit Sub
            End If

            ' CurrObject is copied out before the form is disposed. Param_Input_7 is not set in
            ' this method and keeps its earlier value.
            Param_Input_1 = frmResult.CurrObject
            frmResult.Dispose()

            '2. Create report and print it
            SetView_PLEASE_WAIT()
            Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE

            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330033" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Daily items-by-group report, following the same day-only pattern as the raw-material option
    ''' with its own selector.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA()
        Try

            '1. PARAMETRI ZA REPORT
            'Parameter 1 - Day VALUE (Get from USER)
            'Parameter 7 - PERIOD TYPE (DNEVNO / PERIOD)

            '1. Get PARAMETER - Day Value 
            memFrm_Izvj_SelectDay.ShowDialog()
            ' Param_Input_2 to Param_Input_6 are not touched here and keep values from earlier
            ' runs.
            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim d As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay
                Param_Input_1 = New DateTime(d.Year, d.Month, d.Day)
                Param_Input_7 = Enum_Period_Type.DNEVNO
                '2. Create report and print it
                SetView_PLEASE_WAIT()

                Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()

            End If


        Catch ex As Exception
            Throw New Exception("Throw...2233002343" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' The waiter is chosen before the day, so the waiter list is loaded and shown even if the day
    ''' dialog is later cancelled.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()
        Try

            '1. PARAMETRI ZA REPORT
            'Parameter 1 - Day VALUE (Get from USER)
            'Parameter 3 - Konobar ID
            'Parameter 4 - Konobar naziv
            'Parameter 7 - PERIOD TYPE (DNEVNO / PERIOD)

            '1. Get PARAMETER - Konobar
            Dim lstRez As cls_osn_KONOBAR_List = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
            ' The waiter list returned by DBase_Get_KONOBAR_LISTA(True) is shown through its
            ' Lista_DView in the medium list form, which is set to KONOBARI.
            Dim frmReport As New frm_Pub_LIST_SELECT_MEDIUM
            frmReport.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            frmReport.SetData(lstRez.Lista_DView)
            frmReport.ShowDialog()

            ' Closing the waiter list with anything but OK ends the method before any parameter is
            ' written.
            If frmReport.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            ' The waiter ID and name go into Param_Input_3 and Param_Input_4, leaving
            ' Param_Input_2 unassigned.
            Param_Input_3 = mod_convert_data_DB_To_APP_Get_INTEGER(frmReport.sel_Row.Cells("kn_id_pk").Value)
            Param_Input_4 = mod_convert_data_DB_To_APP_Get_TEXT(frmReport.sel_Row.Cells("kn_name").Value)

            '2. Set Parameters
            memFrm_Izvj_SelectDay.ShowDialog()
            ' If the day is cancelled here, Param_Input_3 and Param_Input_4 already hold the
            ' chosen waiter, but no worker starts.
            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim d As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay
                Param_Input_1 = New DateTime(d.Year, d.Month, d.Day)
                Param_Input_7 = Enum_Period_Type.DNEVNO
                '2. Create report and print it
                SetView_PLEASE_WAIT()
                Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()
            End If


        Catch ex As Exception
            Throw New Exception("Throw...2233232343" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Main procedure that starts procedure
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODAJA_ARTIKALA_AUTOPRINT()
        ' Period auto-print: the range is passed straight to the auto-print form instead of
        ' through the Param_Input fields. No wait view or background worker is used.
        Try

            'GET PARAMETERS FROM USER SELECTION
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                ' Start is set to 00:00:00 and end to 23:59:59 of the chosen days. For example,
                ' picking day 3 at 10:00 and day 5 at 08:00 gives day 3 00:00:00 to day 5
                ' 23:59:59.
                Dim D_Start As New DateTime(D_SelectedDay_Start.Year, D_SelectedDay_Start.Month, D_SelectedDay_Start.Day, 0, 0, 0)
                Dim D_End As New DateTime(D_SelectedDay_End.Year, D_SelectedDay_End.Month, D_SelectedDay_End.Day, 23, 59, 59)

                '2. Create report and print it
                Dim frmReportAP As New frm_Izvj_Mat_PRODANI_ARTIKLI_Auto_Print
                frmReportAP.SetData(D_Start, D_End)
                frmReportAP.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                ' Only an OK result from the auto-print form shows the completion message, and
                ' that message form is disposed right after it closes.
                If frmReportAP.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim cFR As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Mat_AutoPrint_Complete, Enum_MessageBox.MSG_INFO)
                    cFR.ShowDialog()
                    cFR.Dispose()
                End If
                ' The auto-print form is disposed on both OK and any other result.
                frmReportAP.Dispose()

            End If


        Catch ex As Exception
            Throw New Exception("Throw...3435333556" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

#Region "+GUI Procedures - IZVJESCE MATERIJALNO PERIOD"

    ''' <summary>
    ''' Period sold-items report. The Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME option chooses between
    ''' whole days (PERIOD) and exact date-times (VRIJEME), and Param_Input_7 records which one was
    ''' used.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI()
        Try

            '1. Param_Input_1 - Datum od
            '2. Param_Input_2 - Datum do

            'GET PARAMETERS FROM USER SELECTION
            If varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False Then
                memFrm_Izvj_SelectPeriod.ShowDialog()
                If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                    ' Whole-day branch: the times are forced to the first and last second of the
                    ' chosen days, whatever time the dialog returned.
                    Param_Input_1 = New DateTime(D_SelectedDay_Start.Year, D_SelectedDay_Start.Month, D_SelectedDay_Start.Day, 0, 0, 0)
                    Param_Input_2 = New DateTime(D_SelectedDay_End.Year, D_SelectedDay_End.Month, D_SelectedDay_End.Day, 23, 59, 59)
                    Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    Exit Sub
                End If
            Else
                ' SetMessage is called before ShowDialog so the shared date-time dialog shows this
                ' report's description text.
                memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()
                If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    ' Date-time branch: the chosen values are stored as they are, with no rounding
                    ' to day limits.
                    Param_Input_1 = D_SelectedDay_Start
                    Param_Input_2 = D_SelectedDay_End
                    Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    Exit Sub
                End If
            End If

            ' Reached only after one branch has set Param_Input_1, Param_Input_2 and
            ' Param_Input_7, because both cancel paths exit first.
            SetView_PLEASE_WAIT()
            Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330030" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period raw-material report; it always uses whole days, regardless of the date-time config
    ''' option.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE()
        Try

            '1. Param_Input_1 - Datum od
            '2. Param_Input_2 - Datum do


            'GET PARAMETERS FROM USER SELECTION
            memFrm_Izvj_SelectPeriod.ShowDialog()
            ' The end of the range becomes 23:59:59, so a single chosen day spans 00:00:00 to
            ' 23:59:59 of that day.
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End


                Param_Input_1 = New DateTime(D_SelectedDay_Start.Year, D_SelectedDay_Start.Month, D_SelectedDay_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(D_SelectedDay_End.Year, D_SelectedDay_End.Month, D_SelectedDay_End.Day, 23, 59, 59)
                Param_Input_7 = Enum_Period_Type.PERIOD
            Else
                Exit Sub
            End If


            SetView_PLEASE_WAIT()
            Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330032" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period version of the payment-method report. Because Param_Input_2 holds the end date, the
    ''' payment ID and name move to Param_Input_3 and Param_Input_4.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_PO_PLACANJU()
        Try

            '1. Param_Input_1 - Datum od
            '2. Param_Input_2 - Datum do

            'GET PARAMETERS FROM USER SELECTION
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Param_Input_1 = New DateTime(D_SelectedDay_Start.Year, D_SelectedDay_Start.Month, D_SelectedDay_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(D_SelectedDay_End.Year, D_SelectedDay_End.Month, D_SelectedDay_End.Day, 23, 59, 59)
                Param_Input_7 = Enum_Period_Type.PERIOD
            Else
                Exit Sub
            End If

            ' The dates are already stored when the list is shown, so cancelling the payment list
            ' leaves them set but starts nothing.
            Dim NaciniP As DataTable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(enum_get_data_archives.DAN_SVI)
            Dim frmQ As New frm_Pub_LIST_SELECT_SMALL
            frmQ.enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA
            frmQ.SetData(NaciniP)
            frmQ.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If frmQ.DialogResult = Windows.Forms.DialogResult.OK Then
                Param_Input_3 = mod_convert_data_DB_To_APP_Get_INTEGER(frmQ.sel_SortByRow.Cells("np_id_pk").Value)
                Param_Input_4 = mod_convert_data_DB_To_APP_Get_TEXT(frmQ.sel_SortByRow.Cells("np_name").Value)

                '2. Create report and print it
                SetView_PLEASE_WAIT()
                Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE__PO_PLACANJU
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()
            End If
            ' Disposed after both OK and cancel of the list dialog.
            frmQ.Dispose()

        Catch ex As Exception
            Throw New Exception("Throw...22337132" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Same dialogs and parameter slots as the period PO_PLACANJU option; only the Current_BWindex
    ''' selector differs.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_BEZ_PLACANJA()
        Try

            '1. Param_Input_1 - Datum od
            '2. Param_Input_2 - Datum do

            'GET PARAMETERS FROM USER SELECTION
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End


                Param_Input_1 = New DateTime(D_SelectedDay_Start.Year, D_SelectedDay_Start.Month, D_SelectedDay_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(D_SelectedDay_End.Year, D_SelectedDay_End.Month, D_SelectedDay_End.Day, 23, 59, 59)
                Param_Input_7 = Enum_Period_Type.PERIOD
            Else
                Exit Sub
            End If

            Dim NaciniP As DataTable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(enum_get_data_archives.DAN_SVI)
            Dim frmQ As New frm_Pub_LIST_SELECT_SMALL
            frmQ.enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA
            frmQ.SetData(NaciniP)
            frmQ.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            ' The worker starts only after a payment method was chosen, so every run has
            ' Param_Input_3 and Param_Input_4 from this call.
            If frmQ.DialogResult = Windows.Forms.DialogResult.OK Then
                Param_Input_3 = mod_convert_data_DB_To_APP_Get_INTEGER(frmQ.sel_SortByRow.Cells("np_id_pk").Value)
                Param_Input_4 = mod_convert_data_DB_To_APP_Get_TEXT(frmQ.sel_SortByRow.Cells("np_name").Value)

                '2. Create report and print it
                SetView_PLEASE_WAIT()
                Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE__BEZ_PLACANJA
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()
            End If
            frmQ.Dispose()

        Catch ex As Exception
            Throw New Exception("Throw...88347132" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Whole-day period variant with the SVI_SKLAD_DOKUMENTI selector and no list step.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
        Try

            '1. Param_Input_1 - Datum od
            '2. Param_Input_2 - Datum do

            'GET PARAMETERS FROM USER SELECTION
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End


                Param_Input_1 = New DateTime(D_SelectedDay_Start.Year, D_SelectedDay_Start.Month, D_SelectedDay_Start.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(D_SelectedDay_End.Year, D_SelectedDay_End.Month, D_SelectedDay_End.Day, 23, 59, 59)
                Param_Input_7 = Enum_Period_Type.PERIOD
            Else
                Exit Sub
            End If

            ' Reached only when the period dialog returned OK; cancel exits above.
            SetView_PLEASE_WAIT()
            Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE__SVI_SKLAD_DOKUMENTI
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22338832" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period special query: a range is chosen and passed with its period type to the query form.
    ''' On OK, the form's CurrObject becomes Param_Input_1 for the worker.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE()
        Try

            '1. DOBIJ RAZDOBLJE VRIJEME

            '2. POSTAVI UPIT

            '3. PRIKAZI REZULTAT UPITA

            '4. VRATI POSTAVLJENI UPIT ZA STAMPU

            '1. Odredi period
            Dim D_Start As DateTime = Nothing
            ' Both branches either assign D_Start and D_End or exit, so the default DateTime
            ' values from Nothing never reach the query form.
            Dim D_End As DateTime = Nothing

            ' Starts as PERIOD, and each branch sets it again explicitly.
            Dim enum_PeriodType As Enum_Period_Type = Enum_Period_Type.PERIOD

            If varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False Then
                'GET PARAMETERS FROM USER SELECTION
                memFrm_Izvj_SelectPeriod.ShowDialog()
                If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                    D_Start = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    D_End = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    D_Start = New DateTime(D_Start.Year, D_Start.Month, D_Start.Day, 0, 0, 0)
                    D_End = New DateTime(D_End.Year, D_End.Month, D_End.Day, 23, 59, 59)

                    enum_PeriodType = Enum_Period_Type.PERIOD


                Else
                    Exit Sub
                End If
            Else
                memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_MATERIJALNO_IZVJESTAJ_POSEBNO_IZVJESCE)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()
                If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' In this branch Param_Input_1 and Param_Input_2 are also set. Param_Input_1
                    ' is replaced by CurrObject on OK, while Param_Input_2 keeps the end time.
                    D_Start = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    D_End = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End
                    enum_PeriodType = Enum_Period_Type.VRIJEME


                    Param_Input_1 = D_Start
                    Param_Input_2 = D_End

                Else
                    Exit Sub
                End If
            End If

            '2. Create report and print it
            Dim frmResult As New frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query
            ' SetData_FOR_PERIOD receives either day-limit values with PERIOD or exact times with
            ' VRIJEME.
            frmResult.SetData_FOR_PERIOD(D_Start, D_End, enum_PeriodType)
            frmResult.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If frmResult.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Param_Input_7 is not assigned in this method, so it keeps any earlier value.
                Param_Input_1 = frmResult.CurrObject

                SetView_PLEASE_WAIT()

                '2. Create report and print it
                Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE
                bw_main = New System.ComponentModel.BackgroundWorker
                bw_main.RunWorkerAsync()
            End If
            ' Disposed after CurrObject was read, on both OK and cancel.
            frmResult.Dispose()

        Catch ex As Exception
            Throw New Exception("Throw...22330034" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Grouped period sold-items report, using the same two-branch date choice as the sold-items
    ''' period option with its own description text and selector.
    ''' </summary>
    Public Sub StartOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA()
        Try

            '1. Param_Input_1 - Datum od
            '2. Param_Input_2 - Datum do

            'GET PARAMETERS FROM USER SELECTION
            If varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False Then
                memFrm_Izvj_SelectPeriod.ShowDialog()
                If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                    Param_Input_1 = New DateTime(D_SelectedDay_Start.Year, D_SelectedDay_Start.Month, D_SelectedDay_Start.Day, 0, 0, 0)
                    Param_Input_2 = New DateTime(D_SelectedDay_End.Year, D_SelectedDay_End.Month, D_SelectedDay_End.Day, 23, 59, 59)
                    Param_Input_7 = Enum_Period_Type.PERIOD
                Else
                    Exit Sub
                End If
            Else
                ' The description text is specific to the grouped report, so the shared date-time
                ' dialog shows the right explanation.
                memFrm_Izvj_SelectPeriod_WithTime.SetMessage(str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA)
                memFrm_Izvj_SelectPeriod_WithTime.ShowDialog()
                If memFrm_Izvj_SelectPeriod_WithTime.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim D_SelectedDay_Start As DateTime = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_Start
                    Dim D_SelectedDay_End As DateTime = memFrm_Izvj_SelectPeriod_WithTime.var_SelectedDay_End

                    Param_Input_1 = D_SelectedDay_Start
                    Param_Input_2 = D_SelectedDay_End
                    Param_Input_7 = Enum_Period_Type.VRIJEME
                Else
                    Exit Sub
                End If
            End If
            ' Common tail for both branches; all three parameters were set before the worker
            ' starts.
            SetView_PLEASE_WAIT()
            Current_BWindex = Enum_Reports__Internal_BW_Index.IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            ' Same rethrow pattern as the other options, with this method's own marker text.
            Throw New Exception("Throw...223306452" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

End Class
