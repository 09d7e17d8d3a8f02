' Runs a list of SQL scripts against one database on a BackgroundWorker while the form shows
' counts and a progress bar. The constructor stores the settings and script list, and Load starts
' the worker. DoWork runs each script through cls_db and reports progress once before the first
' script and again after every script. ProgressChanged runs on the UI thread, tallies successes
' and errors, and builds Error_Description_Full. RunWorkerCompleted allows the form to close and
' sets DialogResult from the collected errors.
Imports System.ComponentModel

Public Class frm_Akcije_AZURIRANJE_BAZE_PROGRESS
    ''' <summary>
    ''' Makes FormClosing cancel every close until RunWorkerCompleted sets it, so the form cannot be
    ''' closed while scripts are running.
    ''' </summary>
    Dim FormCloseOK As Boolean = False
    Dim oRes As cls_temp_progress_2 = New cls_temp_progress_2()
    Dim var_Cur_DBsettings As cls_settings_dbase
    Dim Cur_Script_List As List(Of String)
    Dim CounterMax As Integer = 0
    Dim CounterOK As Integer = 0
    Dim CounterTOT As Integer = 0
    Dim CounterErrors As Integer = 0
    ''' <summary>
    ''' Collects each reported error text followed by a blank line. If it is empty at completion,
    ''' DialogResult is OK; otherwise it is Cancel.
    ''' </summary>
    Public Error_Description_Full As String


    Public Sub New(ByVal in_Cur_DBsettings As cls_settings_dbase, _
                   ByVal in_script_List As List(Of String), _
                   ByVal in_Headline As String)
        Try
            InitializeComponent()
            CounterMax = 0
            CounterOK = 0
            CounterTOT = 0
            CounterErrors = 0
            Error_Description_Full = ""
            lbl_actions_nr.Text = "0"
            lbl_done_nr.Text = "0"
            lbl_errors_nr.Text = "0"
            ProgressBarMain.Value = 0
            lbl_db_name.Text = ""
            lbl_db_name.Text = in_Cur_DBsettings.DBase_DATABASE_NAME
            lbl_headline.Text = in_Headline
            var_Cur_DBsettings = in_Cur_DBsettings
            Cur_Script_List = in_script_List
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub frm_SQL_Execute_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' bw_main's events are wired with Handles clauses, so assigning a new worker here
            ' attaches DoWork, ProgressChanged and RunWorkerCompleted to it before it starts.
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub frm_SQL_Execute_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            System.Threading.Thread.Sleep(300)
            ' This must be true before ReportProgress is called, or the worker throws.
            bw_main.WorkerReportsProgress = True
            Dim SelectedFile As String
            Dim cntr_files As Integer
            Dim oDB_C As cls_db
            Dim oDB As New cls_db(var_Cur_DBsettings)
            CounterMax = 0
            CounterOK = 0
            CounterTOT = 0
            CounterErrors = 0
            ' ProgressChanged counts this first report, made before any script runs, as one
            ' action. That is why the totals there use CounterMax + 1.
            bw_main.ReportProgress(0, New cls_temp_progress_2(oRes))
            CounterMax = Cur_Script_List.Count
            oDB_C = New cls_db(var_Cur_DBsettings)
            For cntr_files = 0 To CounterMax - 1
                oRes.Add_Error_Text = ""
                SelectedFile = Cur_Script_List.Item(cntr_files)
                ' Each script runs in its own Try, so a failing script is recorded and the loop
                ' goes on to the next one.
                Try
                    oDB_C.DBase_EXECUTE_SQL_SCRIPT(SelectedFile)
                Catch ex As Exception
                    oRes.Add_Error_Text = "DATABASE: " + var_Cur_DBsettings.DBase_DATABASE_NAME + vbNewLine
                    oRes.Add_Error_Text = ex.Message + vbNewLine
                    oRes.Add_Error_Text = "SQL SCRIPT" + vbNewLine
                    oRes.Add_Error_Text = SelectedFile
                End Try
                bw_main.ReportProgress(0, New cls_temp_progress_2(oRes))
                System.Threading.Thread.Sleep(5)
            Next
        Catch ex As Exception
            Error_Description_Full = ex.Message
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            ' The local oRes from UserState shadows the field. A non-empty Add_Error_Text marks
            ' this report as a failure.
            Dim oRes As cls_temp_progress_2 = e.UserState
            CounterTOT = CounterTOT + 1
            If oRes.Add_Error_Text <> "" Then
                CounterErrors = CounterErrors + 1
            Else
                CounterOK = CounterOK + 1
                lbl_done_nr.Text = CounterOK
                lbl_done_nr.Refresh()
            End If
            ' The label text is compared with the integer counter, so the label is rewritten only
            ' when the error count has changed.
            If lbl_errors_nr.Text <> CounterErrors Then
                lbl_errors_nr.Text = CounterErrors
                lbl_errors_nr.Refresh()
            End If
            ' The total is set only once, on the first report. With N scripts it shows N + 1 to
            ' match the number of reports, or 0 for an empty list.
            If lbl_actions_nr.Text = "0" Then
                If CounterMax <> 0 Then
                    lbl_actions_nr.Text = CounterMax + 1
                Else
                    lbl_actions_nr.Text = CounterMax
                End If
                lbl_actions_nr.Refresh()
            End If
            If oRes.Add_Error_Text <> "" Then
                Error_Description_Full = Error_Description_Full + oRes.Add_Error_Text + vbNewLine + vbNewLine
            End If
            ' For example, 3 scripts give 4 reports, so the bar steps through 25, 50, 75 and 100.
            ' Dividing by CounterMax + 1 makes the last report land at exactly 100.
            If CounterMax <> 0 Then
                ProgressBarMain.Value = (100 * CounterTOT / (CounterMax + 1))
            Else
                ProgressBarMain.Value = 0
            End If
            ProgressBarMain.Refresh()
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            FormCloseOK = True
            ' When the form is shown modally, setting DialogResult closes it, and FormClosing now
            ' allows that because FormCloseOK is true.
            If Error_Description_Full = "" Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub


End Class
