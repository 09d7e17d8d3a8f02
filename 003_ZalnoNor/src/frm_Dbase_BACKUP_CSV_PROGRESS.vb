' Shows a modal progress dialog that runs one chosen backup or restore job on a BackgroundWorker
' and closes itself when the job ends. The constructor stores the job kind and its parameter, and
' Load starts the worker. DoWork picks the job from v_UseIndex, stores its return in v_ResultObj
' and puts any exception text in Var_ErrorDescription. Jobs report through the shared oRes object,
' and ProgressChanged turns each report into label, bar and optional log updates on the UI thread.
' The dialog refuses to close until FormCloseOK is set, and both success and failure end with
' DialogResult.OK, so callers must read Var_ErrorDescription.
Imports System.ComponentModel
Public Class frm_Dbase_BACKUP_CSV_PROGRESS
    ''' <summary>
    ''' Checked in FormClosing; stays False until the worker finishes or fails, so the dialog cannot
    ''' be closed while a job runs.
    ''' </summary>
    Dim FormCloseOK As Boolean = False
    ''' <summary>
    ''' Empty after a successful run; otherwise the exception message, preceded by Cur_Line when
    ''' that holds text.
    ''' </summary>
    Public Var_ErrorDescription As String
    ' ======================================
    '       CLASS :  THREAD SPEC
    ' ======================================
    Private ThreadWaitMiliSec As Integer = 50
    ''' <summary>
    ''' Pause in milliseconds after the job returns and before the dialog closes, giving the last
    ''' progress reports time to show.
    ''' </summary>
    Private ThreadWaitMiliSec_Main As Integer = 500
    ' ======================================
    '       GLOBAL AREA
    ' ======================================
    Private oRes As New cls_rest_PROGRESS_INFO
    Public oRes_RESULT As New cls_rest_PROGRESS_INFO
    ' ======================================
    '       PARAMS
    ' ======================================
    Public v_UseIndex As Enum_DB_Wait_With_Progress
    ''' <summary>
    ''' Input for the selected job; DoWork assigns it to cls_settings_dbase for the export and to
    ''' cls_rest_BACKUP_RESTORE_CSV for the other two jobs.
    ''' </summary>
    Public v_ParamObj As Object
    ''' <summary>
    ''' Set by DoWork to the selected job's return value; left unchanged when v_UseIndex matches no
    ''' case.
    ''' </summary>
    Public v_ResultObj As Object

    ' ======================================
    '       EXTRA PARAMS
    ' ======================================
    Public TextBox_Output As TextBox

    ''' <summary>
    ''' When True the export makes no ReportProgress calls.
    ''' </summary>
    Public Is_BW_InBackground As Boolean = False
    Public Cur_Line As String = ""

    ' ======================================
    '   TIMERS
    ' ======================================
    Private lastTime_Progress As DateTime = Now
    Private lastTime_TimeSpan As Integer


    ''' <summary>
    ''' Only stores the job kind and parameter and clears the labels; no work starts until the form
    ''' loads. Errors are shown in a message box, not thrown to the caller.
    ''' </summary>
    Public Sub New(UseIndex As Enum_DB_Wait_With_Progress, Message As String, ParamObj As Object)

        Try

            InitializeComponent()

            v_UseIndex = UseIndex
            v_ParamObj = ParamObj

            lbl_main.Text = Message
            lbl_current.Text = ""
            lbl_count.Text = ""
            lbl_line.Text = ""
            UltraProgressBarMain.Value = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub frm_BackRest_CSV_PLEASEWAIT_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' A fresh worker is made on each load; because bw_main is wired with Handles,
            ' assigning it hooks the three worker handlers below. Made on the UI thread, it raises
            ' its progress and completion events there.
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frm_BackRest_CSV_PLEASEWAIT_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Any close request, including the title bar button, is cancelled until a finished job
            ' sets the flag.
            If FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try

            ' ===================================================
            '       PROGRESS
            ' ===================================================
            bw_main.WorkerReportsProgress = True
            ' Reporting is switched on before the first ReportProgress call, which would otherwise
            ' throw InvalidOperationException; the error text is reset so an earlier message does
            ' not remain.
            Var_ErrorDescription = ""


            ' =========================================
            '       MAIN THREAD
            ' =========================================
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = 0
            ' The first report, with zero counters, clears the count label and bar before the job
            ' starts.
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            ' Values not listed run no job; the dialog still closes after the pause.
            Select Case v_UseIndex

                ' This value runs the CSV export of the predefined tables, using v_ParamObj as the
                ' database settings.
                Case Enum_DB_Wait_With_Progress.KALKULACIJA_ARTIKALA

                    Dim inDB_Settings As cls_settings_dbase = v_ParamObj
                    ' ======================================================
                    '   EXPORT PRE BACKUPA CSV-A
                    ' ======================================================
                    v_ResultObj = bw_main_DoWork_CSV_BACKREST_CSV_EXPORT(inDB_Settings)

                ' This value runs the read step, which returns its argument unchanged.
                Case Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA

                    Dim obj As cls_rest_BACKUP_RESTORE_CSV = v_ParamObj
                    ' ======================================================
                    '   ČITANJE IZ CSV-A
                    ' ======================================================
                    v_ResultObj = bw_main_DoWork_CSV_BACKREST_CSV_READ(obj)

                ' This value runs the insert step, which also returns its argument unchanged.
                Case Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_POREZIMA

                    Dim obj As cls_rest_BACKUP_RESTORE_CSV = v_ParamObj
                    ' ======================================================
                    '   UPIS U BAZU PODATAKA
                    ' ======================================================
                    v_ResultObj = bw_main_DoWork_CSV_BACKREST_DATABASE_INSERT(obj)

            End Select


            Threading.Thread.Sleep(ThreadWaitMiliSec_Main)

            ' ===================================================
            '       CLOSE
            ' ===================================================
            FormCloseOK = True
            ' Setting DialogResult ends the modal dialog, which FormClosing now lets through.
            DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' ===================================================
            '       ERROR
            ' ===================================================
            If Cur_Line = "" Then
                ' With Cur_Line set, it is placed on a line of its own above the exception
                ' message.
                Var_ErrorDescription = ex.Message
            Else
                Var_ErrorDescription = Cur_Line & vbCrLf & ex.Message
            End If
            ' ===================================================
            '       CLOSE
            ' ===================================================
            FormCloseOK = True
            ' The error path also closes with OK, so only a non-empty Var_ErrorDescription marks
            ' failure.
            DialogResult = System.Windows.Forms.DialogResult.OK
        End Try
    End Sub


    Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try

            ' ====================================
            '       TIMER
            ' ====================================
            Dim time_temp As DateTime = Now

            ' Milliseconds since the last refresh; only the counter block below uses it, while the
            ' name label and log lines follow every report.
            lastTime_TimeSpan = mod_public_Get_TimeSpan(lastTime_Progress, time_temp)


            Dim obj As cls_rest_PROGRESS_INFO = e.UserState
            ' =====================================================
            '       MAIN FORMS
            ' =====================================================
            If obj.Main_NAME <> "" Then
                lbl_current.Text = obj.Main_NAME
                If TextBox_Output IsNot Nothing Then
                    ' Only reports with Add_Integer = 1 are logged; the export sends 0 when a
                    ' table starts and 1 when it is done, giving one log line per table.
                    If obj.Add_Integer = 1 Then
                        If obj.Add_Error_Text <> "" Then
                            ' Line breaks become spaces, so an error entry takes two lines in the
                            ' output box: a header and the indented error text.
                            obj.Add_Error_Text = obj.Add_Error_Text.Replace(vbCrLf, "   ")
                            TextBox_Output.AppendText(time_temp.ToString("dd.MM.yyyy HH:mm:ss") & "    " & obj.Main_NAME & "    GREŠKA" & vbCrLf)
                            TextBox_Output.AppendText("              " & obj.Add_Error_Text & vbCrLf)
                        Else
                            TextBox_Output.AppendText(time_temp.ToString("dd.MM.yyyy HH:mm:ss") & "    " & obj.Main_NAME & "    U TIJEKU..." & vbCrLf)
                        End If

                    End If
                End If

            End If

            ' Redraws at most about ten times a second; a report arriving within 100 ms of the
            ' last refresh changes no counters, so a fast job's final state may not be shown.
            If lastTime_TimeSpan > 100 Then
                lastTime_Progress = Now

                ' A zero maximum means no count is known, so the label and bar are reset instead
                ' of dividing by zero.
                If obj.Main_Counter_MAX <> 0 Then
                    lbl_count.Text = obj.Main_Counter_CURRENT & "/" & obj.Main_Counter_MAX
                    ' CInt rounds to even, e.g. 3 of 8 gives 37.5 and shows 38. The export reports
                    ' the zero-based index, so with 8 tables the last report reads 7/8 and 88.
                    UltraProgressBarMain.Value = CInt((100 * obj.Main_Counter_CURRENT) / obj.Main_Counter_MAX)
                Else
                    lbl_count.Text = ""
                    UltraProgressBarMain.Value = 0
                End If

                lbl_line.Text = obj.Add_Text

                ' ======================================
                '       REFRESH
                ' ======================================
                lbl_line.Refresh()
                lbl_current.Refresh()
                lbl_count.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' Runs on the UI thread after DoWork returns, on success or failure, and closes the
            ' dialog with OK.
            FormCloseOK = True
            DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the CSV text of every listed table, joined in list order. With no As clause it
    ''' returns an Object holding a String, and an empty list gives "".
    ''' </summary>
    Public Function bw_main_DoWork_CSV_BACKREST_CSV_EXPORT(inDB_Settings As cls_settings_dbase)
        If Is_BW_InBackground = False Then
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = 0
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        End If

        Dim db As New cls_db_DATABASE(inDB_Settings)

        ' Each row names a table in tbl_name and its row prefix in tbl_row_prefix.
        Dim dt As DataTable = mod_backup_restore_csv_Get_PREDFINED_TABLES_DataTable()

        Dim v_CurTable_NAME As String
        Dim v_CurTable_ROW_PREFIX As String
        Dim oDT As DataTable
        Dim v_CSV_RESULT As String
        Dim AllText As String = ""
        Dim i As Integer

        ' ============================================
        '       IZVRŠAVANJE IMPORT-A 
        ' ============================================
        Dim rowCh_Cnt As Integer = dt.Rows.Count

        ' ================================
        '       BACK / RESTORE interrupt 
        ' ================================
        If Is_BW_InBackground = False Then
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            ' The maximum is the table count, set before the loop so ProgressChanged can show the
            ' count.
            oRes.Main_Counter_MAX = rowCh_Cnt
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        End If

        For i = 0 To rowCh_Cnt - 1


            ' ===========================================
            '   U ITEMS ARRAY DODJEMO DO CHILD TABLES
            ' ===========================================
            v_CurTable_NAME = mod_convert_data_DB_To_APP_Get_TEXT(dt.Rows(i).Item("tbl_name"))
            v_CurTable_ROW_PREFIX = mod_convert_data_DB_To_APP_Get_TEXT(dt.Rows(i).Item("tbl_row_prefix"))

            ' ================================
            '       BACK / RESTORE interrupt 
            ' ================================
            If Is_BW_InBackground = False Then
                oRes.Main_NAME = v_CurTable_NAME
                oRes.Main_Counter_CURRENT = i
                ' Add_Integer = 0 marks a table's start, which updates the name label but writes
                ' no log line.
                oRes.Add_Integer = 0
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            End If


            oDT = db.DBase_Get_TABLE(v_CurTable_NAME)

            ' =================================
            '       RENAME -> ROW PREFIX
            ' =================================
            oDT.Namespace = v_CurTable_ROW_PREFIX


            ' oDT.Namespace now holds the row prefix, so the prefix reaches the converter with the
            ' table.
            v_CSV_RESULT = mod_backup_restore_csv_Get_CSV_TEXT_From_DataTable(oDT)

            ' Blocks are joined with no separator, so any separation must come from the
            ' converter's output.
            AllText &= v_CSV_RESULT

            ' ================================
            '       BACK / RESTORE interrupt 
            ' ================================
            If Is_BW_InBackground = False Then
                oRes.Main_NAME = v_CurTable_NAME
                oRes.Main_Counter_CURRENT = i
                ' Add_Integer = 1 marks the table done, and ProgressChanged logs it as in progress
                ' unless oRes.Add_Error_Text is non-empty.
                oRes.Add_Integer = 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            End If
        Next
        Return AllText


    End Function


    Public Function bw_main_DoWork_CSV_BACKREST_CSV_READ(inObj As cls_rest_BACKUP_RESTORE_CSV) As cls_rest_BACKUP_RESTORE_CSV
        ' Returns its argument as is, so v_ResultObj becomes the same object the caller passed as
        ' v_ParamObj.
        Return inObj
    End Function

    Public Function bw_main_DoWork_CSV_BACKREST_DATABASE_INSERT(inObj As cls_rest_BACKUP_RESTORE_CSV) As cls_rest_BACKUP_RESTORE_CSV


        ' Returns the argument as given, with no database access.
        Return inObj


    End Function


    ''' <summary>
    ''' Milliseconds from time_start to time_end, negative if end is earlier; the Double result is
    ''' rounded to Integer, and spans beyond that range (about 24.8 days) throw OverflowException,
    ''' caught to return 0.
    ''' </summary>
    Public Function mod_public_Get_TimeSpan(time_start As DateTime, time_end As DateTime) As Integer
        Try


            Dim diffInMS As Integer = (time_end - time_start).TotalMilliseconds

            Return diffInMS

        Catch ex As Exception
            Return 0
        End Try
    End Function



End Class
