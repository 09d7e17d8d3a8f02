Imports System.Security
Imports System.ServiceProcess

Imports System.Xml.Serialization



Partial Public Class frm_Service_Info_AZURIRANJE_Download
    Inherits System.Windows.Forms.Form

    Public m_bw_ErrMess As String = ""
    Public Is_Canceled As Boolean = False
    Public Is_Timeout As Boolean = False
    ''' <summary>
    ''' Closing the window is refused while this is False, and only DONE_ALL_TRY_TO_EXIT sets it, so
    ''' the close box cannot end the form before the result has been reported.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    Dim cur_web_path As String
    Dim cur_local_path_full As String
    Dim cur_local_Filename As String
    Dim cur_allow_cancel As Boolean
    ''' <summary>
    ''' Declared WithEvents so that the DownloadFileCompleted and DownloadProgressChanged handlers
    ''' below are wired to this client.
    ''' </summary>
    Public WithEvents cur_WebClient As New System.Net.WebClient
    Public var_Enum_Info_VERSION_DOWNLOAD_TYPE As Enum_Info_VERSION_DOWNLOAD_TYPE

    Dim str_ERROR_TIMEOUT As String = "Timeout occured!"
    ''' <summary>
    ''' Counts Timer_Timeout ticks since the last progress event, because the progress handler
    ''' resets it to 0.
    ''' </summary>
    Dim Count_Timer_TimeOut As Integer = 0

    Public Sub New()
        Try

            InitializeComponent()
            Display_GUI()
            UltraProgressBarMain.Visible = False
            UltraProgressBarMain.Value = 0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both timers start here and Timer_Start's tick begins the download, so SetData must run
    ''' before the form loads; cur_allow_cancel is read just below and the paths are read by
    ''' Start_DOWNLOAD.
    ''' </summary>
    Private Sub frm_DOWNLOAD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Timer_Timeout.Enabled = True
            Timer_Start.Enabled = True

            If cur_allow_cancel = False Then
                UltraButton_Cancel.Visible = False
                UltraProgressBarMain.Location = New Point(7, 230)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_DOWNLOAD_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.Escape
                    ' Escape goes through the cancel click handler, so it does nothing unless
                    ' cancelling was allowed in SetData.
                    UltraButton_Cancel_Click(Nothing, Nothing)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_DOWNLOAD_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If FormCloseOK = False Then
                e.Cancel = True
            Else
                '___sporedi
                Timer_Timeout.Enabled = False
                Timer_Start.Enabled = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only stores the values; nothing is validated until Start_DOWNLOAD builds the Uri.
    ''' </summary>
    Public Sub SetData(in_web_path As String, in_local_path_full As String, in_local_filename As String, in_allow_cancel As Boolean)
        Try

            cur_web_path = in_web_path
            cur_local_path_full = in_local_path_full
            cur_local_Filename = in_local_filename
            cur_allow_cancel = in_allow_cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Start_DOWNLOAD()
        Try

            ' This global flag stays True until DONE_ALL_TRY_TO_EXIT clears it, whether the
            ' download succeeds, fails, is cancelled or times out.
            var_NEW_VERSION_DOWNLOAD_IN_PROGRESS = True
            ' The call returns at once and the result arrives in DownloadFileCompleted; if the Uri
            ' cannot be built, the catch records the message and finishes immediately instead.
            cur_WebClient.DownloadFileAsync(New Uri(cur_web_path), cur_local_path_full)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967005" & vbNewLine & ex.ToString)
            m_bw_ErrMess = ex.Message
            DONE_ALL_TRY_TO_EXIT()
        End Try
    End Sub


    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            lbl_main.ForeColor = Color.Gold

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_PROGRESSBAR(UltraProgressBarMain)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This handler runs for success, failure and cancellation alike, so it is the usual single
    ''' route into DONE_ALL_TRY_TO_EXIT once a download has started.
    ''' </summary>
    Private Sub cur_WebClient_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles cur_WebClient.DownloadFileCompleted
        Try
            If e.Error IsNot Nothing Then

                m_bw_ErrMess = e.Error.Message
            End If

            DONE_ALL_TRY_TO_EXIT()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub cur_WebClient_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles cur_WebClient.DownloadProgressChanged
        Try
            ' Resetting the counter makes the timeout measure time without progress rather than
            ' total download time.
            Count_Timer_TimeOut = 0

            UltraProgressBarMain.Visible = True
            UltraProgressBarMain.Value = e.ProgressPercentage
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967008" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            If cur_allow_cancel = True Then
                Is_Canceled = True

                ' A busy client raises DownloadFileCompleted after CancelAsync, and that handler
                ' finishes the form; an idle client raises nothing, so the form is finished
                ' directly.
                If cur_WebClient.IsBusy Then
                    cur_WebClient.CancelAsync()
                    'brisi tu datoteku
                    modFile_FileDelete(cur_local_path_full)
                Else
                    cur_WebClient.Dispose()
                    DONE_ALL_TRY_TO_EXIT()
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Timer_Start_Tick(sender As Object, e As EventArgs) Handles Timer_Start.Tick
        Try
            ' The timer is disabled first so the download starts only once, after Load has
            ' returned.
            Timer_Start.Enabled = False

            Start_DOWNLOAD()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Timer_Timeout_Tick(sender As Object, e As EventArgs) Handles Timer_Timeout.Tick
        Try
            Count_Timer_TimeOut += 1
            ' For example, the 31st consecutive tick with no progress event makes the counter 31
            ' and triggers the timeout; a progress event on tick 20 puts it back to 0.
            If Count_Timer_TimeOut > 30 Then
                '___30 sec timeout 
                Timer_Timeout.Enabled = False
                Is_Timeout = True

                ' The branches work as in the cancel button: CancelAsync leads to the completion
                ' handler, while an idle client needs a direct finish.
                If cur_WebClient.IsBusy Then
                    cur_WebClient.CancelAsync()
                    'brisi tu datoteku
                    modFile_FileDelete(cur_local_path_full)
                Else
                    cur_WebClient.Dispose()
                    DONE_ALL_TRY_TO_EXIT()
                End If

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50967013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This is the common finishing path: it stops the timeout, clears the global flag and passes
    ''' the type, message and flags on. DialogResult is OK in every case, so callers must tell
    ''' errors, timeouts and cancels apart by m_bw_ErrMess, Is_Timeout and Is_Canceled.
    ''' </summary>
    Public Sub DONE_ALL_TRY_TO_EXIT()
        Try
            Timer_Timeout.Enabled = False
            var_NEW_VERSION_DOWNLOAD_IN_PROGRESS = False

            mod_version_update_DONE_ALL(var_Enum_Info_VERSION_DOWNLOAD_TYPE, m_bw_ErrMess, Is_Timeout, Is_Canceled)

            ' FormCloseOK must be set before DialogResult, because setting DialogResult on a modal
            ' form starts closing, and FormClosing would otherwise cancel it.
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50961113" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
