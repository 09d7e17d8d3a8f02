''' <summary>
''' Runs a wait window whose Load starts a background worker that checks the temp report folder,
''' renders every report switched on in CurIzvj_Settings_Obj to a PDF for the
''' selDay_START–selDay_END period and, when IsEmailSending is set, mails the PDFs. The public
''' settings, period, email and SMTP fields must be filled before Load, because START_WORK and the
''' worker read them. Stages run in order, each only while no error text exists, and report progress
''' through oRes to the UI-thread handler. Each SubWork appends its PDF path to
''' v_AttachemtPaths_DTable for the email stage. Closing is refused until the worker finishes or
''' START_WORK fails, and m_bw_ErrMess holds the outcome.
''' </summary>
Public Class frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_WAIT
#Region "Constructor - PUBLIC"
    ''' <summary>
    ''' InitializeComponent must run first because DisplayGUI and the label assignments below work
    ''' on the controls it creates. The attachment table is created here, once per form instance, so
    ''' every SubWork method can append to it and the email stage can read it. Anything thrown in
    ''' this constructor is only logged, so the form is still created and Load will still call
    ''' START_WORK with whatever state was reached.
    ''' </summary>
    Public Sub New()
        Try
            'Inicijalizacija GUI za Windows Form Designer
            InitializeComponent()

            'Inicijalizacija GUI
            DisplayGUI()

            'VARIABLE
            m_bw_ErrMess = ""


            'LABELS
            Me.lbl_period.Text = ""
            ' Value labels start empty. START_WORK later fills the period, report count and
            ' addresses, and bw_main_ProgressChanged fills the stage status, current item and
            ' counter.
            Me.lbl_email_send.Text = ""
            Me.lbl_dostupnost_datoteka.Text = ""
            Me.lbl_kreiranje_izvjestaja.Text = ""

            Me.lbl_broj_izvjestaja.Text = ""
            Me.lbl_current_item.Text = ""
            Me.lbl_counter.Text = ""
            Me.lbl_email_posiljatelj.Text = ""
            Me.lbl_email_primatelj.Text = ""
            'LABEL - STATUS
            Me.lbl_stat_dostupnost_datoteka.Visible = False
            Me.lbl_stat_kreiranje_izvjestaja.Visible = False
            Me.lbl_stat_email_send.Visible = False

            ''PROGRESSBAR
            Me.UltraProgressBarMain.Value = 0
            ' The bar starts hidden at zero and is only shown while stage 2, report creation, is
            ' being reported.
            Me.UltraProgressBarMain.Visible = False

            'DATA TABLE
            Me.v_AttachemtPaths_DTable = New DataTable

            'DATA COLUMNS
            Me.v_AttachemtPaths_DTable.Columns.Add("AttachmentFullPath", Type.GetType("System.String"))


            'SETTINGS TEXT
            SetAllStaticStrings()
        Catch ex As Exception
            ' Constructor failures only reach the error log; nothing here stops the form from
            ' loading afterwards.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("882078000" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Base - PRIVATE"
    ''' <summary>
    ''' Gate read by FormClosing: while it is False every close request, including one from the
    ''' user, is cancelled. It becomes True only in RunWorkerCompleted or in the START_WORK failure
    ''' path, each time just before DialogResult is set, so that close is allowed through.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    ''' <summary>
    ''' Outcome of the whole run, where empty text means every stage succeeded. DoWork writes the
    ''' stage error text or the message of an exception that escaped it, and START_WORK writes the
    ''' exception message when the worker never started. It is public so it can be read after the
    ''' form has closed.
    ''' </summary>
    Public m_bw_ErrMess As String = ""

    ''' <summary>
    ''' Progress state shared by the stage functions on the worker thread. Add_Integer selects the
    ''' stage (1 folder check, 2 report creation, 3 email), Add_Boolean asks ProgressChanged to
    ''' switch the stage labels, and the Main_* members carry the current report name and counters.
    ''' Each ReportProgress call hands over a new object built from it, not oRes itself.
    ''' </summary>
    Public oRes As New cls_rest_PROGRESS_INFO

    ''' <summary>
    ''' Pause in milliseconds between the main stages in DoWork. SleepBetweenActionsSub is used
    ''' after each per-report progress message and around the final error assignment. Both only
    ''' delay the worker thread and do not change what is produced.
    ''' </summary>
    Private SleepBetweenActionsMain As Integer = 200
    Private SleepBetweenActionsSub As Integer = 100

    'TEMP VARIABLES
    Private TempDbl As Double
    ''' <summary>
    ''' Full path of the PDF being produced. Each SubWork method overwrites it before rendering and
    ''' then appends it to v_AttachemtPaths_DTable, so after a run it holds the last report's path.
    ''' </summary>
    Private TempFileName_FullPath As String

    ''' <summary>
    ''' Its UseReport_* flags decide which SubWork methods run, and GetNumberOfIncludedReports gives
    ''' both the displayed report count and the progress maximum. It must be set before the form
    ''' loads, because START_WORK dereferences it.
    ''' </summary>
    Public CurIzvj_Settings_Obj As cls_settings_ext_sust_knjig_izvjestaji

    ''' <summary>
    ''' Period bounds passed to every period query. The day-by-day reports list dates from
    ''' selDay_START while the date is strictly less than selDay_END, and every file name suffix is
    ''' built from both dates.
    ''' </summary>
    Public selDay_START As Date
    Public selDay_END As Date

    ''' <summary>
    ''' When False, START_WORK hides the sender and recipient rows and DoWork skips the email stage,
    ''' so the PDFs are only written to the temp folder.
    ''' </summary>
    Public IsEmailSending As Boolean
    ''' <summary>
    ''' The recipient is shown on the form and passed to SendEmailMessage. Subject and message text
    ''' are handed to the email object unchanged.
    ''' </summary>
    Public v_ToAddress As String
    Public v_Email_Subject As String
    Public v_Email_Message As String

    ''' <summary>
    ''' SMTP settings are kept as text. v_SMTP_enable_SSL and v_SMTP_port are converted with CBool
    ''' and CInt only inside the email stage, so a value those conversions reject shows up as that
    ''' stage's error text, not at load time.
    ''' </summary>
    Public v_SMTP_server As String
    Public v_Sender_Address As String
    Public v_Sender_UserName As String
    Public v_Sender_Password As String
    Public v_SMTP_enable_SSL As String
    Public v_SMTP_port As String

    ''' <summary>
    ''' One-column table (AttachmentFullPath) listing the PDFs in the order the reports were
    ''' created. Rows are added by the SubWork methods and never removed in this class; the email
    ''' stage attaches them in row order.
    ''' </summary>
    Public v_AttachemtPaths_DTable As DataTable


    ''' <summary>
    ''' START_WORK appends both dates as ddMMyyyy, joined by a hyphen, to whatever this already
    ''' holds; that starts as Nothing, which VB concatenation treats as empty text. Every report
    ''' file name ends with this suffix followed by ".pdf".
    ''' </summary>
    Dim FileName_Sufix As String
    ''' <summary>
    ''' Temp folder returned by the temp-folder helper in START_WORK. File paths append the title
    ''' directly to it, so the text must already end with a directory separator for the PDFs to land
    ''' inside the folder.
    ''' </summary>
    Dim ReportFolder_FULL As String

    Private Sub frm_ftp_wait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Starting from Load runs the work once, when the form is first shown, on the UI
            ' thread. START_WORK catches its own exceptions, so this catch only logs what might
            ' still escape it.
            START_WORK()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("882078001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_ftp_wait_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Every close is cancelled until FormCloseOK is set, so the window cannot be closed
            ' while the worker is still writing files or sending mail. Both places that close the
            ' form set the flag before DialogResult, so their own close is not cancelled.
            If Me.FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("882078002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "START PROCESS"
    ''' <summary>
    ''' Called from Load. Fills the labels, creates the temp folder and the file suffix, then starts
    ''' the worker; all of this runs on the UI thread before any report work begins. If anything
    ''' throws before RunWorkerAsync, the exception is logged, the worker never starts, and the
    ''' form closes with the error text in m_bw_ErrMess.
    ''' </summary>
    Public Sub START_WORK()
        Try

            ' Without email, the sender and recipient rows are hidden before the worker starts, so
            ' the window shows only the period, report count and stage rows.
            If Me.IsEmailSending = False Then
                Me.lbl_stat_email_posiljatelj.Visible = False
                Me.lbl_email_posiljatelj.Visible = False
                Me.lbl_stat_email_primatelj.Visible = False
                Me.lbl_email_primatelj.Visible = False
            End If

            'REPORT VARIABLES
            '----------------------------------------
            Me.ReportFolder_FULL = mod_LOG_TEMP_FOLDER.mod_filesystem_temp_folder_CREATE_CURRENT_TEMP_DIRECTORY

            'FILENAME
            Me.FileName_Sufix = Me.FileName_Sufix & Me.selDay_START.ToString("ddMMyyyy") & "-" & Me.selDay_END.ToString("ddMMyyyy")

            'FILL LABELS
            '----------------------------------------

            Me.lbl_broj_izvjestaja.Text = Me.CurIzvj_Settings_Obj.GetNumberOfIncludedReports.ToString

            ' Addresses are displayed even when empty; their rows were hidden above when no email
            ' will be sent.
            Me.lbl_email_primatelj.Text = Me.v_ToAddress
            Me.lbl_email_posiljatelj.Text = Me.v_Sender_Address

            ' The visible period uses dd.MM.yyyy, while the file suffix uses the compact ddMMyyyy
            ' form without separators.
            Me.lbl_period.Text = Me.selDay_START.ToString("dd.MM.yyyy") & " - " & Me.selDay_END.ToString("dd.MM.yyyy")

            '----------------------------------------
            'END.WHERE
            '----------------------------------------

            bw_main = New System.ComponentModel.BackgroundWorker
            ' Assigning a new worker to bw_main ties it to the DoWork, ProgressChanged and
            ' RunWorkerCompleted handlers, whose Handles clauses follow the field's current value.
            ' WorkerReportsProgress is switched on inside DoWork before its first ReportProgress
            ' call. RunWorkerAsync returns at once, so Load finishes and the window stays
            ' responsive while the stages run.
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            ' A failure here means the worker never started. The message is stored for reading
            ' after close, and the flag is raised before DialogResult so FormClosing lets this
            ' close through.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("882078003" & vbNewLine & ex.ToString)
            m_bw_ErrMess = ex.Message
            Me.FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End Try
    End Sub
#End Region

#Region "Static strings + GUI settings"
    ''' <summary>
    ''' Localised captions come from the language modules; the window title and the headline share
    ''' the same text. Called from the constructor after the value labels are cleared.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            '----------------------------------------------------------------
            Me.Text = mod_LANGUAGE_NEW.str_IzvjKnjig_Wait_LblMain

            'MAIN
            Me.lbl_main.Text = mod_LANGUAGE_NEW.str_IzvjKnjig_Wait_LblMain

            'LOCAL SETTINGS
            '-----------------------------------------
            Me.lbl_stat_period.Text = mod_LANGUAGE.str_PT_PERIOD
            ' Sender and recipient captions get their text even when START_WORK later hides them.
            Me.lbl_stat_email_posiljatelj.Text = mod_LANGUAGE.str_PT_EMAIL_POSILJATELJ
            Me.lbl_stat_email_primatelj.Text = mod_LANGUAGE.str_PT_EMAIL_PRIMATELJ
            Me.lbl_stat_dostupnost_datoteka.Text = mod_LANGUAGE.str_PT_DOSTUPNOST_DATOTEKA
            Me.lbl_stat_kreiranje_izvjestaja.Text = mod_LANGUAGE.str_PT_KREIRANJE_IZVJESTAJA
            Me.lbl_stat_broj_izvjestaja.Text = mod_LANGUAGE.str_PT_BROJ_IZVJESTAJA
            Me.lbl_stat_email_send.Text = mod_LANGUAGE_NEW.str_PT_SLANJE_EMAILA
            '-----------------------------------------

            '-----------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("882078004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to the form. The headline, static captions, value labels,
    ''' description labels and progress bar each get their own style helper. It only styles
    ''' controls, so it can run before any text is set.
    ''' </summary>
    Public Sub DisplayGUI()
        Try
            '----------------------------------
            ' FRM BACKGROUND COLOR - BLACK BACKCOLOR
            '----------------------------------
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            'LABEL pt MAIN
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            'LABEL - STATIC
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_period)
            ' SET_GUI_FORMS_LABEL_STATIC is used only for the period caption; every other caption
            ' uses the STATIC2 variant.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_email_posiljatelj)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_email_primatelj)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_dostupnost_datoteka)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_kreiranje_izvjestaja)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_broj_izvjestaja)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_email_send)


            'LABEL - MAIN
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_period)
            ' Value labels start in the main style. ProgressChanged switches a status label to the
            ' OK style when its stage finishes and back to the main style when a stage starts.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_email_posiljatelj)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_email_primatelj)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_dostupnost_datoteka)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_kreiranje_izvjestaja)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_broj_izvjestaja)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_email_send)

            'LABEL - DESCRIPTION
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_current_item)
            ' The current-item and counter labels use the description style and show the report
            ' name and "current/max" during stage 2.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_counter)

            ' The bar is only styled here; its value and visibility are driven by ProgressChanged.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_PROGRESSBAR(Me.UltraProgressBarMain)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("882078005" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "BW - DoWork"
    'BW DO WORK
    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        ' Runs on the worker thread and chains the stages through ErrMess. The folder check,
        ' report creation and email send each run only while ErrMess is still empty, so the first
        ' failure skips every later stage. The remaining text, empty on success, is copied to
        ' m_bw_ErrMess. An exception that escapes the stages replaces it with its message.
        Try
            'SETTINGS
            bw_main.WorkerReportsProgress = True

            ' Each stage function catches its own exceptions and returns text instead, so this
            ' local is the only carrier of failure between stages.
            Dim ErrMess As String = ""

            'TIMEOUT 1
            System.Threading.Thread.Sleep(SleepBetweenActionsMain)

            'TEST_DIRECTORIES
            If ErrMess = "" Then
                ' The folder test reports stage 1 before checking. A missing temp folder stops the
                ' run before any report is attempted.
                ErrMess = bw_main_DoWork_TEST_DIRECTORIES()
            End If

            'TIMEOUT 1
            System.Threading.Thread.Sleep(SleepBetweenActionsMain)

            'CREATE_REPORTS
            If ErrMess = "" Then
                ' Report creation stops at the first SubWork that throws. PDFs made before it stay
                ' in the attachment table, but email is then skipped because ErrMess is no longer
                ' empty.
                ErrMess = bw_main_DoWork_CREATE_REPORTS()
            End If

            'TIMEOUT 1
            System.Threading.Thread.Sleep(SleepBetweenActionsMain)

            'EMAILS_SEND
            If ErrMess = "" Then
                ' Email is attempted only when every report succeeded and sending was requested;
                ' otherwise the reports stay in the temp folder.
                If Me.IsEmailSending = True Then
                    ErrMess = bw_main_DoWork_EMAILS_SEND()
                End If
            End If

            'TIMEOUT 2
            System.Threading.Thread.Sleep(SleepBetweenActionsSub)


            ' Written from the worker thread just before DoWork returns. RunWorkerCompleted fires
            ' after that, so the value is in place before the form closes.
            m_bw_ErrMess = ErrMess

            'TIMEOUT 2
            System.Threading.Thread.Sleep(SleepBetweenActionsSub)
        Catch ex As Exception
            ' Only exceptions outside the stage functions reach this catch, because each stage
            ' catches its own and returns text.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub
    'BW PROGRESS CHANGED
    Private Sub bw_main_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        ' Every ReportProgress call in this class passes a cls_rest_PROGRESS_INFO built from oRes
        ' as user state. This handler therefore runs on the UI thread with its own object, not the
        ' one the worker keeps changing.
        Dim oCurrent As cls_rest_PROGRESS_INFO = e.UserState
        Try
            'MAIN LABEL STATUS
            If oCurrent.Add_Boolean = True Then
                ' Stage labels change only when Add_Boolean is set. CREATE_REPORTS clears it after
                ' its first message, so the per-report messages move only the bar and the item
                ' labels without re-entering this block.
                Select Case oCurrent.Add_Integer
                    ' Stage 1: the file-availability row shows "in progress" and its caption
                    ' appears.
                    Case 1
                        Me.lbl_dostupnost_datoteka.Text = mod_LANGUAGE.str_U_TIJEKU
                        mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_dostupnost_datoteka)
                        Me.lbl_stat_dostupnost_datoteka.Visible = True
                    ' Stage 2 both closes stage 1 in the OK style and opens report creation. The
                    ' stage functions report only when a stage starts, so the next start is what
                    ' marks the previous stage done.
                    Case 2
                        Me.lbl_dostupnost_datoteka.Text = mod_LANGUAGE.str_USPJESNO_ZAVRSENO
                        mod_GUI_MAIN.SET_GUI_FORMS_LABEL_OK(Me.lbl_dostupnost_datoteka)

                        Me.lbl_kreiranje_izvjestaja.Text = mod_LANGUAGE.str_U_TIJEKU
                        mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_kreiranje_izvjestaja)
                        Me.lbl_stat_kreiranje_izvjestaja.Visible = True
                    ' Stage 3 closes report creation and opens the email row. Only the email stage
                    ' sends it, so it arrives only when email is requested and every report
                    ' succeeded.
                    Case 3
                        Me.lbl_kreiranje_izvjestaja.Text = mod_LANGUAGE.str_USPJESNO_ZAVRSENO
                        mod_GUI_MAIN.SET_GUI_FORMS_LABEL_OK(Me.lbl_kreiranje_izvjestaja)

                        Me.lbl_email_send.Text = mod_LANGUAGE.str_U_TIJEKU
                        mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_email_send)
                        Me.lbl_stat_email_send.Visible = True
                    ' Case 4 puts the email row in the finished text and the OK style.
                    Case 4
                        Me.lbl_email_send.Text = mod_LANGUAGE.str_USPJESNO_ZAVRSENO
                        mod_GUI_MAIN.SET_GUI_FORMS_LABEL_OK(Me.lbl_email_send)
                End Select

                ' The bar and item labels are visible only during stage 2. Any other stage change
                ' hides them and clears their text, so leftovers from report creation do not stay
                ' on screen during the email stage.
                If oCurrent.Add_Integer = 2 Then
                    Me.UltraProgressBarMain.Visible = True
                    Me.lbl_current_item.Visible = True
                    Me.lbl_counter.Visible = True
                Else
                    Me.UltraProgressBarMain.Visible = False
                    Me.lbl_current_item.Text = ""
                    Me.lbl_counter.Text = ""
                    Me.lbl_current_item.Visible = False
                    Me.lbl_counter.Visible = False
                End If
            End If

            'PROGRESS BAR MAIN
            If oCurrent.Add_Integer = 2 Then

                ' A maximum of zero, when no report is included, would divide by zero, so the bar
                ' shows 0 instead.
                If oCurrent.Main_Counter_MAX <> 0 Then
                    ' The ratio is rounded to two decimals before scaling. With 3 of 7 reports,
                    ' 3/7 = 0.4285… rounds to 0.43 and the bar shows 43. Each message is sent
                    ' before its report is built, so the counter reads 3/7 while the third report
                    ' is still being produced.
                    Me.TempDbl = Math.Round(oCurrent.Main_Counter_CURRENT / oCurrent.Main_Counter_MAX, 2)
                Else
                    Me.TempDbl = 0
                End If

                ' Values run from 0 to 100. When the maximum equals the number of enabled flags,
                ' the last report gives 1.00 and a full bar.
                Me.UltraProgressBarMain.Value = 100 * Me.TempDbl
                Me.lbl_current_item.Text = oCurrent.Main_NAME
                ' Shows text such as "3/7" next to the localised title of the report now in
                ' progress.
                Me.lbl_counter.Text = oCurrent.Main_Counter_CURRENT & "/" & oCurrent.Main_Counter_MAX
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("882078006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'BW WORKER
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        ' Raised on the UI thread after DoWork returns, whether it succeeded or not, because
        ' DoWork never lets an exception escape. The flag is set first so the close triggered by
        ' DialogResult is not cancelled in FormClosing.
        Try
            Me.FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("882078007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Stage 1: reports the stage start with zeroed counters, then checks that the temp folder from
    ''' START_WORK exists. It returns empty text when the folder exists and a fixed English error
    ''' when it does not. If the check itself throws, it returns the localised directory error plus
    ''' the exception message.
    ''' </summary>
    Private Function bw_main_DoWork_TEST_DIRECTORIES() As String
        Dim ErrMess As String = ""
        Try
            'PROGRESSBAR
            oRes.Add_Boolean = True             'ukljucuje pracenje progressbar-a
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = 0
            oRes.Add_Integer = 1                'odreduje index stringova i labela
            ' Add_Integer 1 with Add_Boolean True switches on the file-availability row in
            ' ProgressChanged.
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))


            'TEST IF DIRECTORY EXISTS
            If IO.Directory.Exists(ReportFolder_FULL) = False Then
                ErrMess = "Error! Directory does not exists!"
            Else
                ErrMess = ""
            End If

            Return ErrMess
        Catch ex As Exception
            ErrMess = mod_LANGUAGE_NEW.str_IzvjKnjig_Wait_ErrText_TEST_DIRECTORY & " - " & ex.Message
            Return ErrMess
        End Try
    End Function
    ''' <summary>
    ''' Stage 2: announces the stage with the included-report count as maximum, then checks every
    ''' UseReport_* flag in a fixed order: financial, material and daily-book, warehouse, then
    ''' receipt lists. Each enabled report raises the counter, sends a progress message, pauses and
    ''' calls its SubWork. The first SubWork exception skips the rest and becomes the returned error
    ''' text.
    ''' </summary>
    Private Function bw_main_DoWork_CREATE_REPORTS() As String
        Dim ErrMess As String = ""
        Try
            ' The count comes from the settings object rather than from counting the flags below,
            ' so the counter reaches the maximum only if GetNumberOfIncludedReports agrees with
            ' those flags.
            Dim ItemCounter_MAX As Integer = Me.CurIzvj_Settings_Obj.GetNumberOfIncludedReports
            'PROGRESSBAR
            oRes.Add_Boolean = True             'ukljucuje pracenje progressbar-a
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = ItemCounter_MAX
            oRes.Add_Integer = 2                'odreduje index stringova i labela
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            ' From here on, messages keep Add_Integer 2 but clear Add_Boolean, so ProgressChanged
            ' updates only the bar, the item name and the counter.
            oRes.Add_Boolean = False

            '---------------
            '------ FINANCIJSKA IZVJESCA
            '---------------

#Region "IZVJ FIN OSNOVNO"
            ' Pattern repeated for every report: set the name, increment the counter before work
            ' begins, report, pause, then build the PDF. The counter numbers reports in this
            ' order; with only this and the KONOBARI report enabled, they show as 1/2 and 2/2.
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_OSNOVNO = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_OSNOVNO
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_OSNOVNO()
            End If
#End Region
#Region "IZVJ FIN KONOBARI"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_KONOBARI = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_KONOBARI
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_KONOBARI()
            End If
#End Region
#Region "IZVJ FIN KONOBARI PLACANJA"
            ' This report issues two queries of its own, so it does not depend on the
            ' VRSTE_PLACANJA report being enabled.
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_KONOBARI_PLACANJA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_KONOBARI_PLACANJA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_KONOBARI_PLACANJA()
            End If
#End Region
#Region "IZVJ FIN VRSTE PLACANJA"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_VRSTE_PLACANJA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_VRSTE_PLACANJA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_VRSTE_PLACANJA()
            End If
#End Region
#Region "IZVJ FIN VRSTE PLACANJA PLACANJA POREZI"
            ' The tax variant of the payment-type report uses its own query, separate from the
            ' plain payment-type report above.
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_VRSTE_PLACANJA_POREZI = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_VRSTE_PLACANJA_POREZI
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_VRSTE_PLACANJA_POREZI()
            End If
#End Region
#Region "IZVJ FIN GRUPE ARTIKLA"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_GRUPAMA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_GRUPAMA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_GRUPAMA()
            End If
#End Region
#Region "IZVJ FIN KATEGORIJA ARTIKALA"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_KATEG_ARTIKALA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_KATEG_ARTIKALA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_KATEG_ARTIKALA()
            End If
#End Region
#Region "IZVJ FIN POREZ NA POTROSNJU"
            ' The flag named POREZ_NA_POTROSNJU drives a SubWork whose data comes from
            ' DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_PICA.
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_POREZ_NA_POTROSNJU = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_POREZ_NA_POTROSNJU
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_POREZ_NA_POTROSNJU()
            End If
#End Region
#Region "IZVJ FIN KASE"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_KASAMA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_KASAMA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_KASAMA()
            End If
#End Region
#Region "IZVJ FIN SMJENE"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_SMJENE = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_SMJENE
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_SMJENE()
            End If
#End Region
#Region "IZVJ FIN NAPOJNICE"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_NAPOJNICE = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_NAPOJNICE
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_NAPOJNICE()
            End If
#End Region
#Region "IZVJ FIN PROMET NAPOJNICE ZBIRNO"
            ' This combined report queries its three sources itself, so it runs the same whether
            ' or not the KONOBARI_PLACANJA, VRSTE_PLACANJA or NAPOJNICE reports are enabled.
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_FIN_PROMET_I_NAPOJNICE = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_FIN_PROMET_I_NAPOJNICE
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_FIN_PROMET_I_NAPOJNICE()
            End If
#End Region

            '---------------
            '------ MATERIJALNA IZVJESCA
            '---------------

#Region "IZVJ MAT PRODANI ARTIKLI"
            ' Material reports start here; each SubWork sets its own sort order on the returned
            ' views before rendering.
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_MAT_PRODANI_ARTIKLI = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_MAT_PRODANI_ARTIKLI
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_MAT_PRODANI_ARTIKLI()
            End If
#End Region
#Region "IZVJ MAT PRODANI ARTIKLI PO GRUPAMA"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA()
            End If
#End Region
#Region "IZVJ MAT UTROSAK SIROVINE"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_MAT_UTROSAK_SIROVINE = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_MAT_UTROSAK_SIROVINE
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_MAT_UTROSAK_SIROVINE()
            End If
#End Region
#Region "IZVJ KNJIGA DNEVNIH PROMETA"
            ' Daily-book reports issue one query per day of the period plus one for the whole
            ' period, so their run time grows with the number of days.
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_KNJIGA_DNEVNIH_PROMETA()
            End If
#End Region
#Region "IZVJ KNJIGA DNEVNIH PROMETA PO PLACANJIMA"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA()
            End If
#End Region
#Region "IZVJ KNJIGA DNEVNIH PROMETA PO POREZIMA"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA()
            End If
#End Region
#Region "IZVJ KNJIGA DNEVNIH PROMETA PO POREZIMA I PO PLACANJIMA"
            If Me.CurIzvj_Settings_Obj.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_I_POREZIMA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_I_POREZIMA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_POREZIMA()
            End If
#End Region

            '---------------
            '------ SKLADISTE IZVJESCA
            '---------------

#Region "SKLAD LISTA PRIMKI"
            ' Warehouse reports. The inventory list is read without the period, unlike the other
            ' lists here.
            If Me.CurIzvj_Settings_Obj.UseReport_SKLAD_LISTA_PRIMKI = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_LISTA_PRIMKI
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_SKLAD_LISTA_PRIMKI()
            End If
#End Region
#Region "SKLAD LISTA INVENTURA"
            If Me.CurIzvj_Settings_Obj.UseReport_SKLAD_LISTA_INVENTURA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_LISTA_INVENTURA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_SKLAD_LISTA_INVENTURA()
            End If
#End Region
#Region "SKLAD LISTA OTPISA"
            If Me.CurIzvj_Settings_Obj.UseReport_SKLAD_LISTA_OTPISA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_LISTA_OTPISA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_SKLAD_LISTA_OTPISA()
            End If
#End Region
#Region "SKLAD LISTA IZDATNICE"
            If Me.CurIzvj_Settings_Obj.UseReport_SKLAD_LISTA_IZDATNICA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_LISTA_IZDATNICA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_SKLAD_LISTA_IZDATNICA()
            End If
#End Region
#Region "SKLAD STANJE"
            If Me.CurIzvj_Settings_Obj.UseReport_SKLAD_STANJE = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_STANJE
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_SKLAD_STANJE()
            End If
#End Region

            '---------------
            '------ RACUNI - PREGLED IZVJESCA
            '---------------

#Region "RACUNI - LISTA"
            ' Both receipt-list reports run the same query; they differ only in PrintOption and in
            ' the file name.
            If Me.CurIzvj_Settings_Obj.UseReport_RACUNI_LISTA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_RACUNI_LISTA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_RACUNI_LISTA()
            End If
#End Region
#Region "RACUNI - LISTA SA STAVKAMA"
            If Me.CurIzvj_Settings_Obj.UseReport_RACUNI_LISTA_SA_STAVKAMA = True Then
                oRes.Main_NAME = mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_RACUNI_LISTA_SA_STAVKAMA
                oRes.Main_Counter_CURRENT += 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                System.Threading.Thread.Sleep(SleepBetweenActionsSub)
                Call SubWork_RACUNI_LISTA_SA_STAVKAMA()
            End If
#End Region

            ' Reached only when no SubWork threw; the empty text lets DoWork go on to the email
            ' stage.
            Return ErrMess
        Catch ex As Exception
            ' The resulting message chains both layers: this localised stage text and " - ", then
            ' the SubWork's action text and report title, then the original message.
            ErrMess = mod_LANGUAGE_NEW.str_IzvjKnjig_Wait_ErrText_CREATE_REPORT & " - " & ex.Message
            Return ErrMess
        End Try
    End Function
    ''' <summary>
    ''' Stage 3: reports the email stage, builds the email object from the SMTP fields, attaches
    ''' every path in v_AttachemtPaths_DTable in row order and sends to v_ToAddress. Any failure,
    ''' including a rejected CBool or CInt conversion of the SMTP text, is returned as the localised
    ''' email error plus the exception message.
    ''' </summary>
    Private Function bw_main_DoWork_EMAILS_SEND() As String
        Dim ErrMess As String = ""
        Try
            'PROGRESSBAR
            oRes.Add_Boolean = True             'ukljucuje pracenje progressbar-a
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = 0
            oRes.Add_Integer = 3                'odreduje index stringova i labela
            ' Add_Integer 3 with Add_Boolean True closes the report row and opens the email row on
            ' the form.
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            'EmailObjekt
            Dim oEmail As New cls_ser_EMAIL(Me.v_SMTP_server, Me.v_Sender_Address, Me.v_Sender_UserName, Me.v_Sender_Password, CBool(Me.v_SMTP_enable_SSL), CInt(Me.v_SMTP_port))
            ' Subject and body are set once, before any attachment is added.
            oEmail.Set_Subject(Me.v_Email_Subject)
            oEmail.Set_Message(Me.v_Email_Message)

            ' The row count is read after all reports are finished, so it includes every PDF
            ' produced in stage 2.
            Dim ItemsCount As Integer

            'PRIPREMA ULAZNIH PODATAKA I UBACIVANJE PRIVITAKA U EMAIL
            '----------------------------------------------------
            ItemsCount = Me.v_AttachemtPaths_DTable.Rows.Count

            ' With no rows the loop body never runs and the message is sent without attachments.
            ' Each path passes through the DB-to-app text converter before being attached.
            For i = 0 To ItemsCount - 1
                'ADD ATTACHMENTS TO EMAIL
                oEmail.Add_Attachment(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.v_AttachemtPaths_DTable.Rows(i).Item("AttachmentFullPath")))
            Next i
            '----------------------------------------------------

            oEmail.SendEmailMessage(Me.v_ToAddress)

            ' Empty text tells DoWork that sending succeeded; it is only reached after
            ' SendEmailMessage returns without throwing.
            Return ErrMess
        Catch ex As Exception
            ErrMess = mod_LANGUAGE_NEW.str_IzvjKnjig_Wait_ErrText_EMAIL_SEND & " - " & ex.Message
            Return ErrMess
        End Try
    End Function


    '----------------------------------------------------------------------------------
    '------------ IZVJ -------------------------------------------------------
    '----------------------------------------------------------------------------------

#Region "IZVJESTAJ FIN OSNOVNO"
    ''' <summary>
    ''' Steps shared by every SubWork below: query the data, build the target path from the report
    ''' title and suffix, load a LocalReport through mod_REPORT_A4 with the matching print index,
    ''' write it as PDF, then append the path to the attachment table. Any exception is rethrown
    ''' with the localised action error and report title in front of its message, carrying the
    ''' original's InnerException.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_OSNOVNO()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            'convert data to appropriate data
            Dim Izvj_Fin_OSNOVNO As cls_izvj_Fin_OSNOVNO
            ' The PERIOD type is used with the selected start and end. The daily-book reports
            ' below query one day at a time with DNEVNO instead.
            Izvj_Fin_OSNOVNO = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(selDay_START, selDay_END, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_OSNOVNO & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            ' The print index selects which layout mod_REPORT_A4 prepares in reportLocal for this
            ' data object.
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_OSNOVNO, Enum_PrintIndex.PRINT_IZVJ_FIN_OSNOVNO)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            ' The PDF is written before its path is added, so a failure here leaves no row for
            ' this report in the attachment table.
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_OSNOVNO & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN KONOBARI"
    ''' <summary>
    ''' Same steps as SubWork_IZVJ_FIN_OSNOVNO, using the per-KONOBARI period query and its own
    ''' print index.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_KONOBARI()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            Dim Izvj_Fin_KONOBARI As cls_izvj_Fin_KONOBARI
            Izvj_Fin_KONOBARI = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA(selDay_START, selDay_END, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_KONOBARI & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_KONOBARI, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_KONOBARI & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN KONOBARI PLACANJA"
    ''' <summary>
    ''' Fetches two result objects for the same period and attaches the payment-type one to the
    ''' KONOBARI_PLACANJA object through PoVrstamaPlacanjaObj, so the layout can read both from one
    ''' object.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_KONOBARI_PLACANJA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            Dim Izvj_Fin_KONOBARI_PLACANJA As cls_izvj_Fin_KONOBARI_PLACANJA
            Dim Izvj_Fin_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA

            Izvj_Fin_KONOBARI_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(selDay_START, selDay_END, "", Nothing, Nothing, Enum_Period_Type.PERIOD)
            Izvj_Fin_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(selDay_START, selDay_END, "", Nothing, Nothing, Enum_Period_Type.PERIOD)

            ' This must happen before CreateLocalReport, which receives only the KONOBARI_PLACANJA
            ' object.
            Izvj_Fin_KONOBARI_PLACANJA.PoVrstamaPlacanjaObj = Izvj_Fin_VRSTE_PLACANJA

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_KONOBARI_PLACANJA & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_KONOBARI_PLACANJA, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA_PLACANJA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_KONOBARI_PLACANJA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN VRSTE PLACANJA"
    ''' <summary>
    ''' The "" and two Nothing arguments are passed as they stand, the same as in every other
    ''' payment-type query in this class.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_VRSTE_PLACANJA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------

            Dim Izvj_Fin_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA
            Izvj_Fin_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(selDay_START, selDay_END, "", Nothing, Nothing, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_VRSTE_PLACANJA & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_VRSTE_PLACANJA, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_VRSTE_PLACANJA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN VRSTE PLACANJA POREZI"
    ''' <summary>
    ''' Same pattern for payment types with taxes. Its title comes from mod_LANGUAGE_NEW, and both
    ''' the file name and the error text use that string.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_VRSTE_PLACANJA_POREZI()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            Dim Izvj_Fin_VRSTE_PLACANJA_POREZI As cls_izvj_Fin_VRSTE_PLACANJA_POREZI

            Izvj_Fin_VRSTE_PLACANJA_POREZI = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(selDay_START, selDay_END, "", Nothing, Nothing, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE_NEW.str_Report_Title_FIN_VRSTE_PLACANJA_POREZI & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_VRSTE_PLACANJA_POREZI, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_Report_Title_FIN_VRSTE_PLACANJA_POREZI & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN GRUPE ARTIKALA"
    ''' <summary>
    ''' Period totals grouped by GRUPE_ARTIKALA, rendered with the PO_GRUPAMA_ARTIKALA print index.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_GRUPAMA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            Dim Izvj_Fin_GRUPE_ARTIKALA As cls_izvj_Fin_GRUPE_ARTIKALA
            Izvj_Fin_GRUPE_ARTIKALA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_GRUPAMA_ARTIKALA(selDay_START, selDay_END, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_GRUPE_ARTIKALA & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_GRUPE_ARTIKALA, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_GRUPAMA_ARTIKALA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_GRUPE_ARTIKALA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN KATEGORIJA ARTIKALA"
    ''' <summary>
    ''' Period totals by KATEGORIJA_ARTIKALA; the steps match the other financial reports.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_KATEG_ARTIKALA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            'convert data to appropriate data
            Dim Izvj_Fin_KATEGORIJA_ARTIKALA As cls_izvj_Fin_KATEGORIJA_ARTIKALA
            Izvj_Fin_KATEGORIJA_ARTIKALA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_ARTIKALA(selDay_START, selDay_END, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_KATEG_ARTIKALA & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_KATEGORIJA_ARTIKALA, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_KATEG_ARTIKALA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN POREZ NA POTROSNJU"
    ''' <summary>
    ''' The query is DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_PICA, rendered with the
    ''' POREZ_NA_POTROSNJU print index and title.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_POREZ_NA_POTROSNJU()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            'convert data to appropriate data
            Dim Izvj_Fin_PREZ_NA_POTROSNJU As cls_izvj_Fin_PREZ_NA_POTROSNJU
            Izvj_Fin_PREZ_NA_POTROSNJU = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_PICA(selDay_START, selDay_END, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_POREZ_NA_POTROSNJU & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_PREZ_NA_POTROSNJU, Enum_PrintIndex.PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_POREZ_NA_POTROSNJU & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN KASE"
    ''' <summary>
    ''' Period totals per KASE, following the same fetch, render and attach steps.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_KASAMA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            'convert data to appropriate data
            Dim Izvj_Fin_KASE As cls_izvj_Fin_KASE
            Izvj_Fin_KASE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KASAMA(selDay_START, selDay_END, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_KASE & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_KASE, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_KASE & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN SMJENE"
    ''' <summary>
    ''' Loads the full SMJENE list first and passes it to the period query, so both reads must
    ''' succeed before a file is written.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_SMJENE()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            'convert data to appropriate data
            Dim osn_SMJENA_List_Obj As cls_osn_SMJENA_List
            osn_SMJENA_List_Obj = var_DatabaseObject.DBase_Get_SMJENE()

            Dim Izvj_Fin_SMJENE As cls_izvj_Fin_SMJENE
            Izvj_Fin_SMJENE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_SMJENAMA(selDay_START, selDay_END, osn_SMJENA_List_Obj, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_FIN_SMJENE & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_SMJENE, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_SMJENAMA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_FIN_SMJENE & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN NAPOJNICE"
    ''' <summary>
    ''' NAPOJNICE period report; its title comes from mod_LANGUAGE_NEW.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_NAPOJNICE()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            'convert data to appropriate data
            Dim Izvj_Fin_NAPOJNICE As cls_izvj_Fin_NAPOJNICE
            Izvj_Fin_NAPOJNICE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(selDay_START, selDay_END, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE_NEW.str_Report_Title_FIN_NAPOJNICE & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_NAPOJNICE, Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_Report_Title_FIN_NAPOJNICE & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ FIN PROMET Napojnice"
    ''' <summary>
    ''' Builds one combined data object from three period queries (KONOBARI_PLACANJA,
    ''' VRSTE_PLACANJA, NAPOJNICE), lets it fill its own tables, then renders it.
    ''' </summary>
    Public Sub SubWork_IZVJ_FIN_PROMET_I_NAPOJNICE()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            Dim Izvj_Fin_KONOBARI_PLACANJA As cls_izvj_Fin_KONOBARI_PLACANJA
            Dim Izvj_Fin_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA
            Dim Izvj_Fin_NAPOJNICE As cls_izvj_Fin_NAPOJNICE

            Izvj_Fin_KONOBARI_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(selDay_START, selDay_END, "", Nothing, Nothing, Enum_Period_Type.PERIOD)
            Izvj_Fin_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(selDay_START, selDay_END, "", Nothing, Nothing, Enum_Period_Type.PERIOD)
            Izvj_Fin_NAPOJNICE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(selDay_START, selDay_END, Enum_Period_Type.PERIOD)


            'puniti datatable
            '---------------------
            Dim Izvj_Fin_PROMET_I_NAPOJNICE As New cls_izvj_Fin_PROMET_I_NAPOJNICE
            ' SetData_ALL hands over the three source objects. The FILL calls then run in order
            ' (MAIN, the data set, then the full table), and the report is rendered only after all
            ' three.
            Izvj_Fin_PROMET_I_NAPOJNICE.SetData_ALL(Izvj_Fin_KONOBARI_PLACANJA, Izvj_Fin_VRSTE_PLACANJA, Izvj_Fin_NAPOJNICE)

            Izvj_Fin_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_MAIN()
            Izvj_Fin_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet()

            Izvj_Fin_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL()

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE_NEW.str_Report_Title_FIN_PROMET_NAPOJNICE_ZBIRNO & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_Fin_PROMET_I_NAPOJNICE, Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_Report_Title_FIN_PROMET_NAPOJNICE_ZBIRNO & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region

#Region "IZVJESTAJ MAT PRODANI ARTIKLI"
    Public Sub SubWork_IZVJ_MAT_PRODANI_ARTIKLI()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            Dim Izvj_MAT_PRODANI_ARTIKLI_OSNOVNO As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno
            ' Sold-article data for the period. The four views returned with it are sorted next.
            Izvj_MAT_PRODANI_ARTIKLI_OSNOVNO = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(selDay_START, selDay_END, Enum_Period_Type.PERIOD)
            'set sorting
            Izvj_MAT_PRODANI_ARTIKLI_OSNOVNO.ArticlesDView_PICE.Sort = "ar_sifra"
            ' All four article views use "ar_sifra", so every section prints in the same order
            ' that the description below names.
            Izvj_MAT_PRODANI_ARTIKLI_OSNOVNO.ArticlesDView_HRANA.Sort = "ar_sifra"
            Izvj_MAT_PRODANI_ARTIKLI_OSNOVNO.ArticlesDView_OSTALO.Sort = "ar_sifra"
            Izvj_MAT_PRODANI_ARTIKLI_OSNOVNO.ArticlesDView_FULL.Sort = "ar_sifra"

            ' The description is the localised order word plus the sort-field name, shown on the
            ' report.
            Izvj_MAT_PRODANI_ARTIKLI_OSNOVNO.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_SIFRA_ARTIKLA


            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_MAT_PRODANI_ARTIKLI_OSNOVNO, Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ MAT PRODANI ARTIKLI PO GRUPAMA"
    Public Sub SubWork_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------


            Dim Izvj_MAT_PRODANI_ARTIKLI_PO_GRUPAMA As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama
            ' The -1 and "" arguments are passed to the grouped query as they stand.
            Izvj_MAT_PRODANI_ARTIKLI_PO_GRUPAMA = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA_PO_GRUPAMA(selDay_START, selDay_END, -1, "", Enum_Period_Type.PERIOD)
            'setup sorting criteriums
            Izvj_MAT_PRODANI_ARTIKLI_PO_GRUPAMA.Orig_Artikli_DView.Sort = "TOT_UKUPNO DESC, ar_sifra"
            ' The view sort "TOT_UKUPNO DESC, ar_sifra" puts the highest TOT_UKUPNO first and
            ' breaks ties by ar_sifra ascending. SortBy_ColumnName separately names "ar_sifra" for
            ' the report object.
            Izvj_MAT_PRODANI_ARTIKLI_PO_GRUPAMA.SortBy_ColumnName = "ar_sifra"
            Izvj_MAT_PRODANI_ARTIKLI_PO_GRUPAMA.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_SIFRA_ARTIKLA


            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_MAT_PRODANI_ARTIKLI_PO_GRUPAMA, Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ MAT UTROSAK SIROVINE"
    Public Sub SubWork_IZVJ_MAT_UTROSAK_SIROVINE()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------

            Dim Izvj_MAT_UTROSAK_SIROVINE As New cls_izvj_Mat_UTROSAK_SIROVINE
            ' The request object is filled with the period type and bounds before the query.
            Izvj_MAT_UTROSAK_SIROVINE.enum_PeriodType = Enum_Period_Type.PERIOD
            Izvj_MAT_UTROSAK_SIROVINE.Selected_Day_Start = Me.selDay_START
            Izvj_MAT_UTROSAK_SIROVINE.Selected_Day_End = Me.selDay_END
            ' The query's return value replaces the request object, so every later line works on
            ' the returned one.
            Izvj_MAT_UTROSAK_SIROVINE = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_UTROSAK_SIROVINE_ALL(Izvj_MAT_UTROSAK_SIROVINE)
            'set sorting
            Izvj_MAT_UTROSAK_SIROVINE.ResultDView.Sort = "si_ime"
            ' Rows are sorted by "si_ime" with a matching description.
            Izvj_MAT_UTROSAK_SIROVINE.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_NAZIV_SIROVINE


            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_MAT_UTROSAK_SIROVINE, Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ KNJIGA DNEVNIH PROMETA"
    ''' <summary>
    ''' Daily book: builds the list of days and queries the basic totals of each day with DNEVNO,
    ''' adding one row per day whose total is not zero. It then fetches the PERIOD totals for the
    ''' whole range into Tot_DnevniPromet_Fin_OSNOVNO_Obj before rendering.
    ''' </summary>
    Public Sub SubWork_IZVJ_KNJIGA_DNEVNIH_PROMETA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------

            'convert data to appropriate data
            Dim ListaPrometa As New cls_izvj_List_DNEVNI_PROMETI_Osnovno
            ' The bounds stored on the list object are the ones the day loop compares against and
            ' the period query uses.
            ListaPrometa.Selected_Day_Start = selDay_START
            ListaPrometa.Selected_Day_End = selDay_END

            'GET THE DAYs
            '-------------------------------------
            Dim CurDate As Date = Me.selDay_START
            Dim CurDay As Date

            Dim DayList As New List(Of Date)
            ' Days are collected while the date is before Selected_Day_End. With the start at
            ' midnight of day 1 and the end at midnight of day 3, the list holds days 1 and 2; if
            ' the end carries a later time on day 3, day 3 is included too. An end not after the
            ' start gives an empty list.
            While CurDate < ListaPrometa.Selected_Day_End
                'gets the first day
                CurDay = CurDate

                'adds date to dates list
                DayList.Add(CurDay)

                'AddDay to current date
                CurDate = CurDate.AddDays(1)
            End While
            '-------------------------------------

            'CYCLE THROUGH THE DAYS
            '-------------------------------------
            Dim DayCount As Integer = DayList.Count
            Dim Day_Start As Date
            Dim Day_End As Date
            Dim Period_Type As Enum_Period_Type
            ' Each day is queried with the same date as start and end and the DNEVNO type.
            For i = 0 To DayCount - 1
                CurDay = DayList(i)

                Period_Type = Enum_Period_Type.DNEVNO
                Day_Start = CurDay
                Day_End = CurDay

                '----------------------------------------------
                'DAILY
                'THERE IS NO PURPOSE IN ADDING REPORTS THAT HAS ZERO VALUES (JUST CLUTTER)
                Dim Tot_DnevniPromet_Fin_OSNOVNO_Obj As cls_izvj_Fin_OSNOVNO
                ' The result is created per day and used only for that day's row.
                Tot_DnevniPromet_Fin_OSNOVNO_Obj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(Day_Start, Day_End, Enum_Period_Type.DNEVNO)

                ' Days whose total is exactly zero are skipped; negative totals still produce a
                ' row.
                If Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL <> 0 Then
                    Dim r As DataRow = ListaPrometa.ListaPrometa.NewRow
                    ' The day comes from the result's SelectedDay through the DB-to-app date
                    ' converter, and the first and last receipt numbers through the text
                    ' converter.
                    r.Item("rz_dan") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Tot_DnevniPromet_Fin_OSNOVNO_Obj.SelectedDay)

                    r.Item("OSNOVICA") = Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA
                    r.Item("PNP") = Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP
                    r.Item("PDV") = Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV
                    r.Item("TOTAL") = Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL

                    r.Item("BR_RACUNA") = Tot_DnevniPromet_Fin_OSNOVNO_Obj.UkupanBrojRacuna
                    r.Item("PocetniRacunFull") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Tot_DnevniPromet_Fin_OSNOVNO_Obj.PocetniRacunFull)
                    r.Item("ZavrsniRacunFull") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Tot_DnevniPromet_Fin_OSNOVNO_Obj.ZavrsniRacunFull)

                    ListaPrometa.ListaPrometa.Rows.Add(r)
                End If

            Next i
            '-------------------------------------

            ListaPrometa.ListaPrometaDView = ListaPrometa.ListaPrometa.DefaultView



            '----------------
            'TOTAL DAILY TOTAL
            '----------------
            ListaPrometa.Tot_DnevniPromet_Fin_OSNOVNO_Obj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(ListaPrometa.Selected_Day_Start, ListaPrometa.Selected_Day_End, Enum_Period_Type.PERIOD)


            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_DNEVNI_PROMET_PO_DANIMA_OSNOVNO & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            ' The ListaPrometa object carries the day rows, their view and the period totals into
            ' the layout.
            mod_REPORT_A4.CreateLocalReport(reportLocal, ListaPrometa, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE.str_Report_Title_DNEVNI_PROMET_PO_DANIMA_OSNOVNO & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ KNJIGA DNEVNIH PROMETA PO PLACANJIMA"
    ''' <summary>
    ''' Daily book by payment type: uses the same day list as the basic daily book. Each non-zero
    ''' day adds a day row to the data set and, for every payment type of that day, a row to the
    ''' main table and one to the payment data set, all tagged with Index.
    ''' </summary>
    Public Sub SubWork_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA()
        Try
            'LOC VARIABLE
            '-------------------
            Dim Izvj_List_DNEVNI_PROMETI_Placanja As New cls_izvj_List_DNEVNI_PROMETI_Placanja
            'convert data to appropriate data

            Izvj_List_DNEVNI_PROMETI_Placanja.Selected_Day_Start = Me.selDay_START
            Izvj_List_DNEVNI_PROMETI_Placanja.Selected_Day_End = Me.selDay_END

            'GET THE DAYs
            '-------------------------------------
            Dim CurDate As Date = Me.selDay_START
            Dim CurDay As Date
            Dim DayList As New List(Of Date)
            ' Same day-collection rule as the basic daily book: dates strictly before
            ' Selected_Day_End.
            While CurDate < Izvj_List_DNEVNI_PROMETI_Placanja.Selected_Day_End
                'gets the first day
                CurDay = CurDate

                'adds date to dates list
                DayList.Add(CurDay)

                'AddDay to current date
                CurDate = CurDate.AddDays(1)
            End While
            '-------------------------------------

            'CYCLE THROUGH THE DAYS
            '-------------------------------------
            Dim DayCount As Integer = DayList.Count
            Dim Day_Start As Date
            Dim Day_End As Date
            Dim Period_Type As Enum_Period_Type
            ' Index counts every day in the list, including skipped ones, and links a day row to
            ' its payment rows. With day 2 at zero, the kept days carry 1 and 3.
            Dim Index As Integer = 0

            'locvars
            '----------------
            Dim Fin_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA
            Dim VrstaPlacanjaNAZIV As String
            Dim VrstaPlacanjaTOTAL As Double
            Dim Count_MAX As Integer
            Dim BLACK_LINE As Boolean

            ' One VRSTE_PLACANJA query per day, with DNEVNO and the same "" and Nothing arguments
            ' as the period query.
            For i = 0 To DayCount - 1
                CurDay = DayList(i)
                Index = Index + 1


                Period_Type = Enum_Period_Type.DNEVNO
                Day_Start = CurDay
                Day_End = CurDay

                'get data for every day
                Fin_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(Day_Start, Day_End, "", Nothing, Nothing, Enum_Period_Type.DNEVNO)

                ' A day with a zero total adds nothing to any of the three tables.
                If Fin_VRSTE_PLACANJA.tot_TOTAL <> 0 Then
                    ' Izvjestaj_Index picks the source: 0 reads the SYS payment table with
                    ' sypl_name_long, any other value the MAIN table with np_name. Count_MAX must
                    ' come from the same table the loop reads, or the row index would run past its
                    ' end.
                    If Izvj_List_DNEVNI_PROMETI_Placanja.Izvjestaj_Index = 0 Then
                        Count_MAX = Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                    Else
                        Count_MAX = Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                    End If

                    ' The day row goes into the data set first, keyed by Index, before any of its
                    ' payment rows.
                    Izvj_List_DNEVNI_PROMETI_Placanja.AddRow_PoPlacanjima_DataSet_DNEVNI_PROMETI(Fin_VRSTE_PLACANJA.SelectedDay, Fin_VRSTE_PLACANJA.tot_OSNOVICA, Fin_VRSTE_PLACANJA.tot_PNP, Fin_VRSTE_PLACANJA.tot_PDV, Fin_VRSTE_PLACANJA.tot_TOTAL, Fin_VRSTE_PLACANJA.UkupanBrojRacuna, Fin_VRSTE_PLACANJA.PocetniRacunFull, Fin_VRSTE_PLACANJA.ZavrsniRacunFull, Index)
                    '---------------------------------------------------
                    'OVDJE SE POREZI POVEZUJU JER K SVAKOJ VRSTI PLACANJA IMAMO TAKOD SE PRIKAZUJU POREZI
                    For j = 0 To Count_MAX - 1
                        If Izvj_List_DNEVNI_PROMETI_Placanja.Izvjestaj_Index = 0 Then
                            ' Values pass through the DB-to-app text and double converters before
                            ' being stored.
                            VrstaPlacanjaNAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j).Item("sypl_name_long"))
                            VrstaPlacanjaTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j).Item("TOTAL"))
                        Else
                            VrstaPlacanjaNAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("np_name"))
                            VrstaPlacanjaTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("TOTAL"))
                        End If


                        ' BLACK_LINE marks the first payment row of each day, so a day with three
                        ' payment types gives True, False, False.
                        If j = 0 Then
                            BLACK_LINE = True
                        Else
                            BLACK_LINE = False
                        End If

                        ' Each payment type is written twice: into the main table together with
                        ' the repeated day totals, and into the payment data set keyed by Index.
                        Izvj_List_DNEVNI_PROMETI_Placanja.AddRow_PoPlacanjima_DataTable_MAIN(Fin_VRSTE_PLACANJA.SelectedDay, Fin_VRSTE_PLACANJA.tot_OSNOVICA, Fin_VRSTE_PLACANJA.tot_PNP, Fin_VRSTE_PLACANJA.tot_PDV, Fin_VRSTE_PLACANJA.tot_TOTAL, Fin_VRSTE_PLACANJA.UkupanBrojRacuna, Fin_VRSTE_PLACANJA.PocetniRacunFull, Fin_VRSTE_PLACANJA.ZavrsniRacunFull, BLACK_LINE, VrstaPlacanjaNAZIV, VrstaPlacanjaTOTAL)
                        Izvj_List_DNEVNI_PROMETI_Placanja.AddRow_PoPlacanjima_DataSet_PLACANJA(VrstaPlacanjaNAZIV, VrstaPlacanjaTOTAL, Index)
                    Next j
                    '---------------------------------------------------

                End If
            Next i
            '-------------------------------------


            '----------------
            'TOTAL DAILY TOTAL
            '----------------
            Izvj_List_DNEVNI_PROMETI_Placanja.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(Izvj_List_DNEVNI_PROMETI_Placanja.Selected_Day_Start, Izvj_List_DNEVNI_PROMETI_Placanja.Selected_Day_End, "", Nothing, Nothing, Enum_Period_Type.PERIOD)


            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Izvj_List_DNEVNI_PROMETI_Placanja.ListaPrometaDTable = Izvj_List_DNEVNI_PROMETI_Placanja.DnevniPrometPoDanima_Po_Placanjima_DSet.Tables(0).Copy
            ' The report reads a copy of the first table of the day data set, through its default
            ' view. The copy is taken after the loop, so it holds every day row.
            Izvj_List_DNEVNI_PROMETI_Placanja.ListaPrometaDView = Izvj_List_DNEVNI_PROMETI_Placanja.ListaPrometaDTable.DefaultView

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Izvj_List_DNEVNI_PROMETI_Placanja, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            ' The error text here uses the option label from mod_LANGUAGE_NEW rather than the
            ' report title used for the file name.
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ KNJIGA DNEVNIH PROMETA PO POREZIMA"
    ''' <summary>
    ''' Daily book by tax: for each non-zero day it adds the day row, then one row per entry of
    ''' RekapitulacijaPoreza_DTable with a combined tax name, then one total row per entry of
    ''' RekapitulacijaPoreza_UKUPNO_DTable. The period totals and a copy of the first day table feed
    ''' the layout.
    ''' </summary>
    Public Sub SubWork_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------

            'convert data to appropriate data
            Dim ListaPrometa As New cls_izvj_List_DNEVNI_PROMETI_Porezi
            ListaPrometa.Selected_Day_Start = selDay_START
            ListaPrometa.Selected_Day_End = selDay_END

            'GET THE DAYs
            '-------------------------------------
            Dim CurDate As Date = Me.selDay_START
            Dim CurDay As Date
            Dim DayList As New List(Of Date)
            ' Same day-collection rule as the other daily books: dates strictly before
            ' Selected_Day_End.
            While CurDate < ListaPrometa.Selected_Day_End
                'gets the first day
                CurDay = CurDate

                'adds date to dates list
                DayList.Add(CurDay)

                'AddDay to current date
                CurDate = CurDate.AddDays(1)
            End While
            '-------------------------------------


            'CYCLE THROUGH THE DAYS
            '-------------------------------------
            Dim DayCount As Integer = DayList.Count
            Dim Day_Start As Date
            Dim Day_End As Date
            Dim Period_Type As Enum_Period_Type
            Dim Index As Integer = 0
            Dim Tot_DnevniPromet_Fin_OSNOVNO_Obj As cls_izvj_Fin_OSNOVNO
            Dim CountPorezi_MAX As Integer

            ' Index rises for every listed day, zero or not, and ties tax rows to their day row in
            ' the data set.
            For i = 0 To DayCount - 1
                CurDay = DayList(i)
                Index = Index + 1


                Period_Type = Enum_Period_Type.DNEVNO
                Day_Start = CurDay
                Day_End = CurDay

                'get data for every day
                Tot_DnevniPromet_Fin_OSNOVNO_Obj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(Day_Start, Day_End, Enum_Period_Type.DNEVNO)

                '---------------------------------------
                '---------------------------------------
                'THERE IS NO PURPOSE IN ADDING REPORTS THAT HAS ZERO VALUES (JUST CLUTTER)
                If Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL <> 0 Then
                    ' The number of tax rows is read only for days that are kept, from the day's
                    ' own RekapitulacijaPoreza_DTable.
                    CountPorezi_MAX = Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows.Count

                    'Fetch data for DNEVNI PROMET
                    ListaPrometa.AddRow_PoPorezima_DataSet_DNEVNI_PROMETI(Tot_DnevniPromet_Fin_OSNOVNO_Obj.SelectedDay, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL, Tot_DnevniPromet_Fin_OSNOVNO_Obj.UkupanBrojRacuna, Tot_DnevniPromet_Fin_OSNOVNO_Obj.PocetniRacunFull, Tot_DnevniPromet_Fin_OSNOVNO_Obj.ZavrsniRacunFull, Index)

                    'Fetch data for POREZE
                    Dim VrstaPlacanjaNAZIV As String
                    Dim VrstaPlacanjaPDV As Double

                    Dim VrstaPlacanjaOSNOVICA As Double
                    Dim VrstaPlacanjaPOREZ As Double
                    Dim VrstaPlacanjaPNP As Double
                    Dim VrstaPlacanjaUKUPNO As Double

                    Dim NazivPorezaTotal As String

                    'locvars
                    Dim PorezPDV As String
                    Dim PorezPNP As String
                    Dim BLACK_LINE As Boolean

                    For j = 0 To CountPorezi_MAX - 1

                        ' Both tax names of the row are read as text and combined below into one
                        ' displayed name.
                        PorezPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(j).Item("gpdv_name"))
                        PorezPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(j).Item("gpnp_name"))

                        ' Base, PDV, PNP and total of this tax line go through the double
                        ' converter.
                        VrstaPlacanjaOSNOVICA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(j).Item("OSNOVICA"))
                        VrstaPlacanjaPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(j).Item("PDV"))
                        VrstaPlacanjaPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(j).Item("PNP"))
                        VrstaPlacanjaUKUPNO = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(j).Item("TOTAL"))

                        ' The displayed name combines gpdv_name and gpnp_name through
                        ' mod_public_Get_CombinedPorezName.
                        VrstaPlacanjaNAZIV = mod_PUBLIC_FUNCTIONS.mod_public_Get_CombinedPorezName(PorezPDV, PorezPNP)

                        ' The first tax row of a day gets BLACK_LINE True, later ones False.
                        If j = 0 Then
                            BLACK_LINE = True
                        Else
                            BLACK_LINE = False
                        End If

                        ' The data-set call below takes PNP before PDV, the opposite of this
                        ' main-table call, so arguments must follow each method's own order.
                        ListaPrometa.AddRow_PoPorezima_DataTable_MAIN(Tot_DnevniPromet_Fin_OSNOVNO_Obj.SelectedDay, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL, Tot_DnevniPromet_Fin_OSNOVNO_Obj.UkupanBrojRacuna, Tot_DnevniPromet_Fin_OSNOVNO_Obj.PocetniRacunFull, Tot_DnevniPromet_Fin_OSNOVNO_Obj.ZavrsniRacunFull, BLACK_LINE, VrstaPlacanjaNAZIV, VrstaPlacanjaOSNOVICA, VrstaPlacanjaPDV, VrstaPlacanjaPNP, VrstaPlacanjaUKUPNO)
                        ListaPrometa.AddRow_PoPorezima_DataSet_POREZI(VrstaPlacanjaNAZIV, VrstaPlacanjaOSNOVICA, VrstaPlacanjaPNP, VrstaPlacanjaPDV, VrstaPlacanjaUKUPNO, Index)

                    Next j

                    ' Total rows come from RekapitulacijaPoreza_UKUPNO_DTable, read through its
                    ' "name", "osnovica" and "porez" columns.
                    Dim Count_MAX_POREZ_TOTAL As Integer = Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count

                    For j = 0 To Count_MAX_POREZ_TOTAL - 1

                        ' Each total row adds its name, base and tax amount to the main table
                        ' through AddRow_PoPorezima_Total_DataTable_MAIN, next to the repeated day
                        ' totals.
                        NazivPorezaTotal = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j).Item("name"))
                        VrstaPlacanjaOSNOVICA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j).Item("osnovica"))
                        VrstaPlacanjaPOREZ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j).Item("porez"))

                        'Ispunjava se Dtable za onaj porezni total red
                        ListaPrometa.AddRow_PoPorezima_Total_DataTable_MAIN(Tot_DnevniPromet_Fin_OSNOVNO_Obj.SelectedDay, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV, Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL, Tot_DnevniPromet_Fin_OSNOVNO_Obj.UkupanBrojRacuna, Tot_DnevniPromet_Fin_OSNOVNO_Obj.PocetniRacunFull, Tot_DnevniPromet_Fin_OSNOVNO_Obj.ZavrsniRacunFull, BLACK_LINE, NazivPorezaTotal, VrstaPlacanjaOSNOVICA, VrstaPlacanjaPOREZ)

                    Next j

                End If

            Next i
            '-------------------------------------


            '----------------
            'TOTAL DAILY TOTAL
            '----------------
            ListaPrometa.Tot_DnevniPromet_Fin_OSNOVNO_Obj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(ListaPrometa.Selected_Day_Start, ListaPrometa.Selected_Day_End, Enum_Period_Type.PERIOD)


            'GENERATE REPORT
            '----------------
            'fullfilname for report

            ListaPrometa.ListaPrometaDTable = ListaPrometa.DnevniPrometPoDanima_Po_Porezima_DSet.Tables(0).Copy
            ' The report reads a copy of the first table of the tax data set through its default
            ' view, taken after every day was added.
            ListaPrometa.ListaPrometaDView = ListaPrometa.ListaPrometaDTable.DefaultView

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, ListaPrometa, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ KNJIGA DNEVNIH PROMETA PO PLACANJIMA I POREZIMA"
    ''' <summary>
    ''' Daily book by payment type and tax: for each non-zero day it adds the day row, stores the
    ''' day's result object in the result list, writes one payment row per MAIN payment type, then
    ''' one row per payment/tax combination with its base, taxes and total. After the loop it copies
    ''' resDTable_DNEVNI_PROMETI, calls Init_Result_Dset and renders.
    ''' </summary>
    Public Sub SubWork_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_POREZIMA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------

            'convert data to appropriate data
            Dim ListaPrometa As New cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi
            ListaPrometa.Selected_Day_Start = Me.selDay_START
            ListaPrometa.Selected_Day_End = Me.selDay_END

            'GET THE DAYs
            '-------------------------------------
            Dim CurDate As Date = ListaPrometa.Selected_Day_Start
            Dim CurDay As Date
            Dim DayList As New List(Of Date)
            ' Same day-collection rule as the other daily books: dates strictly before
            ' Selected_Day_End.
            While CurDate < ListaPrometa.Selected_Day_End
                'gets the first day
                CurDay = CurDate

                'adds date to dates list
                DayList.Add(CurDay)

                'AddDay to current date
                CurDate = CurDate.AddDays(1)
            End While
            '-------------------------------------

            'CYCLE THROUGH THE DAYS
            '-------------------------------------
            Dim DayCount As Integer = DayList.Count
            Dim Day_Start As Date
            Dim Day_End As Date
            Dim Period_Type As Enum_Period_Type
            Dim Index As Integer = 0

            'locvars
            '----------------
            Dim Fin_VRSTE_PLACANJA_POREZI As cls_izvj_Fin_VRSTE_PLACANJA_POREZI
            Dim VrstaPlacanjaNAZIV As String
            Dim VrstaPlacanjaTOTAL As Double
            Dim Count_MAX As Integer
            Dim BLACK_LINE As Boolean

            'data za grid
            Dim tmpPorezStopa As Integer
            Dim tmpPostotakPorezaStopa As Double
            Dim tmpPorezNazivKratki As String
            Dim tmpPnpStopa As Integer
            Dim tmpPnpPostotakPorezaNaAlkKoriste As Double
            Dim tmpPnpNazivKratki As String

            Dim tmp_VrstaPlacanjaPDV As Double
            Dim tmp_VrstaPlacanjaPNP As Double
            Dim tmp_VrstaPlacanjaTOTAL As Double
            Dim tmp_VrstaPlacanjaOSNOVICA As Double

            Dim tmpVrstaPlacanjaId As Integer


            ' Index rises for every listed day and is passed with each payment and combination row
            ' of that day.
            For i = 0 To DayCount - 1
                CurDay = DayList(i)
                Index = Index + 1


                Period_Type = Enum_Period_Type.DNEVNO
                Day_Start = CurDay
                Day_End = CurDay

                'get data for every day
                Fin_VRSTE_PLACANJA_POREZI = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(Day_Start, Day_End, "", Nothing, Nothing, Enum_Period_Type.DNEVNO)

                ' Days with a zero total are skipped, so neither the result list nor the row
                ' tables receive them.
                If Fin_VRSTE_PLACANJA_POREZI.tot_TOTAL <> 0 Then
                    ' Count_MAX follows Izvjestaj_Index in the same way as in the payment-only
                    ' daily book.
                    If ListaPrometa.Izvjestaj_Index = 0 Then
                        Count_MAX = Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                    Else
                        Count_MAX = Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                    End If

                    ' The day row is added before the day's object goes into the result list and
                    ' before its payment rows.
                    ListaPrometa.AddRow_PoPlacanjima_DataSet_DNEVNI_PROMETI(Fin_VRSTE_PLACANJA_POREZI.SelectedDay, Fin_VRSTE_PLACANJA_POREZI.tot_OSNOVICA, Fin_VRSTE_PLACANJA_POREZI.tot_PNP, Fin_VRSTE_PLACANJA_POREZI.tot_PDV, Fin_VRSTE_PLACANJA_POREZI.tot_TOTAL, Fin_VRSTE_PLACANJA_POREZI.UkupanBrojRacuna, Fin_VRSTE_PLACANJA_POREZI.PocetniRacunFull, Fin_VRSTE_PLACANJA_POREZI.ZavrsniRacunFull, Index)

                    'add result for easy access later
                    ListaPrometa.AddObject_ResultList(Fin_VRSTE_PLACANJA_POREZI)

                    '---------------------------------------------------
                    'OVDJE SE POREZI POVEZUJU JER K SVAKOJ VRSTI PLACANJA IMAMO TAKOD SE PRIKAZUJU POREZI
                    For j = 0 To Count_MAX - 1
                        If ListaPrometa.Izvjestaj_Index = 0 Then
                            VrstaPlacanjaNAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j).Item("sypl_name_long"))
                            VrstaPlacanjaTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j).Item("TOTAL"))
                        Else
                            VrstaPlacanjaNAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("np_name"))
                            VrstaPlacanjaTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("TOTAL"))
                        End If


                        If j = 0 Then
                            BLACK_LINE = True
                        Else
                            BLACK_LINE = False
                        End If
                    Next j

                    'upisi podatke u datatable
                    For Pidx = 0 To Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count - 1

                        'upis osnovnih informacija o vrstama placanja
                        tmpVrstaPlacanjaId = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(Pidx).Item("np_id_pk")))
                        ' Payment rows here always come from the MAIN table with np_name, whatever
                        ' Izvjestaj_Index is.
                        VrstaPlacanjaNAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(Pidx).Item("np_name"))
                        VrstaPlacanjaTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA_POREZI.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(Pidx).Item("TOTAL"))
                        ListaPrometa.AddRow_PoPlacanjima_DataSet_PLACANJA(VrstaPlacanjaNAZIV, VrstaPlacanjaTOTAL, Index)

                    Next

                    For Pidx = 0 To Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count - 1

                        'upis onog sto bas treba za izvjestaj koliko se seka gdje za koji porez
                        tmpPorezStopa = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("rs_gpdv_id_fk")))
                        ' Each combination row brings the PDV and PNP identifiers, percentages and
                        ' short names as stored in RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.
                        tmpPostotakPorezaStopa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("gpdv_postotak"))
                        tmpPorezNazivKratki = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("gpdv_name"))
                        tmpPnpStopa = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("rs_gpnp_id_fk")))
                        tmpPnpPostotakPorezaNaAlkKoriste = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("gpnp_postotak"))
                        tmpPnpNazivKratki = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("gpnp_name"))

                        tmp_VrstaPlacanjaPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("PDV"))
                        tmp_VrstaPlacanjaPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("PNP"))
                        tmp_VrstaPlacanjaTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("TOTAL"))
                        ' The base is derived, not read: TOTAL minus PNP minus PDV, rounded to two
                        ' decimals. With TOTAL 125.00, PNP 3.00 and PDV 20.00 it is 102.00.
                        tmp_VrstaPlacanjaOSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(tmp_VrstaPlacanjaTOTAL - tmp_VrstaPlacanjaPNP - tmp_VrstaPlacanjaPDV, 2)


                        ' The payment id of the combination row is the key for the total lookup
                        ' below.
                        tmpVrstaPlacanjaId = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("np_id_pk")))
                        VrstaPlacanjaNAZIV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Fin_VRSTE_PLACANJA_POREZI.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(Pidx).Item("np_name"))
                        ' The payment total comes from the day object by np_id_pk, so every tax
                        ' row of one payment type repeats that type's full total.
                        VrstaPlacanjaTOTAL = Fin_VRSTE_PLACANJA_POREZI.Get_Total_By_Placanje_ID(tmpVrstaPlacanjaId)

                        ' BLACK_LINE is True only for the first combination row of the day.
                        BLACK_LINE = (Pidx = 0)
                        ListaPrometa.AddRow_PoPlacanjima_DataTable_WITH_POREZ(Index, Fin_VRSTE_PLACANJA_POREZI.SelectedDay, Fin_VRSTE_PLACANJA_POREZI.tot_OSNOVICA, Fin_VRSTE_PLACANJA_POREZI.tot_PNP, Fin_VRSTE_PLACANJA_POREZI.tot_PDV, _
                                                                              Fin_VRSTE_PLACANJA_POREZI.tot_TOTAL, Fin_VRSTE_PLACANJA_POREZI.UkupanBrojRacuna, Fin_VRSTE_PLACANJA_POREZI.PocetniRacunFull, Fin_VRSTE_PLACANJA_POREZI.ZavrsniRacunFull, _
                                                                              BLACK_LINE, VrstaPlacanjaNAZIV, VrstaPlacanjaTOTAL, _
                                                                              tmpPorezStopa, tmpPostotakPorezaStopa, tmpPorezNazivKratki, tmpPnpStopa, tmpPnpPostotakPorezaNaAlkKoriste, tmpPnpNazivKratki, _
                                                                              tmp_VrstaPlacanjaOSNOVICA, tmp_VrstaPlacanjaPDV, tmp_VrstaPlacanjaPNP, tmp_VrstaPlacanjaTOTAL)

                    Next

                    '---------------------------------------------------
                End If
            Next i
            '-------------------------------------


            '----------------
            'TOTAL DAILY TOTAL
            '----------------
            ListaPrometa.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(ListaPrometa.Selected_Day_Start, ListaPrometa.Selected_Day_End, "", Nothing, Nothing, Enum_Period_Type.PERIOD)

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            ListaPrometa.ListaPrometaDTable = CType(ListaPrometa.resDTable_DNEVNI_PROMETI.Copy, DataTable)

            ' The list table is a copy of resDTable_DNEVNI_PROMETI taken after the loop, exposed
            ' through its default view.
            ListaPrometa.ListaPrometaDView = ListaPrometa.ListaPrometaDTable.DefaultView

            ' Init_Result_Dset runs after the copy and view are set and before CreateLocalReport
            ' receives the object.
            ListaPrometa.Init_Result_Dset()

            'TempFileName_FullPath
            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE_NEW.str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA & "_" & Me.FileName_Sufix & ".pdf"


            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, ListaPrometa, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region


    '----------------------------------------------------------------------------------
    '------------ SKLADISTE -------------------------------------------------------
    '----------------------------------------------------------------------------------

