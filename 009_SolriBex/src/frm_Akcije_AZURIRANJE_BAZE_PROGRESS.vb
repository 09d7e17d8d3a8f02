''' <summary>
''' Runs a list of SQL scripts against one database on a background thread while showing counts and
''' a progress bar, then closes with a dialog result telling whether anything failed. The
''' constructor stores the settings and scripts, Load starts the worker, and DoWork runs each script
''' through cls_db and reports after each one. ProgressChanged, on the UI thread, counts reports,
''' updates the labels and gathers error text into Error_Description_Full. RunWorkerCompleted then
''' allows closing and picks OK or Cancel.
''' </summary>
Public Class frm_Akcije_AZURIRANJE_BAZE_PROGRESS
#Region "==========================================  PRIVATE VARIABLES"
    ''' <summary>
    ''' Every close attempt is cancelled in FormClosing until RunWorkerCompleted sets this, so the
    ''' form cannot be dismissed while scripts run.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    ''' <summary>
    ''' DoWork clears its Add_Error_Text before each script and fills it on failure; each report
    ''' passes a new cls_temp_progress_2 built from it.
    ''' </summary>
    Private oRes As New cls_temp_progress_2

    Private var_Cur_DBsettings As cls_settings_dbase
    Private Cur_Script_List As List(Of String)

    ''' <summary>
    ''' CounterMax is set by the worker to the script count; the other three counters advance only
    ''' in ProgressChanged, once per report.
    ''' </summary>
    Dim CounterMax As Integer = 0
    Dim CounterOK As Integer = 0
    Dim CounterTOT As Integer = 0
    Dim CounterErrors As Integer = 0
#End Region
#Region "==========================================  PUBLIC VARIABLES"
    ''' <summary>
    ''' Holds the text of every failed script, separated by blank lines, or the message of an error
    ''' that ended the loop; empty means OK on completion.
    ''' </summary>
    Public Error_Description_Full As String
#End Region
#Region "==========================================  PUBLIC FUNCTIONS"
    Sub New(ByVal in_Cur_DBsettings As cls_settings_dbase _
            , ByVal in_script_List As List(Of String) _
            , ByVal in_Headline As String)
        ' This call is required by the designer.
        Try
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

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
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "==========================================  PRIVATE FUNCTIONS"
    Private Sub frm_SQL_Execute_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The handlers are attached through Handles on bw_main, so assigning the new instance
            ' wires it to DoWork, ProgressChanged and RunWorkerCompleted.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frm_SQL_Execute_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not FormCloseOK Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region
#Region "==========================================  PRIVATE BGWORKER FUNCTIONS"
    Private Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            Threading.Thread.Sleep(300)
            ' Must be set before the first ReportProgress call, which throws when progress
            ' reporting is off.
            bw_main.WorkerReportsProgress = True

            CounterMax = 0
            CounterOK = 0
            CounterTOT = 0
            CounterErrors = 0
            ' This first report carries no script result but is still counted as an action, which
            ' is why the total shown is CounterMax + 1.
            bw_main.ReportProgress(0, New cls_temp_progress_2(oRes))

            CounterMax = Cur_Script_List.Count

            Dim oDB As New cls_db(var_Cur_DBsettings)
            Dim Current_Query As String
            For ind = 0 To CounterMax - 1
                oRes.Add_Error_Text = ""
                Current_Query = Cur_Script_List.Item(ind)
                ' A failing script is recorded and the loop goes on, so one bad script does not
                ' stop the rest.
                Try
                    oDB.DBase_EXECUTE_SQL_SCRIPT(Current_Query)
                Catch ex As Exception
                    oRes.Add_Error_Text = "DATABASE: " & var_Cur_DBsettings.DBase_DATABASE_NAME & vbNewLine
                    oRes.Add_Error_Text = ex.Message & vbNewLine
                    oRes.Add_Error_Text = "SQL SCRIPT" & vbNewLine
                    oRes.Add_Error_Text = Current_Query
                End Try
                bw_main.ReportProgress(0, New cls_temp_progress_2(oRes))
                Threading.Thread.Sleep(5)
            Next
        Catch ex As Exception
            ' Only errors outside the per-script catch land here; the remaining scripts are
            ' skipped and the dialog result becomes Cancel.
            Error_Description_Full = ex.Message
        End Try
    End Sub
    Private Sub bw_main_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            'here you have access to the UI, display the current progress
            'of the import in a progress bar for example

            Dim oRes As cls_temp_progress_2 = CType(e.UserState, cls_temp_progress_2)

            CounterTOT += 1
            If (oRes.Add_Error_Text <> "") Then
                CounterErrors += 1
            Else
                CounterOK += 1
                lbl_done_nr.Text = CounterOK
                lbl_done_nr.Refresh()

            End If
            ' The label text is compared with the integer by implicit conversion and is rewritten
            ' only when the count has changed.
            If (lbl_errors_nr.Text) <> CounterErrors Then
                lbl_errors_nr.Text = CounterErrors
                lbl_errors_nr.Refresh()
            End If

            ' CounterMax is written on the worker thread; if it is still zero here, the label
            ' keeps "0" and this check repeats on the next report. With 4 scripts it shows 5.
            If lbl_actions_nr.Text = "0" Then
                If (CounterMax <> 0) Then
                    lbl_actions_nr.Text = CounterMax + 1
                Else
                    lbl_actions_nr.Text = CounterMax
                End If
                lbl_actions_nr.Refresh()
            End If

            If (oRes.Add_Error_Text <> "") Then
                Error_Description_Full += oRes.Add_Error_Text & vbNewLine & vbNewLine
            End If
            If CounterMax <> 0 Then
                ' With 4 scripts the first report gives 100 * 1 / 5 = 20 and the fifth gives 100,
                ' so the bar is full only after every report is handled.
                ProgressBarMain.Value = ((100 * CounterTOT) / (CounterMax + 1))
            Else
                ProgressBarMain.Value = 0
            End If

            ProgressBarMain.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            'here you know the work (in this case the import) is complete
            'you can access your form controls again and display for example
            'a "complete" message
            FormCloseOK = True

            ' Setting DialogResult on a modal form closes it; FormCloseOK is already true, so
            ' FormClosing lets that close through.
            If (Error_Description_Full = "") Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
End Class
