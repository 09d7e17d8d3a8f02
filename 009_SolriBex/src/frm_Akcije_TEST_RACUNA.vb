''' <summary>
''' Runs a check over every row of a supplied DataTable of invoices on a BackgroundWorker, and the
''' user can stop it part way. For each row it loads the invoice by its rz_id_pk value and writes
''' any text returned by Fiskalizacija_Check_Errors to the parent form's log. The caller must set
''' Frm_Parent and call SetData before the user presses btn_OK, which asks for confirmation, blocks
''' closing of the form, switches to the progress view and starts the worker. The worker only reads
''' rows and sends progress snapshots, while ProgressChanged, running on the UI thread, updates the
''' error counters and labels. RunWorkerCompleted allows closing again, writes one of three
''' summaries (user abort, worker exception, normal end) and sets DialogResult.
''' </summary>
Public Class frm_Akcije_TEST_RACUNA

    ' ------------------------------------------
    ' COMMON USED GLOBAL OBJECTS AND VARIABLES
    ' ------------------------------------------
    Public Frm_Parent As frm_pub_M_A_I_N

    '-----------------------------------------
    ' MAIN LEVEL VARIABLES
    '-----------------------------------------
    Private UserAbortFlag As Boolean = False
    ''' <summary>
    ''' Assigned only by SetData and read by the worker, so it must be set before a run starts;
    ''' otherwise the worker's first row access throws and the run ends through the exception
    ''' summary.
    ''' </summary>
    Private Current_DTable As DataTable
    ''' <summary>
    ''' 0 while idle (SetView_SHORT) and 1 while the worker runs (SetView_PROGRESS);
    ''' btn_CANCEL_Click uses it to choose between closing the form and asking to stop the run.
    ''' </summary>
    Private CurrentMode As Integer
    ''' <summary>
    ''' Set to False when a run starts and back to True in RunWorkerCompleted; while it is False,
    ''' FormClosing cancels every close request.
    ''' </summary>
    Private FormCloseOK As Boolean = True
    ''' <summary>
    ''' Holds the message of an exception caught inside the worker; a non-empty value makes
    ''' RunWorkerCompleted log the error summary and return Cancel.
    ''' </summary>
    Private m_bw_ErrMess As String = ""
    '
    Public Error_Counter_TOTAL As Integer = 0
    Public Error_Counter_NEMA_STAVKI As Integer = 0
    ''' <summary>
    ''' Raised by ProgressChanged once per report that carries an error, together with
    ''' Error_Counter_TOTAL, and shown live in lbl_error_nr_ostalo.
    ''' </summary>
    Public Error_Counter_OSTALO As Integer = 0

    '
    Private DoubleTotalErrorChecker As Boolean = False
    ''' <summary>
    ''' Both checker flags are reset at the start of every ProgressChanged call, so each error
    ''' report raises each counter by at most one.
    ''' </summary>
    Private DoubleSubErrorChecker As Boolean = False

    ''' <summary>
    ''' Pause after each row in the worker; for example, 1000 rows add at least 30 seconds of sleep
    ''' to the run.
    ''' </summary>
    Private ThreadWait_MiliSec As Integer = 30

    ''' <summary>
    ''' The form opens in the idle view with empty progress labels and btn_OK visible.
    ''' </summary>
    Private Sub frm_popravak_racuna_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ResetProgressLabels()
            SetView_SHORT()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_popravak_racuna_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' During a run, the close caused by this DialogResult is cancelled in FormClosing
            ' because FormCloseOK is False.
            If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_popravak_racuna_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Not Me.FormCloseOK Then
                e.Cancel = True
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Sub SetData(inObj As DataTable)
        Try
            '
            ' Load object
            '
            Current_DTable = inObj
            ' Shows the row count as the total before any run starts; the Integer is converted to
            ' text implicitly.
            lbl_nr.Text = Current_DTable.Rows.Count

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub ResetProgressLabels()
        Try
            ' Called on Load and again before each run, so every run starts from an empty bar and
            ' blank labels.
            ProgressBar_Main.Value = 0
            lbl_progress_current.Text = ""
            lbl_error_nr_ostalo.Text = ""
            lbl_progress_percent.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub SetView_SHORT()
        Try
            ' Labels and main commands
            lbl_main.Text = "TEST RAČUNA NIJE AKTIVAN"
            lbl_main.ForeColor = Color.Black
            CurrentMode = 0
            btn_OK.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub SetView_PROGRESS()
        Try
            ' Labels and main commands
            lbl_main.Text = "TEST RAČUNA U TIJEKU, PRIČEKAJTE..."
            lbl_main.ForeColor = Color.Red
            CurrentMode = 1
            ' Hiding btn_OK keeps a second worker from being started while one is running.
            btn_OK.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '-----------------------------------------
    ' BUTTONS CLICK
    '-----------------------------------------
    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        Try
            ' Confirm
            If Not Windows.Forms.DialogResult.OK = MessageBox.Show("Potvrdite početak procesa testa računa?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) Then Exit Sub
            '
            Me.FormCloseOK = False
            '
            m_bw_ErrMess = ""
            ' FormCloseOK is set to False before the worker starts, so every close from here until
            ' RunWorkerCompleted is blocked. Clearing m_bw_ErrMess keeps a previous run's error
            ' from sending this run into the error summary.
            Call ResetProgressLabels()
            Call SetView_PROGRESS()
            '
            ' Start main process
            '
            Call START_PROCESS_MAIN()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub btn_CANCEL_Click(sender As Object, e As EventArgs) Handles btn_CANCEL.Click
        Try
            '
            If Me.CurrentMode = 0 Then
                ' Just close
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                ' While a run is active, this button only sets UserAbortFlag after confirmation;
                ' the worker sees the flag after reporting its current row, and RunWorkerCompleted
                ' then writes the abort summary.
                Exit Sub
            End If
            '
            If Not Windows.Forms.DialogResult.OK = MessageBox.Show("Zaustavljanje testa računa?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) Then Exit Sub
            '
            Me.UserAbortFlag = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '-----------------------------------------
    ' THREAD PROCESS START
    '-----------------------------------------
    Public Sub START_PROCESS_MAIN()
        Try
            '
            '  Start worker 
            Me.Frm_Parent.LogMessage_Clear()
            ' The parent log is cleared and the start banner written before the worker begins, so
            ' the banner comes before any error lines.
            Me.Frm_Parent.InsertLogMessage("----------------------------------------------------------------")
            Me.Frm_Parent.InsertLogMessage("---- Pokrenut postupak testiranja računa - " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
            Me.Frm_Parent.InsertLogMessage("----------------------------------------------------------------")
            '
            bw_main = New System.ComponentModel.BackgroundWorker
            ' Assigning a new worker to the field used in the Handles clauses connects this
            ' class's DoWork, ProgressChanged and RunWorkerCompleted handlers to it.
            ' RunWorkerAsync returns at once, so btn_OK_Click finishes while DoWork runs on a pool
            ' thread.
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '-----------------------------------------
    ' BACKGROUND THREAD PROCESSES MAIN
    '-----------------------------------------
    '
    Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        ' WorkerReportsProgress is switched on before the first ReportProgress, because
        ' ReportProgress throws InvalidOperationException otherwise. Any exception in the body is
        ' caught at the end and stored in m_bw_ErrMess rather than reaching RunWorkerCompleted as
        ' e.Error.
        Try
            '
            ' Prepare things
            '
            bw_main.WorkerReportsProgress = True
            Dim i As Integer
            Dim _ErrMess As String
            Dim _ZAG_broj_racuna As Integer

            '
            ' Setup results
            Me.Error_Counter_TOTAL = 0
            ' The counters and the abort flag are reset here, on the worker thread, so only an
            ' abort requested after this point takes effect.
            Me.Error_Counter_NEMA_STAVKI = 0
            Me.Error_Counter_OSTALO = 0
            Me.UserAbortFlag = False

            '
            ' Open DB object
            Dim DBobj As New cls_db(var_Pub_DB_Settings)
            ' A database object is created for each run from var_Pub_DB_Settings and reused to
            ' load every invoice of the run.
            Dim DBObj_Racun As cls_main_racun_archive
            ' Temporary local object
            Dim a_tempProgress As New cls_temp_progress

            '
            ' Setup max
            Dim maxCount As Integer = Me.Current_DTable.Rows.Count
            ' The first report carries only Counter_MAX. For an empty table, maxCount is 0, the
            ' loop does not run, ProgressChanged returns before dividing, and the run ends with
            ' the no-errors success summary.
            a_tempProgress.Counter_MAX = maxCount
            '
            bw_main.ReportProgress(0, New cls_temp_progress(a_tempProgress))

            ' 
            '---------------------------------------------------------------------------------------------------------------------------------------------
            '---------------------------------------------------------------------------------------------------------------------------------------------
            For i = 0 To maxCount - 1

                ' RESET
                a_tempProgress.ErrorString = ""

                ' STEP -> Iterating list from parent object
                _ZAG_broj_racuna = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Me.Current_DTable.Rows(i)("rz_id_pk")))

                ' STEP -> Get Racun
                DBObj_Racun = DBobj.DBase_Get_RACUN_BY_ID(_ZAG_broj_racuna)

                ' The counter is 1-based for display; for example, i = 2 in an 8-row table shows
                ' "3/8".
                a_tempProgress.Counter_Curent = i + 1
                ' For each row, ErrorString is cleared, the invoice is checked, and a non-empty
                ' result becomes "number  -  message". The report is sent as a new
                ' cls_temp_progress built from the working object before the abort check, so the
                ' row in progress when stopping still reaches the log. Exiting on abort skips the
                ' sleep and leaves the remaining rows unchecked.
                a_tempProgress.Curent_Item = DBObj_Racun.Racun_Full_Nr

                ' STEP -> CHECK across ver. 3.5.9. 
                _ErrMess = DBObj_Racun.Fiskalizacija_Check_Errors()

                ' Check errors
                If Not _ErrMess = "" Then
                    ' Error
                    a_tempProgress.ErrorString = DBObj_Racun.Racun_Full_Nr & "  -  " & _ErrMess
                End If

                ' Curent progress
                bw_main.ReportProgress(0, New cls_temp_progress(a_tempProgress))

                '
                ' Check user STOP flag
                If Me.UserAbortFlag = True Then
                    ' Kill thread as demanded by user
                    Exit Sub
                End If

                ' Wait a bit
                Threading.Thread.Sleep(Me.ThreadWait_MiliSec)
                '
            Next
            '---------------------------------------------------------------------------------------------------------------------------------------------
            '---------------------------------------------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            ' Setup results
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread that called RunWorkerAsync, so the counters, the labels and the parent
    ''' log are updated only here.
    ''' </summary>
    Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            ' Create base temporary object
            Dim a_tempProgress As cls_temp_progress = CType(e.UserState, cls_temp_progress)
            ' 
            Me.DoubleTotalErrorChecker = False
            ' The flags are cleared and then tested straight away, so every report with a
            ' non-empty ErrorString raises both Error_Counter_TOTAL and Error_Counter_OSTALO by
            ' exactly one and writes one log line.
            Me.DoubleSubErrorChecker = False
            '
            ' Report errors
            '
            If Not a_tempProgress.ErrorString = "" Then
                ' Total
                If Me.DoubleTotalErrorChecker = False Then
                    Me.Error_Counter_TOTAL = Me.Error_Counter_TOTAL + 1
                    Me.DoubleTotalErrorChecker = True
                End If
                ' Specific
                If Me.DoubleSubErrorChecker = False Then
                    Me.Error_Counter_OSTALO = Me.Error_Counter_OSTALO + 1
                    Me.DoubleSubErrorChecker = True
                End If
                ' Add message to log
                Me.Frm_Parent.InsertLogMessage(a_tempProgress.ErrorString)
            End If

            '
            ' Check maximum   
            If a_tempProgress.Counter_MAX = 0 Then Exit Sub
            '
            ' Update form data
            lbl_progress_current.Text = a_tempProgress.Curent_Item
            ' The bar value is the rounded percentage; for example, row 3 of 8 gives 37.5, which
            ' CInt rounds to even as 38, and the last row gives 100.
            lbl_progress_percent.Text = CStr(a_tempProgress.Counter_Curent) & "/" & CStr(a_tempProgress.Counter_MAX)
            '
            Me.ProgressBar_Main.Value = CInt(100 * a_tempProgress.Counter_Curent / a_tempProgress.Counter_MAX)
            '
            lbl_error_nr_ostalo.Text = CStr(Error_Counter_OSTALO)
            '
            lbl_error_nr_ostalo.Refresh()
            ' Refresh repaints the labels immediately instead of waiting for the message loop
            ' while reports arrive quickly.
            lbl_progress_current.Refresh()
            lbl_progress_percent.Refresh()
            '
        Catch ex As Exception
            ' ex.ToString is shown here, so the message box includes the stack trace as well as
            ' the message.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        ' Closing is allowed again before any branch runs, so the DialogResult set below can close
        ' the form.
        Try
            '
            Me.FormCloseOK = True
            '
            ' Report DONE and exit the layer
            '
            If Me.UserAbortFlag = True Then
                ' Break
                Me.Frm_Parent.InsertLogMessage("----------------------------------------------------------------")
                ' The abort branch is tested before m_bw_ErrMess, so a run where both are set is
                ' logged as stopped by the user and returns OK.
                If Me.Error_Counter_TOTAL = 0 Then
                    Me.Frm_Parent.InsertLogMessage("---- Postupak testiranja računa je prekinut od strane korisnika. - " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
                    Me.Frm_Parent.InsertLogMessage("---- Nema pogrešnih računa.")
                Else
                    Me.Frm_Parent.InsertLogMessage("---- Postupak testiranja računa je prekinut od strane korisnika. - " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
                    Me.Frm_Parent.InsertLogMessage("---- Ukupan broj pogrešnih računa: " & CStr(Me.Error_Counter_TOTAL))
                    Me.Frm_Parent.InsertLogMessage("---- Broj računa bez stavki: " & CStr(Me.Error_Counter_NEMA_STAVKI))
                    Me.Frm_Parent.InsertLogMessage("---- Broj pogrešnih računa: " & CStr(Me.Error_Counter_OSTALO))
                End If
                Me.Frm_Parent.InsertLogMessage("----------------------------------------------------------------")
                '
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Sub
            End If
            '
            ' Stopped by an error in the worker
            If Not Me.m_bw_ErrMess = "" Then
                ' The counters here cover only the rows reported before the exception, and this
                ' branch returns Cancel.
                Me.Frm_Parent.InsertLogMessage("----------------------------------------------------------------")
                Me.Frm_Parent.InsertLogMessage("---- Postupak testiranja računa je prekinut zbog greške: " & Me.m_bw_ErrMess & " - " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
                Me.Frm_Parent.InsertLogMessage("---- Ukupan broj pogrešnih računa: " & CStr(Me.Error_Counter_TOTAL))
                Me.Frm_Parent.InsertLogMessage("---- Broj računa bez stavki: " & CStr(Me.Error_Counter_NEMA_STAVKI))
                Me.Frm_Parent.InsertLogMessage("---- Broj pogrešnih računa: " & CStr(Me.Error_Counter_OSTALO))
                Me.Frm_Parent.InsertLogMessage("----------------------------------------------------------------")
                '
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If
            '
            ' Full Success
            Me.Frm_Parent.InsertLogMessage("----------------------------------------------------------------")
            ' A normal end returns OK whatever the error count; the count only chooses between the
            ' no-errors line and the three counter lines.
            If Me.Error_Counter_TOTAL = 0 Then
                ' Nothing bad happen
                Me.Frm_Parent.InsertLogMessage("---- Postupak testiranja računa je uspješno završen. - " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
                Me.Frm_Parent.InsertLogMessage("---- Nema pogrešnih računa.")
            Else
                ' Something went wrong
                Me.Frm_Parent.InsertLogMessage("---- Postupak testiranja računa je uspješno završen. - " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
                Me.Frm_Parent.InsertLogMessage("---- Ukupan broj pogrešnih računa: " & CStr(Me.Error_Counter_TOTAL))
                Me.Frm_Parent.InsertLogMessage("---- Broj računa bez stavki: " & CStr(Me.Error_Counter_NEMA_STAVKI))
                Me.Frm_Parent.InsertLogMessage("---- Broj pogrešnih računa: " & CStr(Me.Error_Counter_OSTALO))
            End If
            ' Closing banner of the success summary, written in both of the cases above.
            Me.Frm_Parent.InsertLogMessage("----------------------------------------------------------------")
            '
            Me.DialogResult = Windows.Forms.DialogResult.OK
            '
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
