' Shows a modal wait dialog that runs one fiscal web-service job on a BackgroundWorker and closes
' itself when the job ends. The constructor stores the job kind, payload, certificate and host,
' and lays out the form for that kind. Load starts bw_main, whose DoWork dispatches to a worker
' for that kind. Each worker builds an XML request, signs it with the certificate, wraps it with
' DodajSoapEnvelope and posts it through SendSoapMessage, or fakes a result in simulation mode.
' List jobs walk a DataView, reload each record from the database, write successful results back,
' and report every row to ProgressChanged, which updates the counters and re-raises
' ProgressChangeEvent; callers read var_ResultObject, Var_ErrorDescription and the count fields
' once the dialog returns.
Imports System.Xml
Imports System.Net
Imports System.IO
Imports System.Text

Public Class frm_Pub_WAIT_FISKALIZACIJA_RACUNI

    ''' <summary>
    ''' Gate for FormClosing: it stays False while the worker runs, so the user cannot close the
    ''' dialog, and is set to True just before DialogResult is assigned, whether the job succeeded
    ''' or threw.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    ''' <summary>
    ''' Job kind fixed in the constructor; it drives the layout, the DoWork dispatch and whether
    ''' Cancel does anything (only RACUN_LISTA and NAPOJNICA_LISTA).
    ''' </summary>
    Private Var_WebServiceIndex As Enum_WebService_Info

    ''' <summary>
    ''' Cleared at the start of DoWork and filled with the exception message if a worker throws;
    ''' per-row errors in list jobs never reach it and only travel through progress reports.
    ''' </summary>
    Public Var_ErrorDescription As String

    ''' <summary>
    ''' Its runtime type must match the job kind: cls_fis_ECHO for ECHO, cls_main_RACUN for the two
    ''' single kinds, DataView for the two list kinds. A mismatch makes the conversion in DoWork
    ''' throw, and the message ends up in Var_ErrorDescription.
    ''' </summary>
    Private var_SendObject As Object
    ''' <summary>
    ''' Set only by the single-item workers (ECHO, RACUN_SINGLE, NAPOJNICA_SINGLE) to the object
    ''' they processed; the list workers leave it as it was.
    ''' </summary>
    Public var_ResultObject As Object
    Private v_certifikat As cls_fis_CERTIFIKAT
    Private v_WEB_SERVICE_HOST As String

    ''' <summary>
    ''' These tallies are updated on the UI thread in bw_main_ProgressChanged, not by the workers,
    ''' and are zeroed at the start of DoWork.
    ''' </summary>
    Public count_TOTAL As Integer
    Public count_OK As Integer
    Public count_ERRORS As Integer

    ''' <summary>
    ''' Raised from bw_main_ProgressChanged, so subscribers run on the UI thread and get the same
    ''' progress object the form just displayed.
    ''' </summary>
    Public Event ProgressChangeEvent(ByVal inObj As cls_fis_PROGRESS)
    ''' <summary>
    ''' Written on the UI thread by the Cancel confirmation and polled by the list workers at the
    ''' top of each row; once True, further Cancel requests return at once.
    ''' </summary>
    Private ProcessCanceled As Boolean = False

    ''' <summary>
    ''' Pauses in milliseconds: _Multi after each list row and _Main once after the whole job,
    ''' before the dialog closes. Both are set in the constructor from the simulation flag.
    ''' </summary>
    Private ThreadWaitMiliSec_Multi As Integer
    Private ThreadWaitMiliSec_Main As Integer

    Public var_SIMULATION As Boolean

    ''' <summary>
    ''' Mutable progress state written by the worker thread and reused across rows; each
    ''' ReportProgress passes a new cls_fis_PROGRESS built from it rather than this instance itself.
    ''' </summary>
    Private oRes As New cls_fis_PROGRESS

    Public cur_DatabaseObject As cls_db_DATABASE

    Public Sub New(ByVal WebServiceHost As String, ByVal Certifikat As cls_fis_CERTIFIKAT, ByVal WebServiceIndex As Enum_WebService_Info, ByVal SendObject As Object, ByVal IsSimulation As Boolean, _
                   ByVal in_DatabaseObject As cls_db_DATABASE)
        ' Order matters here: InitializeComponent must run before Display_GUI and the label setup.
        ' Display_GUI sets Cancel and F-options visibility by program type, and the Select Case
        ' below then adjusts that for each job kind. Any exception is logged and swallowed, which
        ' leaves the form partly set up.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            Display_GUI()

            var_SIMULATION = IsSimulation
            cur_DatabaseObject = in_DatabaseObject

            ' Add any initialization after the InitializeComponent() call.
            Var_WebServiceIndex = WebServiceIndex
            var_SendObject = SendObject
            v_certifikat = Certifikat
            v_WEB_SERVICE_HOST = WebServiceHost

            ResetAllData()
            SetAllStaticStrings()


            ' Simulation uses 500 ms pauses so the progress stays readable. Real runs add no final
            ' pause and 100 ms between list rows.
            If var_SIMULATION Then
                ThreadWaitMiliSec_Main = 500
                ThreadWaitMiliSec_Multi = 500
            Else
                ThreadWaitMiliSec_Main = 0
                ThreadWaitMiliSec_Multi = 100
            End If

            ' ECHO and the single kinds hide every counter, the progress bar and Cancel, and
            ' shrink the form to 237 pixels high. The list kinds show them all.
            Select Case Var_WebServiceIndex

                Case Enum_WebService_Info.ECHO
                    lbl_MESSAGE.Text = str_FiskPleaseWait_MainMsg_ECHO
                    UltraButton_Cancel.Visible = False
                    lbl_br_potp_racuna.Visible = False
                    lbl_br_obradenih_racuna.Visible = False
                    lbl_br_error_racuna.Visible = False
                    lbl_br_potp_racuna_STAT.Visible = False
                    lbl_br_obradenih_racuna_STAT.Visible = False
                    lbl_br_error_racuna_STAT.Visible = False

                    lbl_progress_current_item.Visible = False
                    lbl_progress_counter.Visible = False

                    lbl_progress_current_item.Visible = False
                    lbl_progress_counter.Visible = False

                    UltraProgressBarMain.Visible = False
                    lbl_F_options.Visible = False

                    Me.Height = 237

                Case Enum_WebService_Info.RACUN_SINGLE
                    lbl_MESSAGE.Text = str_FiskPleaseWait_MainMsg_POTPIS_RACUNA
                    UltraButton_Cancel.Visible = False
                    lbl_br_potp_racuna.Visible = False
                    lbl_br_obradenih_racuna.Visible = False
                    lbl_br_error_racuna.Visible = False
                    lbl_br_potp_racuna_STAT.Visible = False
                    lbl_br_obradenih_racuna_STAT.Visible = False
                    lbl_br_error_racuna_STAT.Visible = False

                    lbl_progress_current_item.Visible = False
                    lbl_progress_counter.Visible = False

                    lbl_progress_current_item.Visible = False
                    lbl_progress_counter.Visible = False

                    UltraProgressBarMain.Visible = False
                    lbl_F_options.Visible = False

                    Me.Height = 237

                Case Enum_WebService_Info.RACUN_LISTA
                    lbl_MESSAGE.Text = str_FiskPleaseWait_MainMsg_NAKNADNI_POTPIS_RACUNA
                    ' For the PC program type, Cancel keeps the hidden state that Display_GUI set,
                    ' and the F-options label is shown in its place.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Cancel.Visible = True
                    End If

                    lbl_br_potp_racuna.Visible = True
                    lbl_br_obradenih_racuna.Visible = True
                    lbl_br_error_racuna.Visible = True
                    lbl_br_potp_racuna_STAT.Visible = True
                    lbl_br_obradenih_racuna_STAT.Visible = True
                    lbl_br_error_racuna_STAT.Visible = True

                    lbl_progress_current_item.Visible = True
                    lbl_progress_counter.Visible = True

                    lbl_progress_current_item.Visible = True
                    lbl_progress_counter.Visible = True

                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        lbl_F_options.Visible = True
                    End If

                    UltraProgressBarMain.Visible = True

                Case Enum_WebService_Info.NAPOJNICA_SINGLE
                    lbl_MESSAGE.Text = str_FiskPleaseWait_MainMsg_POTPIS_NAPOJNICE
                    UltraButton_Cancel.Visible = False
                    lbl_br_potp_racuna.Visible = False
                    lbl_br_obradenih_racuna.Visible = False
                    lbl_br_error_racuna.Visible = False
                    lbl_br_potp_racuna_STAT.Visible = False
                    lbl_br_obradenih_racuna_STAT.Visible = False
                    lbl_br_error_racuna_STAT.Visible = False

                    lbl_progress_current_item.Visible = False
                    lbl_progress_counter.Visible = False

                    lbl_progress_current_item.Visible = False
                    lbl_progress_counter.Visible = False

                    UltraProgressBarMain.Visible = False
                    lbl_F_options.Visible = False

                    Me.Height = 237

                Case Enum_WebService_Info.NAPOJNICA_LISTA
                    lbl_MESSAGE.Text = str_FiskPleaseWait_MainMsg_NAKNADNI_POTPIS_NAPOJNICE
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Cancel.Visible = True
                    End If

                    lbl_br_potp_racuna.Visible = True
                    lbl_br_obradenih_racuna.Visible = True
                    lbl_br_error_racuna.Visible = True
                    lbl_br_potp_racuna_STAT.Visible = True
                    lbl_br_obradenih_racuna_STAT.Visible = True
                    lbl_br_error_racuna_STAT.Visible = True

                    lbl_progress_current_item.Visible = True
                    lbl_progress_counter.Visible = True

                    lbl_progress_current_item.Visible = True
                    lbl_progress_counter.Visible = True

                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        lbl_F_options.Visible = True
                    End If
                    UltraProgressBarMain.Visible = True

            End Select


        Catch ex As Exception
            ' Construction failures are logged rather than rethrown, so the caller still gets a
            ' form it can show.
            mod_log_ErrorFileWrite("611090092200" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the job as soon as the form loads, so ShowDialog blocks the caller until the worker
    ''' sets DialogResult. The Handles clauses on bw_main attach to this new instance because a
    ''' Handles target has to be declared WithEvents.
    ''' </summary>
    Private Sub frm_fiskalizacija_please_wait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092201" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels every close attempt, including the title-bar button, until FormCloseOK is True.
    ''' Assigning DialogResult afterwards is what closes the modal form.
    ''' </summary>
    Private Sub frm_fiskalizacija_please_wait_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not FormCloseOK Then
                e.Cancel = True
                Return
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092202" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape goes through the same handler as the Cancel button, so it is ignored for ECHO and the
    ''' single-item jobs.
    ''' </summary>
    Private Sub frm_fiskalizacija_please_wait_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                UltraButton_Cancel_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092203" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the caption and static label texts from global string variables; visibility stays with
    ''' the constructor.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_FiskPleaseWait_Caption
            lbl_description.Text = str_FiskPleaseWait_DESCRIPTION

            lbl_br_potp_racuna_STAT.Text = str_FiskPleaseWait_BR_POTPISANIH_STAVKI
            lbl_br_obradenih_racuna_STAT.Text = str_FiskPleaseWait_BR_OBRADENIH_STAVKI
            lbl_br_error_racuna_STAT.Text = str_FiskPleaseWait_BR_ERROR_STAVKI

            UltraButton_Cancel.Text = str_Btn_ODUSTANI

            lbl_F_options.Text = str_FiskPleaseWait_Foptions

        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092204" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the counters and current-item text and zeroes the bar before the first progress
    ''' report arrives.
    ''' </summary>
    Private Sub ResetAllData()
        Try
            lbl_br_potp_racuna.Text = ""
            lbl_br_obradenih_racuna.Text = ""
            lbl_br_error_racuna.Text = ""
            lbl_progress_current_item.Text = ""
            lbl_progress_counter.Text = ""

            UltraProgressBarMain.Value = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092205" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only list jobs can be cancelled. The user confirms in a modal message box, and OK sets
    ''' ProcessCanceled. The worker sees the flag before its next row, so the row in progress still
    ''' completes and the dialog then closes through the normal path.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try

            If Var_WebServiceIndex = Enum_WebService_Info.RACUN_LISTA Or Var_WebServiceIndex = Enum_WebService_Info.NAPOJNICA_LISTA Then
                If ProcessCanceled Then
                    Return
                End If

                Dim frmMsg As New frm_Pub_MESSAGEBOX(str_FiskPleaseWait_MsgBox_Ask_STOP, Enum_MessageBox.MSG_QUESTION)
                frmMsg.ShowDialog()
                If frmMsg.DialogResult = DialogResult.OK Then
                    ProcessCanceled = True
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092206" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GET DATA"

    ''' <summary>
    ''' Reads the rz_id_pk column of the row as an integer and loads the full record by that id. Any
    ''' failure is rethrown with a numeric prefix and the original message. The list workers do the
    ''' same two steps inline rather than calling this function.
    ''' </summary>
    Public Function Dbase_GET_Racun_Za_Fiskalizaciju(ByVal inDViewRow As DataRowView) As cls_main_RACUN
        Try
            Dim id_RACUN As Integer
            Dim objRacun As cls_main_RACUN

            id_RACUN = mod_convert_data_DB_To_APP_Get_INTEGER(inDViewRow("rz_id_pk"))
            objRacun = cur_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(id_RACUN)
            Return objRacun

        Catch ex As Exception
            Throw New Exception("36271828 :" & ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Applies skin styling; the error-count labels get the error style. The Cancel and F-options
    ''' split by program type is a default that the constructor's Select Case then adjusts for each
    ''' job kind.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_MESSAGE)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_MAIN(lbl_progress_current_item)
            SET_GUI_FORMS_LABEL_MAIN(lbl_progress_counter)

            SET_GUI_FORMS_LABEL_STATIC(lbl_br_potp_racuna_STAT)
            SET_GUI_FORMS_LABEL_STATIC(lbl_br_obradenih_racuna_STAT)
            SET_GUI_FORMS_LABEL_ERROR(lbl_br_error_racuna_STAT)

            SET_GUI_FORMS_LABEL_STATIC(lbl_br_potp_racuna)
            SET_GUI_FORMS_LABEL_STATIC(lbl_br_obradenih_racuna)
            SET_GUI_FORMS_LABEL_ERROR(lbl_br_error_racuna)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            SET_GUI_FORMS_ULTRA_PROGRESSBAR(UltraProgressBarMain)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                lbl_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092207" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It resets the counters and error text, sends an opening progress
    ''' report with zeros so the UI clears, then dispatches on the job kind. Whether the job
    ''' succeeds or throws, it ends with FormCloseOK True and DialogResult OK, so callers must check
    ''' Var_ErrorDescription, not the dialog result, to detect failure.
    ''' </summary>
    Public Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            count_TOTAL = 0
            count_OK = 0
            count_ERRORS = 0

            ' This has to be True before the first ReportProgress call; otherwise BackgroundWorker
            ' throws InvalidOperationException.
            bw_main.WorkerReportsProgress = True

            Var_ErrorDescription = ""

            oRes.ErrorText = ""
            oRes.Curent_Item = ""
            oRes.Counter_Curent = 0
            oRes.Counter_MAX = 0
            bw_main.ReportProgress(0, New cls_fis_PROGRESS(oRes))

            Select Case Var_WebServiceIndex
                Case Enum_WebService_Info.ECHO
                    Dim oSend As cls_fis_ECHO = var_SendObject
                    bw_main_DoWork_ECHO(oSend)

                Case Enum_WebService_Info.RACUN_SINGLE
                    Dim oSend As cls_main_RACUN = var_SendObject
                    bw_main_DoWork_RACUN(oSend)

                Case Enum_WebService_Info.RACUN_LISTA
                    Dim oSend As DataView = var_SendObject
                    bw_main_DoWork_RACUNI_LISTA(oSend)

                Case Enum_WebService_Info.NAPOJNICA_SINGLE
                    Dim oSend As cls_main_RACUN = var_SendObject
                    bw_main_DoWork_NAPOJNICA(oSend)

                Case Enum_WebService_Info.NAPOJNICA_LISTA
                    Dim oSend As DataView = var_SendObject
                    bw_main_DoWork_NAPOJNICA_LISTA(oSend)

            End Select

            ' The pause comes after the work but before the close, so the last progress update
            ' stays on screen for a moment; it is 0 ms outside simulation.
            Threading.Thread.Sleep(ThreadWaitMiliSec_Main)

            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception

            Var_ErrorDescription = ex.Message

            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for every report. For example, Counter_Curent 3 of Counter_MAX 8 shows
    ''' 3/8 and sets the bar to CInt(300 / 8) = CInt(37.5) = 38, since CInt rounds halves to the
    ''' even number. A report with Counter_MAX 0, like the opening one from DoWork, clears the
    ''' counter text and the bar.
    ''' </summary>
    Private Sub bw_main_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            ' This local shadows the oRes field, so only the object passed with this report is
            ' read here.
            Dim oRes As cls_fis_PROGRESS = e.UserState

            If oRes.Curent_Item <> "" Then
                lbl_progress_current_item.Text = oRes.Curent_Item
            End If
            If oRes.Counter_MAX <> 0 Then
                lbl_progress_counter.Text = oRes.Counter_Curent & "/" & oRes.Counter_MAX

                UltraProgressBarMain.Value = CInt((100 * oRes.Counter_Curent) / oRes.Counter_MAX)
            Else
                lbl_progress_counter.Text = ""
                UltraProgressBarMain.Value = 0
            End If

            ' Only reports with a nonzero Counter_Curent count as a processed row, so the opening
            ' reports are not tallied. A row counts as OK when ErrorText is empty, which includes
            ' rows skipped because they already had a result; count_TOTAL therefore always equals
            ' count_OK plus count_ERRORS.
            If oRes.Counter_Curent <> 0 Then
                If oRes.ErrorText = "" Then
                    count_OK += 1
                Else
                    count_ERRORS += 1
                End If
                count_TOTAL += 1
            End If

            lbl_br_potp_racuna.Text = count_TOTAL
            lbl_br_obradenih_racuna.Text = count_OK
            lbl_br_error_racuna.Text = count_ERRORS

            lbl_progress_current_item.Refresh()
            lbl_progress_counter.Refresh()

            RaiseEvent ProgressChangeEvent(oRes)

        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092209" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Second close path: it sets the same FormCloseOK and DialogResult values that DoWork already
    ''' set at its end.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try

            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_log_ErrorFileWrite("611090092210" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "DO WORK"

    ''' <summary>
    ''' The echo request is not signed: the unsigned document is placed in the signed slot before
    ''' wrapping. Because DodajSoapEnvelope reloads and returns the same instance, all three request
    ''' fields end up holding the enveloped document. The reply is stored without any error check.
    ''' </summary>
    Public Sub bw_main_DoWork_ECHO(ByVal inObj As cls_fis_ECHO)
        inObj.XML_zahtjev = inObj.GetXML()

        inObj.XML_zahtjev_potpisani = inObj.XML_zahtjev
        inObj.XML_zahtjev_with_SOAP = DodajSoapEnvelope(inObj.XML_zahtjev_potpisani)
        inObj.XML_result = SendSoapMessage(inObj.XML_zahtjev_with_SOAP)

        var_ResultObject = inObj
    End Sub

    ''' <summary>
    ''' First makes sure Fisk_zastitni_kod is filled, then validates. Any validation text aborts
    ''' with an exception that DoWork turns into Var_ErrorDescription. Real mode signs with the
    ''' certificate using Racun_ID, posts the request, fills the result and logs the request and
    ''' response. Simulation fakes an immediate success with the placeholder from GetDEMO_JIR.
    ''' Unlike the list worker, this does not write the result to the database.
    ''' </summary>
    Public Sub bw_main_DoWork_RACUN(ByVal inObj As cls_main_RACUN)
        inObj = Get_ZKI_If_Not_Exists_RACUN_ARCHIVE(inObj)

        Dim tmpErrorString As String = inObj.Fiskalizacija_Check_Errors
        If tmpErrorString = "" Then

            If Not var_SIMULATION Then
                inObj.XML_zahtjev = inObj.Fiskalizacija_XML_Get()
                'NOT SIGN: RACUN_ID je unique int.
                inObj.XML_zahtjev_potpisani = v_certifikat.PotpisiXmlDokument(inObj.XML_zahtjev, inObj.Racun_ID)
                inObj.XML_zahtjev_with_SOAP = DodajSoapEnvelope(inObj.XML_zahtjev_potpisani)
                inObj.XML_result = SendSoapMessage(inObj.XML_zahtjev_with_SOAP)
                inObj.Fiskalizacija_Fill_Result()
                'DELAY: Bez GO-log
                mod_log_fiskalizacija_xml_racuni_SAVE_REQUEST_RESPONSE(inObj)

            Else
                inObj.XML_result = Nothing
                inObj.Fisk_fis_vrijeme_obrade = Now
                inObj.Fisk_greska = ""
                inObj.Fisk_fis_jir = GetDEMO_JIR()

            End If
        Else
            Throw New Exception(tmpErrorString)
        End If

        var_ResultObject = inObj
    End Sub

    ''' <summary>
    ''' Processes the rows of the view in order and skips records that already have Fisk_fis_jir.
    ''' Each row sends exactly one progress report, from either the normal path or the Catch, so the
    ''' UI tallies each row once, and a failing row never stops the loop. Only error-free results
    ''' are written back to the database and passed on in ObjSend.
    ''' </summary>
    Public Sub bw_main_DoWork_RACUNI_LISTA(ByVal inDView As DataView)
        Dim id_RACUN As Integer
        Dim objRacun As cls_main_RACUN
        Dim objDViewRow As DataRowView
        Dim count As Integer
        Dim tmp_RacErrorString As String

        ' Counter_MAX is fixed from this count up front. For example, 8 rows give reports 1/8
        ' through 8/8 unless the job is cancelled.
        count = inDView.Count

        oRes.ErrorText = ""
        oRes.Curent_Item = ""
        oRes.Counter_Curent = 0
        oRes.Counter_MAX = count
        bw_main.ReportProgress(0, New cls_fis_PROGRESS(oRes))

        For counter = 0 To count - 1

            Try

                ' Checked before the row is touched, so a cancel stops ahead of the next row and
                ' no reports are sent for the rows left; the counter then stops short of
                ' Counter_MAX.
                If ProcessCanceled Then
                    Exit For
                End If

                'INIT
                oRes.ErrorText = ""
                ' These per-row fields are reset because oRes is reused across rows; otherwise the
                ' previous row's error, label or record would carry into this report.
                oRes.Curent_Item = ""
                oRes.ObjSend = Nothing

                oRes.Counter_Curent = counter + 1
                objDViewRow = inDView.Item(counter)

                id_RACUN = mod_convert_data_DB_To_APP_Get_INTEGER(objDViewRow("rz_id_pk"))
                ' Each record is reloaded from the database so its stored state decides whether to
                ' send. A record that already holds Fisk_fis_jir is not sent again, and its
                ' report, with an empty error, counts as OK.
                objRacun = cur_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(id_RACUN)

                'INIT
                If objRacun.Fisk_fis_jir = "" Then

                    tmp_RacErrorString = objRacun.Fiskalizacija_Check_Errors
                    If tmp_RacErrorString = "" Then
                        'RACUN JE KREIRAN

                        objRacun = Get_ZKI_If_Not_Exists_RACUN_ARCHIVE(objRacun)

                        ' The send time and late-delivery flag are set before
                        ' Fiskalizacija_XML_Get runs, in both real and simulation mode.
                        objRacun.Fisk_fis_vrijeme_slanja = Now
                        objRacun.Fisk_naknadna_dostava = True

                        ' The display label joins Racun_Broj, Fisk_ozn_pos_pros and
                        ' Fisk_ozn_nap_uredaja with dashes, for example 15-P1-2.
                        oRes.Curent_Item = objRacun.Racun_Broj & "-" & objRacun.Fisk_ozn_pos_pros & "-" & objRacun.Fisk_ozn_nap_uredaja

                        If Not var_SIMULATION Then

                            objRacun.XML_zahtjev = objRacun.Fiskalizacija_XML_Get()
                            'NOT SIGN: RACUN_ID je unique int.
                            objRacun.XML_zahtjev_potpisani = v_certifikat.PotpisiXmlDokument(objRacun.XML_zahtjev, objRacun.Racun_ID)
                            objRacun.XML_zahtjev_with_SOAP = DodajSoapEnvelope(objRacun.XML_zahtjev_potpisani)
                            objRacun.XML_result = SendSoapMessage(objRacun.XML_zahtjev_with_SOAP)
                            objRacun.Fiskalizacija_Fill_Result()
                            'DELAY: Bez GO-log
                            mod_log_fiskalizacija_xml_racuni_SAVE_REQUEST_RESPONSE(objRacun)

                        Else

                            objRacun.XML_result = Nothing
                            objRacun.Fisk_fis_vrijeme_obrade = Now
                            objRacun.Fisk_greska = ""
                            objRacun.Fisk_fis_jir = GetDEMO_JIR()

                        End If

                        ' Fisk_greska is filled by Fiskalizacija_Fill_Result in real mode and
                        ' cleared in simulation; the record is written back only when it is empty.
                        ' The update throws on failure, and the Catch turns that into this row's
                        ' error report.
                        If objRacun.Fisk_greska = "" Then

                            'Baca exception ako nije OK update
                            objRacun = cur_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_ARCHIVE(objRacun)

                            oRes.ObjSend = objRacun

                        Else
                            ' Service errors are not written to the database here; they only reach
                            ' the error tally and the progress subscribers.
                            oRes.ErrorText = objRacun.Fisk_greska
                        End If

                    Else
                        oRes.ErrorText = tmp_RacErrorString
                    End If

                End If

                bw_main.ReportProgress(0, New cls_fis_PROGRESS(oRes))

            Catch ex As Exception
                ' Any exception in the row, including a failed load or update, becomes the row's
                ' error. Curent_Item keeps whatever was set before the failure.
                oRes.ErrorText = ex.Message
                bw_main.ReportProgress(0, New cls_fis_PROGRESS(oRes))

            End Try

            ' The pause also runs after a failed row, so requests to the service stay spaced out.
            Threading.Thread.Sleep(ThreadWaitMiliSec_Multi)

        Next
    End Sub

    ''' <summary>
    ''' Follows the same send path as RACUN_SINGLE but uses the NAPOJNICE XML and result methods,
    ''' with no prior validation or Fisk_zastitni_kod step. Simulation marks the record
    ''' Fisk_Nap_Fiskalizirano without calling the service.
    ''' </summary>
    Public Sub bw_main_DoWork_NAPOJNICA(ByVal inObj As cls_main_RACUN)
        If Not var_SIMULATION Then
            inObj.XML_zahtjev = inObj.Fiskalizacija_NAPOJNICE_XML_Get()
            'NOT SIGN: RACUN_ID je unique int.
            inObj.XML_zahtjev_potpisani = v_certifikat.PotpisiXmlDokument(inObj.XML_zahtjev, inObj.Racun_ID)
            inObj.XML_zahtjev_with_SOAP = DodajSoapEnvelope(inObj.XML_zahtjev_potpisani)
            inObj.XML_result = SendSoapMessage(inObj.XML_zahtjev_with_SOAP)
            inObj.Fiskalizacija_NAPOJNICE_Fill_Result()
            'DELAY: Bez GO-log
            mod_log_fiskalizacija_xml_napojnice_SAVE_REQUEST_RESPONSE(inObj)

        Else
            inObj.XML_result = Nothing
            inObj.Fisk_Nap_vrijeme_obrade = Now
            inObj.Fisk_Nap_greska = ""
            inObj.Fisk_Nap_Fiskalizirano = True

        End If

        var_ResultObject = inObj
    End Sub

    ''' <summary>
    ''' Mirrors the RACUN list loop, with Fisk_Nap_Fiskalizirano deciding which records get sent. A
    ''' fresh GUID goes into Fisk_Nap_uuid on every attempt before the XML is built, so sending a
    ''' record again after a failure uses a new identifier.
    ''' </summary>
    Public Sub bw_main_DoWork_NAPOJNICA_LISTA(ByVal inDView As DataView)
        Dim id_RACUN As Integer
        Dim objRacun As cls_main_RACUN
        Dim objDViewRow As DataRowView
        Dim count As Integer

        count = inDView.Count

        oRes.ErrorText = ""
        oRes.Curent_Item = ""
        oRes.Counter_Curent = 0
        oRes.Counter_MAX = count
        bw_main.ReportProgress(0, New cls_fis_PROGRESS(oRes))

        For counter = 0 To count - 1

            Try

                If ProcessCanceled Then
                    Exit For
                End If

                'INIT
                oRes.ErrorText = ""
                oRes.Curent_Item = ""
                oRes.ObjSend = Nothing

                oRes.Counter_Curent = counter + 1
                objDViewRow = inDView.Item(counter)

                id_RACUN = mod_convert_data_DB_To_APP_Get_INTEGER(objDViewRow("rz_id_pk"))
                objRacun = cur_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(id_RACUN)

                'INIT
                If Not objRacun.Fisk_Nap_Fiskalizirano Then

                    objRacun.Fisk_Nap_NaknadnaDostava = True
                    objRacun.Fisk_Nap_vrijeme_slanja = Now
                    objRacun.Fisk_Nap_uuid = Guid.NewGuid.ToString

                    oRes.Curent_Item = objRacun.Racun_Broj & "-" & objRacun.Fisk_ozn_pos_pros & "-" & objRacun.Fisk_ozn_nap_uredaja

                    If Not var_SIMULATION Then
                        objRacun.XML_zahtjev = objRacun.Fiskalizacija_NAPOJNICE_XML_Get()
                        'NOT SIGN: RACUN_ID je unique int.
                        objRacun.XML_zahtjev_potpisani = v_certifikat.PotpisiXmlDokument(objRacun.XML_zahtjev, objRacun.Racun_ID)
                        objRacun.XML_zahtjev_with_SOAP = DodajSoapEnvelope(objRacun.XML_zahtjev_potpisani)
                        objRacun.XML_result = SendSoapMessage(objRacun.XML_zahtjev_with_SOAP)
                        objRacun.Fiskalizacija_NAPOJNICE_Fill_Result()
                        'DELAY: Bez GO-log
                        mod_log_fiskalizacija_xml_napojnice_SAVE_REQUEST_RESPONSE(objRacun)

                        ' The record is marked done only when the service returned no error. A
                        ' failed record is not written back, so a later list run reloads it still
                        ' unsent and tries again.
                        If objRacun.Fisk_Nap_greska = "" Then
                            objRacun.Fisk_Nap_NaknadnaDostava = True
                            objRacun.Fisk_Nap_Fiskalizirano = True
                        End If

                    Else

                        objRacun.XML_result = Nothing
                        objRacun.Fisk_Nap_vrijeme_obrade = Now
                        objRacun.Fisk_Nap_greska = ""
                        objRacun.Fisk_Nap_NaknadnaDostava = True
                        objRacun.Fisk_Nap_Fiskalizirano = True
                    End If

                    If objRacun.Fisk_Nap_greska = "" Then

                        'Baca exception ako nije OK update, tako da Racun_ArchiveUpdate nije vracao error u record!!!
                        objRacun = cur_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_NAPOJNICE_ARCHIVE(objRacun)

                        oRes.ObjSend = objRacun

                    Else
                        oRes.ErrorText = objRacun.Fisk_Nap_greska
                    End If

                End If

                bw_main.ReportProgress(0, New cls_fis_PROGRESS(oRes))

            Catch ex As Exception
                oRes.ErrorText = ex.Message
                bw_main.ReportProgress(0, New cls_fis_PROGRESS(oRes))
            End Try

            Threading.Thread.Sleep(ThreadWaitMiliSec_Multi)

        Next
    End Sub

#End Region

#Region "KOMUNIKACIJSKA METODA"

    ''' <summary>
    ''' Rebuilds the document inside a SOAP Envelope and Body as text, then reloads it into the same
    ''' XmlDocument instance and returns that instance. The root element is written out by hand: its
    ''' name and every attribute, namespace declarations included, are copied, and its InnerXml
    ''' carries the children, Signature included, unchanged. An empty or rootless document returns
    ''' Nothing, and passing that on makes SendSoapMessage throw when it reads InnerXml.
    ''' </summary>
    Private Function DodajSoapEnvelope(ByVal dokument As XmlDocument) As XmlDocument
        Try
            If dokument IsNot Nothing AndAlso Not String.IsNullOrEmpty(dokument.InnerXml) AndAlso dokument.DocumentElement IsNot Nothing Then

                Dim sb = New StringBuilder()
                sb.Append("<soapenv:Envelope xmlns:soapenv=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"">")
                sb.Append("<soapenv:Body>")
                sb.Append(String.Format("<{0}", dokument.DocumentElement.Name))
                For i = 0 To dokument.DocumentElement.Attributes.Count - 1
                    sb.Append(String.Format(" {0}=""{1}""", dokument.DocumentElement.Attributes(i).Name, dokument.DocumentElement.Attributes(i).Value))
                Next
                'NOT SIGN: dokument.DocumentElement.InnerXml daje sav sadrzaj izmedju <tns:Racun ...> x </tns:Racun>
                'NOT SIGN: x: Zaglavlje, Racun, Signature
                sb.Append(">")
                sb.Append(dokument.DocumentElement.InnerXml)
                sb.Append(String.Format("</{0}>", dokument.DocumentElement.Name))
                sb.Append("</soapenv:Body>")
                sb.Append("</soapenv:Envelope>")

                Dim tmp As String = sb.ToString
                dokument.LoadXml(tmp)
                Return dokument
            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' Any build or parse failure is rethrown with fisk_msg_Error_SOAP_Envelope followed by
            ' the inner message.
            Throw New Exception(fisk_msg_Error_SOAP_Envelope & " " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Posts the document's InnerXml as UTF-8 text/xml over HTTP 1.0 and parses the reply body as
    ''' XML. An HTTP error that still carries a body, such as a SOAP fault sent with status 500, is
    ''' parsed and returned like a normal reply, so callers see faults through their Fill_Result
    ''' methods. Only failures with no response are thrown.
    ''' </summary>
    Private Function SendSoapMessage(ByVal soapMessage As XmlDocument) As XmlDocument
        Dim Result = New XmlDocument()
        Try

            ' This setting is process-wide, so it affects every later connection in the
            ' application; it has to be in place before the connection opens.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

            Dim Svar As WebRequest
            Dim url As System.Uri

            url = New System.Uri(v_WEB_SERVICE_HOST)
            Svar = WebRequest.Create(url)

            If Svar IsNot Nothing Then
                Svar.ContentType = "text/xml"
                Svar.Method = "POST"

                ' The bytes are computed first so that ContentLength matches the encoded length,
                ' not the character count; for example, č takes two bytes in UTF-8.
                Dim byteArray As Byte() = Encoding.UTF8.GetBytes(soapMessage.InnerXml)

                'Tek ova vrsta zahtjeva prolazi.
                '.NET 4.5 (Win xp/vista)

                DirectCast(Svar, HttpWebRequest).ProtocolVersion = HttpVersion.Version10
                ' ContentLength must be set before GetRequestStream, and the stream must then
                ' receive exactly that many bytes.
                Svar.ContentLength = byteArray.Length

                Dim Dstream As Stream

                Dstream = Svar.GetRequestStream()

                Dstream.Write(byteArray, 0, byteArray.Length)
                Dstream.Close()

                ' GetResponse throws WebException for non-success status codes, and the Catch
                ' below handles those.
                Dim answer As WebResponse = Svar.GetResponse()
                If answer IsNot Nothing Then
                    Dim ssr As Stream = answer.GetResponseStream()
                    Dim encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("utf-8")
                    Dim sr As StreamReader = New StreamReader(ssr, encode)

                    Dim retval As String = sr.ReadToEnd()
                    sr.Close()

                    Result = New XmlDocument()
                    ' Clearing XmlResolver stops the parser from fetching external DTDs or
                    ' entities named in the reply.
                    Result.XmlResolver = Nothing
                    Result.LoadXml(retval)
                    answer.Close()
                Else
                    Throw New Exception(fisk_msg_Error_ReceiveResponse)
                End If
            End If

        Catch ex As WebException
            ' An error status with a body is read and parsed the same way as a success. If that
            ' body is not valid XML, the parse exception escapes this function to the worker's
            ' handler.
            Dim httpResponse As WebResponse = ex.Response
            If httpResponse IsNot Nothing Then
                Using responseStream As Stream = httpResponse.GetResponseStream()
                    Dim reader As StreamReader = New StreamReader(responseStream)
                    Dim tmpResult = New XmlDocument()
                    tmpResult.XmlResolver = Nothing
                    tmpResult.Load(reader)
                    Result = tmpResult
                End Using
                httpResponse.Close()
            Else
                ' With no response at all (a timeout, name lookup or connection failure), the
                ' WebException status and message are rethrown, and the calling worker reports
                ' them as the job or row error.
                Throw New Exception(fisk_msg_Error_SOAP_Send & " - " & ex.Status & " - " & ex.Message)
            End If

        End Try
        Return Result
    End Function

#End Region

    ''' <summary>
    ''' Placeholder returned as Fisk_fis_jir in simulation. The list worker writes simulated records
    ''' back with this value, so a later list run skips them because Fisk_fis_jir is no longer
    ''' empty.
    ''' </summary>
    Public Function GetDEMO_JIR() As String
        Return "XXXXXXXX-XXXX-XXXX-XXXX-XXXXXXXXXXXX"
    End Function

    ''' <summary>
    ''' Values 1 to 16 from RandomClass map to the hex digits 0 to f; a draw of 0, or any value
    ''' outside that range, takes Case Else and returns 5.
    ''' </summary>
    Public Function GetRandomHexSign() As String
        Select Case RandomClass.Next(0, 16 + 1)

            Case 1
                Return "0"
            Case 2
                Return "1"
            Case 3
                Return "2"
            Case 4
                Return "3"
            Case 5
                Return "4"
            Case 6
                Return "5"
            Case 7
                Return "6"
            Case 8
                Return "7"
            Case 9
                Return "8"
            Case 10
                Return "9"
            Case 11
                Return "a"
            Case 12
                Return "b"
            Case 13
                Return "c"
            Case 14
                Return "d"
            Case 15
                Return "e"
            Case 16
                Return "f"

            Case Else
                Return "5"
        End Select
    End Function

    ''' <summary>
    ''' Fills Fisk_zastitni_kod only when it is empty, computing it through the global pubCertifikat
    ''' (not the v_certifikat given to the constructor) from the configured company OIB, the
    ''' record's date-time, number, both location codes and total. It then saves the value by
    ''' Racun_ID. Any failure, whether in computing or saving, is swallowed, and the object comes
    ''' back as it stood.
    ''' </summary>
    Public Function Get_ZKI_If_Not_Exists_RACUN_ARCHIVE(ByVal in_RacunObj As cls_main_RACUN) As cls_main_RACUN
        Try
            If in_RacunObj.Fisk_zastitni_kod = "" Then

                in_RacunObj.Fisk_zastitni_kod = pubCertifikat.Dohvati_ZASTITNI_KOD(varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB, in_RacunObj.Nadnevak_Vrijeme, in_RacunObj.Racun_Broj, _
                                                                                   in_RacunObj.Fisk_ozn_pos_pros, in_RacunObj.Fisk_ozn_nap_uredaja, in_RacunObj.Total_Ukupno)
                ' The code is saved before any send, so a later attempt for the same record finds
                ' it filled and reuses the same value.
                Dim result_ID As Integer = cur_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_ZKI(in_RacunObj.Racun_ID, in_RacunObj.Fisk_zastitni_kod)

            End If

            Return in_RacunObj

        Catch ex As Exception
            Return in_RacunObj
        End Try
    End Function

End Class