#Region "IZVJESTAJ SKLADISTE LISTA PRIMKI"
    ''' <summary>
    ''' Reads the PRIMKA list for the period through a query object, sorts it by "pr_sys_broj" and
    ''' renders it.
    ''' </summary>
    Public Sub SubWork_SKLAD_LISTA_PRIMKI()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------
            Dim skl_Query_PRIMKA As New cls_sklad_PRIMKA_MAIN_Query
            skl_Query_PRIMKA.DateStart = selDay_START
            skl_Query_PRIMKA.DateEnd = selDay_END
            ' The query is filled with the period and fixed values as they stand: Is_All False,
            ' Dobavljac_ID -1, and empty name and number.
            skl_Query_PRIMKA.Is_All = False
            skl_Query_PRIMKA.Dobavljac_ID = -1
            skl_Query_PRIMKA.Dobavljac_Name = ""
            skl_Query_PRIMKA.Broj = ""

            ' The instance created here is replaced by the query result on the next line.
            Dim Sklad_PrImki As New cls_sklad_PRIMKA_MAIN_List
            Sklad_PrImki = var_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI(skl_Query_PRIMKA)

            'setting sorting order
            Sklad_PrImki.PrimkeDView.Sort = "pr_sys_broj"
            ' SortBy_Index 1 and the description are set to match the "pr_sys_broj" view sort.
            Sklad_PrImki.SortBy_Index = 1
            Sklad_PrImki.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJ

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_LISTA_PRIMKE & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Sklad_PrImki, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_PRIMKI)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_LISTA_PRIMKI & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ SKLADISTE LISTA Inventura"
    Public Sub SubWork_SKLAD_LISTA_INVENTURA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------
            Dim Sklad_Inventura As cls_sklad_INVENTURA_List
            ' The inventory list is read with no arguments, so it is not limited to the selected
            ' period; only its order by "in_nadnevak" is set here. The file name still carries the
            ' period suffix.
            Sklad_Inventura = var_DatabaseObject.DBase_Skladiste_Get_LISTA_INVENTURA()
            'setting sorting order
            Sklad_Inventura.InventuraList_DView.Sort = "in_nadnevak"

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_LISTA_INVENTURA & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Sklad_Inventura, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_INVENTURA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_LISTA_INVENTURA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ SKLADISTE LISTA OTPISA"
    Public Sub SubWork_SKLAD_LISTA_OTPISA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------
            Dim Sklad_OTPIS As cls_sklad_OTPIS_List
            ' Period query with False passed as it stands; the view is then sorted by "ot_broj".
            Sklad_OTPIS = var_DatabaseObject.DBase_Skladiste_Get_LISTA_OTPISA(selDay_START, selDay_END, False)
            'setting sorting order
            Sklad_OTPIS.OtpisDView.Sort = "ot_broj"
            ' SortBy_Index 1 and the description match the "ot_broj" sort.
            Sklad_OTPIS.SortBy_Index = 1
            Sklad_OTPIS.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJ

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_LISTA_OTPISA & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Sklad_OTPIS, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_OTPISA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_LISTA_OTPISA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ SKLADISTE LISTA IZDATNICA"
    Public Sub SubWork_SKLAD_LISTA_IZDATNICA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------

            Dim Sklad_IZDATNICA As cls_sklad_IZDATNICA_List
            ' Period query with False passed as it stands; the view is then sorted by "iz_broj".
            Sklad_IZDATNICA = var_DatabaseObject.DBase_Skladiste_Get_LISTA_IZDATNICA(selDay_START, selDay_END, False)
            'setting sorting order
            Sklad_IZDATNICA.IzdatnicaDView.Sort = "iz_broj"
            ' SortBy_Index 1 and the description match the "iz_broj" sort.
            Sklad_IZDATNICA.SortBy_Index = 1
            Sklad_IZDATNICA.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJ


            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_LISTA_IZDATNICE & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Sklad_IZDATNICA, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_IZDATNICA)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_LISTA_IZDATNICA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ SKLADISTE STANJE"
    ''' <summary>
    ''' Stock report: reads the items selected by the query flags and asks for each item's stock
    ''' info from the fixed start date in the code through 23:59:59 of the last selected day. It
    ''' collects the results, recalculates totals and sorts by "SirName" before rendering.
    ''' </summary>
    Public Sub SubWork_SKLAD_STANJE()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------

            '1. Treba dohvatiti listu artikala koji su sirovine i sirovine koje se ne koriste
            'tako da bude i uneseno i obrisano i vraceno i da je u trenutku totall = 0

            'query za sirovine
            '--------------------
            Dim cls_OSN_SIROVINA As New cls_osn_SIROVINA_List
            ' Query_IS_ACTIVE 1 and Query_ONLY_ROBA True are set before the read and decide which
            ' items the list contains.
            cls_OSN_SIROVINA.Query_IS_ACTIVE = 1
            'if it is false data contains items which are meant to be Food (sirovina) or Non-Food(roba)
            'otherwise, data contains only non-food (roba)
            cls_OSN_SIROVINA.Query_ONLY_ROBA = True

            ' The query returns the list object that replaces the one built above, and its
            ' Lista_DTable drives the loop.
            cls_OSN_SIROVINA = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(cls_OSN_SIROVINA)

            Dim i As Integer
            ' With zero rows the loop is skipped and the report renders with no items.
            Dim Count As Integer = cls_OSN_SIROVINA.Lista_DTable.Rows.Count
            Dim cls_SKLAD_SIROVINA_ID As Integer
            Dim cls_SKLAD_SIROVINA_NAME As String
            Dim cls_SKLAD_SIROVINA_INFO As cls_sklad_REPORT_Sirovina_Info_Full

            '1. Create REPORT DataSet
            Dim ResultList_STANJE_SKLADISTA As New cls_sklad_REPORT_Stanje_Detaljno
            ' The range starts at a fixed date, so each item's info covers everything from then up
            ' to the end of the period, not only the selected days.
            ResultList_STANJE_SKLADISTA.DateStart = New Date(2000, 1, 1, 0, 0, 0)
            ' The end keeps selDay_END's date but forces 23:59:59, so the whole last day counts
            ' regardless of the time selDay_END carries. The same value is also passed as the last
            ' argument of the per-item query.
            ResultList_STANJE_SKLADISTA.DateEnd = New Date(Me.selDay_END.Year, Me.selDay_END.Month, Me.selDay_END.Day, 23, 59, 59)

            For i = 0 To Count - 1

                ' CInt and CStr on the row items throw if si_id_pk or si_ime hold a database null,
                ' which aborts this report.
                cls_SKLAD_SIROVINA_ID = CInt(cls_OSN_SIROVINA.Lista_DTable.Rows(i).Item("si_id_pk"))
                cls_SKLAD_SIROVINA_NAME = CStr(cls_OSN_SIROVINA.Lista_DTable.Rows(i).Item("si_ime"))

                '2. Call the method to return the Strucutre with all the data for Material
                cls_SKLAD_SIROVINA_INFO = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(cls_SKLAD_SIROVINA_ID, ResultList_STANJE_SKLADISTA.DateStart, ResultList_STANJE_SKLADISTA.DateEnd, Nothing, ResultList_STANJE_SKLADISTA.DateEnd)

                '5. Add the result to a report datatable/List
                ResultList_STANJE_SKLADISTA.InsertSirovina(cls_SKLAD_SIROVINA_INFO)
            Next i

            'Sort --> must be performed AFTER all the adding operations are performed!
            ResultList_STANJE_SKLADISTA.ResultListDView_STANJE_SKLADISTA = ResultList_STANJE_SKLADISTA.ResultList_STANJE_SKLADISTA.DefaultView
            ' Recalculate_TOTAL runs only after every item has been inserted, and the view is
            ' assigned before it.
            ResultList_STANJE_SKLADISTA.Recalculate_TOTAL()

            'setting sorting order
            ResultList_STANJE_SKLADISTA.ResultListDView_STANJE_SKLADISTA.Sort = "SirName"
            ' The "SirName" sort and its description are set after the totals, just before
            ' rendering.
            ResultList_STANJE_SKLADISTA.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_NAZIV_SIROVINE


            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_STANJE_SKLADISTA & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, ResultList_STANJE_SKLADISTA, Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_SKLAD_STANJE & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------------
    '------------ RACUNI LISTA-------------------------------------------------------
    '----------------------------------------------------------------------------------
#Region "IZVJESTAJ RACUNI LISTA DETALJNO"
    Public Sub SubWork_RACUNI_LISTA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------
            Dim Pregled_RACUNI_LISTA As cls_preg_Racuni_DETALJNA_List
            ' Both receipt-list reports call this same query for the period.
            Pregled_RACUNI_LISTA = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO(selDay_START, selDay_END)

            ' PrintOption 1 is used with the same print index as SubWork_RACUNI_LISTA_SA_STAVKAMA;
            ' the two reports differ only in this value and the file name.
            Pregled_RACUNI_LISTA.PrintOption = 1

            'setting sorting order
            Pregled_RACUNI_LISTA.ListaRacuna_Zaglavlje_DView.Sort = "rz_broj"
            ' Header and item views are both sorted by "rz_broj", so receipts and their items
            ' follow the same order.
            Pregled_RACUNI_LISTA.ListaRacuna_StavkeDetails_Dview.Sort = "rz_broj"
            Pregled_RACUNI_LISTA.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_RACUNI_DETALJNO & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            mod_REPORT_A4.CreateLocalReport(reportLocal, Pregled_RACUNI_LISTA, Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_RACUNI_LISTA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region
#Region "IZVJESTAJ RACUNI LISTA SA STAVKAMA - DETALJNO"
    Public Sub SubWork_RACUNI_LISTA_SA_STAVKAMA()
        Try
            '-----------------------------------
            '--------- SUBWORK
            '-----------------------------------

            Dim Pregled_RACUNI_LISTA As cls_preg_Racuni_DETALJNA_List
            ' Same query as SubWork_RACUNI_LISTA, so the header and item data match between the
            ' two PDFs.
            Pregled_RACUNI_LISTA = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO(selDay_START, selDay_END)

            ' PrintOption 2 selects the variant with items in the shared layout.
            Pregled_RACUNI_LISTA.PrintOption = 2

            'setting sorting order
            Pregled_RACUNI_LISTA.ListaRacuna_Zaglavlje_DView.Sort = "rz_broj"
            Pregled_RACUNI_LISTA.ListaRacuna_StavkeDetails_Dview.Sort = "rz_broj"
            Pregled_RACUNI_LISTA.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA

            'GENERATE REPORT
            '----------------
            'fullfilname for report

            Me.TempFileName_FullPath = ReportFolder_FULL & mod_LANGUAGE.str_Report_Title_RACUNI_DETALJNO & "_" & Pregled_RACUNI_LISTA.PrintOption & "_" & Me.FileName_Sufix & ".pdf"

            'add report as a final attachment

            'report local
            Dim reportLocal As New Microsoft.Reporting.WinForms.LocalReport()
            ' Same print index as SubWork_RACUNI_LISTA. The file name inserts the option number
            ' ("_2_"), so this PDF does not overwrite the one with the same title from that
            ' method.
            mod_REPORT_A4.CreateLocalReport(reportLocal, Pregled_RACUNI_LISTA, Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO)
            'create PDF and save to path
            Dim REPORT_PDF As New cls_rest_REPORT_TO_PDF
            REPORT_PDF.PrintReport(reportLocal, Me.TempFileName_FullPath)

            'ADD IT TO ATTACHMENT LIST
            Me.v_AttachemtPaths_DTable.Rows.Add(Me.TempFileName_FullPath)

        Catch ex As Exception
            Throw New Exception(mod_LANGUAGE.str_GRESKA_U_AKCIJI & " " & mod_LANGUAGE_NEW.str_IzvjKnjig_Opt_RACUNI_LISTA_SA_STAVKAMA & " - " & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region


End Class
