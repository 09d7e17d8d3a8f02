' Dialog that collects a date range and per-type counts for generating test warehouse data, then
' locks itself into a progress view and starts a background worker. CurrentMode holds the state:
' mode 1 is the editable setup view and mode 2 the working view, switched by SetView_DONT_WORK and
' SetView_WORK. The OK handler validates the input and derives the inclusive day count and one
' spacing offset each for OTPIS, IZDATNICA and INVENTURA. It then resets the counters, writes a
' header to the parent form's log and launches bw_main. FormCloseOK and UserAbortFlag are the
' shared state through which closing and the Cancel button interact with a running job.
Partial Public Class frm_TestPodaci_SKLADISTE
    Inherits System.Windows.Forms.Form

    Public ProgressWait_miliSec As Integer = 100

    ''' <summary>
    ''' Set to True only by the Cancel button, after confirmation, while the form is in mode 2.
    ''' </summary>
    Public UserAbortFlag As Boolean = False
    ''' <summary>
    ''' Read by FormClosing: True in mode 1 and False in mode 2, so the window cannot be closed
    ''' while a run is active.
    ''' </summary>
    Public FormCloseOK As Boolean = False
    Public oRes As New cls_temp_progress
    Public DayCounter As Integer = 1
    Public RandomClass As New System.Random

    '#Region "INITIALIZE"
    Public Sub New()
        ' Defaults the range to the first and last day of the current year, then builds the
        ' database object from the public settings before clearing the display.
        Try
            ' Ovaj poziv je potreban za dizajner.
            InitializeComponent()

            ' Dodajte sve elemente inicijalizacije nakon poziva InitializeComponent.
            Me.DateTimePicker_START.Value = New DateTime(Now.Year, 1, 1)
            Me.DateTimePicker_STOP.Value = New DateTime(Now.Year, 12, 31)

            'set otpocetka DB objekt
            DBobj = New cls_db(var_Pub_DB_Settings)

            ' Empties the progress bar and counter labels so the form opens with no leftover
            ' values.
            Reset_Display()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '#Region "GUI EVENT HANDLERS:"
    Private Sub frm_akcije_kreiranje_testnnog_skladista_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Setting DialogResult starts a close attempt; in mode 2 the FormClosing handler
            ' cancels it, so Escape only closes the setup view.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_akcije_kreiranje_testnnog_skladista_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Blocks every close path, including Escape and setting DialogResult, while
            ' FormCloseOK is False.
            If Me.FormCloseOK = False Then
                e.Cancel = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frm_akcije_kreiranje_testnnog_skladista_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Opens the form in mode 1, which also makes it closable.
            SetView_DONT_WORK()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_OK_Click(sender As Object, e As System.EventArgs) Handles btn_OK.Click
        Try
            ' Generation can only start from the setup view; btn_OK is also hidden in mode 2.
            If Me.CurrentMode <> 1 Then Exit Sub

            'PROVJERA 1: DATUM
            If Me.DateTimePicker_START.Value > DateTimePicker_STOP.Value Then
                MessageBox.Show("Početno vrijeme je veće od završnog!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The day count is inclusive: days in the span plus one. For the default full non-leap
            ' year the span is 364 days, which gives 365.
            Dim time_span As TimeSpan = funct_GetTimeSpan(Me.DateTimePicker_START.Value, Me.DateTimePicker_STOP.Value)

            'BROJ DANA
            Me.Calc_BrojDana = time_span.Days + 1

            Me.NrOf_OTPIS = num_otpis.Value
            Me.NrOf_IZDATNICA = num_izdatnica.Value
            Me.NrOf_INVENTURA = num_inventure.Value

            ' The offset is days per event, rounded by CInt to the nearest even integer on ties:
            ' 365 / 10 = 36.5 gives 36, and 365 / 4 = 91.25 gives 91. A count of zero gets the
            ' fixed value 65520 instead of a division by zero.
            If Me.NrOf_OTPIS <> 0 Then : Me.Offset_OTPIS = CInt(Me.Calc_BrojDana / Me.NrOf_OTPIS) : Else : Me.Offset_OTPIS = 65520 : End If
            If Me.NrOf_IZDATNICA <> 0 Then : Me.Offset_IZDATNICA = CInt(Me.Calc_BrojDana / Me.NrOf_IZDATNICA) : Else : Me.Offset_IZDATNICA = 65520 : End If
            If Me.NrOf_INVENTURA <> 0 Then : Me.Offset_INVENTURA = CInt(Me.Calc_BrojDana / Me.NrOf_INVENTURA) : Else : Me.Offset_INVENTURA = 65520 : End If

            ' A quotient below one half rounds to 0, so the offset is forced to 1 to keep it
            ' positive.
            If Me.Offset_OTPIS = 0 Then Me.Offset_OTPIS = 1
            If Me.Offset_IZDATNICA = 0 Then Me.Offset_IZDATNICA = 1
            If Me.Offset_INVENTURA = 0 Then Me.Offset_INVENTURA = 1

            ' The counts above are read whether or not their checkbox is ticked; these flags
            ' decide which types are used.
            Me.Use_OTPIS = ckbox_otpis.Checked
            Me.Use_IZDATNICA = ckbox_izdatnica.Checked
            Me.Use_INVENTURA = ckbox_inventure.Checked
            Me.Use_PRIMKA = ckbox_primke.Checked

            'BROJ DOGADJAJA <= BROJ DANA
            If (Me.Calc_BrojDana < NrOf_OTPIS) Or (Me.Calc_BrojDana < NrOf_IZDATNICA) Or (Me.Calc_BrojDana < NrOf_INVENTURA) Then
                ' Any count larger than the number of days rejects the run, even for a type whose
                ' checkbox is unticked.
                MessageBox.Show("Broj otpisa, izdatnica ili inventura je veći od broja dana odabranog perioda!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' At least one of the four types must be selected.
            If ckbox_izdatnica.Checked = False And ckbox_otpis.Checked = False And ckbox_primke.Checked = False And ckbox_inventure.Checked = False Then
                MessageBox.Show("Odaberite barem jedan objekt za automatsko kreiranje!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show("Pokretanje postupka generiranja testnog skladišta?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub

            'START VRIJEME
            Me.SelDay_START = Me.DateTimePicker_START.Value
            Me.SelDay_END = Me.DateTimePicker_STOP.Value

            ' Counters restart at zero on every run, so the labels show only the current run.
            Me.Counter_PRIMKE = 0
            Me.Counter_IZDATNICA = 0
            Me.Counter_INVENTURA = 0
            Me.Counter_OTPIS = 0

            ' Switching to mode 2 before the worker starts locks the inputs and blocks closing for
            ' the whole run.
            Me.SetView_WORK()
            ' The parent's log is cleared first, so the header below begins a fresh log.
            Me.Frm_Parent.LogMessage_Clear()

            Dim log_msg As String

            'POCETNI LOG:
            log_msg = "**********************************************************" & vbCrLf
            log_msg &= "*********** Početak generiranja testnog skladišta  " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
            log_msg &= "*********** Broj definiranih otpisa: " & Me.NrOf_OTPIS & vbCrLf
            log_msg &= "*********** Broj definiranih izdatnica: " & Me.NrOf_IZDATNICA & vbCrLf
            log_msg &= "*********** Broj definiranih inventura: " & Me.NrOf_INVENTURA & vbCrLf
            log_msg &= "**********************************************************"
            Me.Frm_Parent.InsertLogMessage(log_msg)

            ' A new BackgroundWorker is created for each run; RunWorkerAsync returns at once and
            ' leaves the UI thread free for Cancel.
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_CANCEL_Click(sender As Object, e As System.EventArgs) Handles btn_CANCEL.Click
        Try
            ' Cancel depends on the mode: in mode 1 it closes the dialog, in mode 2 it only raises
            ' UserAbortFlag and the form stays open.
            If Me.CurrentMode = 1 Then
                If MessageBox.Show("Izlaz iz opcije generiranja skladišta?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            Else
                If MessageBox.Show("Prekid postupka generiranja skladišta?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    Me.UserAbortFlag = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '#Region "FUNCTIONS:"
    Public Function funct_GetTimeSpan(time_start As DateTime, time_end As DateTime) As TimeSpan
        Try
            ' Each smaller unit is the total in that unit minus what the larger units already
            ' cover. For 1 day 2 h 30 min: days 1, hours 26 - 24 = 2, minutes 1590 - 1440 - 120 =
            ' 30, seconds 95400 - 86400 - 7200 - 1800 = 0.
            Dim date_diff_days As Long = DateDiff(DateInterval.Day, time_start, time_end)
            Dim date_diff_hours As Long = DateDiff(DateInterval.Hour, time_start, time_end) - (date_diff_days * 24)
            Dim date_diff_minutes As Long = DateDiff(DateInterval.Minute, time_start, time_end) - ((date_diff_days * 24) * 60) - (date_diff_hours * 60)
            Dim date_diff_seconds As Long = DateDiff(DateInterval.Second, time_start, time_end) - ((date_diff_days * 24) * 60 * 60) - ((date_diff_hours * 60) * 60) - (date_diff_minutes * 60)
            Dim oTime As New TimeSpan(date_diff_days, date_diff_hours, date_diff_minutes, date_diff_seconds)
            funct_GetTimeSpan = oTime
        Catch ex As Exception
            ' TimeSpan is a value type, so Nothing here is a zero span, and the caller then
            ' computes a day count of 1.
            funct_GetTimeSpan = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Clears only the displayed values; visibility is handled by the SetView methods.
    ''' </summary>
    Public Sub Reset_Display()
        Try
            Me.ProgressBar_Main.Value = 0
            Me.lbl_nr_primke.Text = ""
            Me.lbl_nr_inventure.Text = ""
            Me.lbl_nr_otpis.Text = ""
            Me.lbl_nr_izdatnica.Text = ""
            Me.lbl_sub_description.Text = ""
            Me.lbl_progress_current.Text = ""
            Me.lbl_progress_percent.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Setup view: mode 1, closable, progress controls hidden, all inputs enabled, OK shown, height
    ''' 450.
    ''' </summary>
    Public Sub SetView_DONT_WORK()
        Try
            Me.CurrentMode = 1
            Me.FormCloseOK = True
            Me.lbl_main.Visible = False
            Me.Label12.Visible = False
            Me.Label13.Visible = False
            Me.Label14.Visible = False
            Me.Label15.Visible = False
            Me.lbl_nr_otpis.Visible = False
            Me.lbl_nr_primke.Visible = False
            Me.lbl_nr_inventure.Visible = False
            Me.lbl_nr_izdatnica.Visible = False
            Me.lbl_progress_current.Visible = False
            Me.lbl_progress_percent.Visible = False
            Me.ProgressBar_Main.Visible = False
            Me.DateTimePicker_START.Enabled = True
            Me.DateTimePicker_STOP.Enabled = True
            Me.num_izdatnica.Enabled = True
            Me.num_otpis.Enabled = True
            Me.num_inventure.Enabled = True
            Me.ckbox_izdatnica.Enabled = True
            Me.ckbox_otpis.Enabled = True
            Me.ckbox_primke.Enabled = True
            Me.ckbox_inventure.Enabled = True
            Me.btn_OK.Visible = True
            Me.BackColor = Color.LightSteelBlue
            Me.Height = 450
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Working view, the mirror of the setup view: mode 2, closing blocked, progress controls
    ''' shown, inputs disabled, OK hidden, height 615.
    ''' </summary>
    Public Sub SetView_WORK()
        Try
            Me.CurrentMode = 2
            Me.FormCloseOK = False
            Me.lbl_main.Visible = True
            Me.Label12.Visible = True
            Me.Label13.Visible = True
            Me.Label14.Visible = True
            Me.Label15.Visible = True
            Me.lbl_nr_otpis.Visible = True
            Me.lbl_nr_primke.Visible = True
            Me.lbl_nr_inventure.Visible = True
            Me.lbl_nr_izdatnica.Visible = True
            Me.lbl_progress_current.Visible = True
            Me.lbl_progress_percent.Visible = True
            Me.ProgressBar_Main.Visible = True
            Me.DateTimePicker_START.Enabled = False
            Me.DateTimePicker_STOP.Enabled = False
            Me.num_izdatnica.Enabled = False
            Me.num_otpis.Enabled = False
            Me.num_inventure.Enabled = False
            Me.ckbox_izdatnica.Enabled = False
            Me.ckbox_otpis.Enabled = False
            Me.ckbox_primke.Enabled = False
            Me.ckbox_inventure.Enabled = False
            Me.btn_OK.Visible = False
            Me.BackColor = Color.White
            Me.Height = 615
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
