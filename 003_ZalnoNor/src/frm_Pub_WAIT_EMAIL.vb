' Shows a progress dialog while a report is rendered to a PDF and e-mailed to each recipient in
' turn on a BackgroundWorker thread. The constructor stores the e-mail object, recipient list,
' print object and file name. The Load handler then starts the worker. DoWork builds the PDF,
' attaches it once, and sends one message per address. It reports each step through a progress
' object that the UI-thread handler copies into the labels. The form refuses to close until
' RunWorkerCompleted sets FormCloseOK and DialogResult.
Imports System.Threading
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms

Public Class frm_Pub_WAIT_EMAIL

    ''' <summary>
    ''' Gate for FormClosing: while False every close attempt is cancelled, so the dialog stays up
    ''' for the whole run.
    ''' </summary>
    Dim FormCloseOK As Boolean = False
    ''' <summary>
    ''' Error text gathered by the worker; stays empty when every step succeeded.
    ''' </summary>
    Public m_bw_ErrMess As String = ""

    Public v_EmailObj As cls_ser_EMAIL
    Public v_ToAddresses() As String
    Public v_PrintObj As Object
    Public v_PrintIndex As Integer
    ''' <summary>
    ''' Shared progress state, changed only inside DoWork; each report sends a new
    ''' cls_rest_PROGRESS_INFO built from it rather than this instance.
    ''' </summary>
    Dim oRes As New cls_rest_PROGRESS_INFO

    ''' <summary>
    ''' Mirror oRes's counters as plain fields, updated on the worker thread.
    ''' </summary>
    Public cntr_ALL As Integer
    Public cntr_OK As Integer
    Public cntr_ERRORS As Integer
    Dim AttachmentPath As String
    Dim v_FileName_PDF As String

    ''' <summary>
    ''' The enum print index is kept in an Integer field. The labels are blanked here so nothing
    ''' shows until the first progress report.
    ''' </summary>
    Public Sub New(ByVal EmailObj As cls_ser_EMAIL, ByVal ToAddresses() As String, ByVal in_PrintObj As Object, ByVal in_PrintIndex As Enum_PrintIndex, ByVal PDFfileName As String)
        Try
            InitializeComponent()
            v_EmailObj = EmailObj
            v_ToAddresses = ToAddresses
            v_PrintObj = in_PrintObj
            v_PrintIndex = in_PrintIndex
            lbl_main.Text = ""
            lbl_nr_total.Text = ""
            lbl_nr_ok.Text = ""
            lbl_nr_error.Text = ""
            lbl_email_recipient.Text = ""
            lbl_email_sender.Text = ""
            lbl_counter.Text = ""
            v_FileName_PDF = PDFfileName

            cntr_ALL = 0
            cntr_OK = 0
            cntr_ERRORS = 0

            ' Styling runs before the captions are set.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500656000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_email_sending_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A fresh worker is assigned before starting; the Handles clauses below bind to
            ' whatever instance is held in bw_main.
            bw_main = New BackgroundWorker

            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500656001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_email_sending_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Any close request, including the title-bar button, is cancelled until the worker has
            ' finished.
            If FormCloseOK = False Then
                e.Cancel = True
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500656002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            'Form caption
            Me.Text = frmEmailSend_Caption

            lbl_stat_1.Text = frmEmailSend_LblStat_1
            lbl_stat_2.Text = frmEmailSend_LblStat_2
            lbl_stat_3.Text = frmEmailSend_LblStat_3
            lbl_stat_4.Text = frmEmailSend_LblStat_4
            lbl_stat_5.Text = frmEmailSend_LblStat_5

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500656003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_nr_total)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_nr_ok)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_nr_error)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_email_recipient)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_email_sender)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_counter)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500656004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Must be True before the first ReportProgress call, otherwise ReportProgress throws
            ' InvalidOperationException.
            bw_main.WorkerReportsProgress = True
            m_bw_ErrMess = ""
            ' A null recipient array throws here, and the outer catch leaves only that exception's
            ' message in m_bw_ErrMess.
            cntr_ALL = v_ToAddresses.Length
            cntr_OK = 0
            cntr_ERRORS = 0

            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_OK = 0
            oRes.Main_Counter_ERROR = 0

            oRes.Main_Counter_MAX = v_ToAddresses.Length

            oRes.Title_NAME = frmEmailSend_LblMain_CREATING_REPORT
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            Dim curDirectory As String = mod_filesystem_temp_folder_CREATE_CURRENT_TEMP_DIRECTORY()

            ' Plain concatenation, so the temp-directory string has to end with a path separator
            ' for the file to land inside it.
            AttachmentPath = curDirectory & v_FileName_PDF

            ' The LocalReport is disposed once the PDF is written; the attachment below is added
            ' by file path afterwards.
            Using localReport As LocalReport = New LocalReport

                Call CreateLocalReport(localReport, v_PrintObj, v_PrintIndex)

                Dim oRestPrint As New cls_rest_REPORT_TO_PDF

                Call oRestPrint.PrintReport(localReport, AttachmentPath)
            End Using
            ' Attached once before the loop, so every recipient gets the same PDF.
            Call v_EmailObj.Add_Attachment(AttachmentPath)

            oRes.Title_NAME = frmEmailSend_LblMain_SEND_EMAIL
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            For Each EmailStr As String In v_ToAddresses
                ' The per-recipient try lets one failed send be counted and logged without
                ' stopping the remaining addresses.
                Try
                    oRes.Main_Counter_CURRENT += 1
                    oRes.Main_NAME = EmailStr
                    oRes.Sub_NAME = v_EmailObj.v_From_Mail
                    bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

                    Call v_EmailObj.SendEmailMessage(EmailStr)
                    cntr_OK += 1
                    oRes.Main_Counter_OK += 1
                    bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                Catch ex As Exception
                    cntr_ERRORS += 1
                    oRes.Main_Counter_ERROR += 1
                    bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                    ' Appends one line per failed address, e.g. "address - message", so several
                    ' failures accumulate.
                    m_bw_ErrMess &= oRes.Main_NAME & " - " & ex.Message & vbNewLine
                End Try
                ' Waits 100 ms after every address, successful or not; ten recipients add about
                ' one second.
                Thread.Sleep(100)
            Next EmailStr

        Catch ex As Exception
            ' Replaces any per-recipient lines collected so far with this single message.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            ' This local shadows the form-level oRes and reads the separate object passed as
            ' UserState.
            Dim oRes As cls_rest_PROGRESS_INFO
            oRes = e.UserState

            ' Each label is rewritten and force-repainted only when its text actually changed.
            If oRes.Title_NAME <> lbl_main.Text Then
                lbl_main.Text = oRes.Title_NAME
                lbl_main.Refresh()
            End If

            If oRes.Sub_NAME <> lbl_email_sender.Text Then
                lbl_email_sender.Text = oRes.Sub_NAME
                lbl_email_sender.Refresh()
            End If

            If oRes.Main_NAME <> lbl_email_recipient.Text Then
                lbl_email_recipient.Text = oRes.Main_NAME
                lbl_email_recipient.Refresh()
            End If

            If lbl_nr_total.Text <> oRes.Main_Counter_MAX.ToString Then
                lbl_nr_total.Text = oRes.Main_Counter_MAX.ToString
                lbl_nr_total.Refresh()
            End If

            If lbl_nr_ok.Text <> oRes.Main_Counter_OK.ToString Then
                lbl_nr_ok.Text = oRes.Main_Counter_OK.ToString
                lbl_nr_ok.Refresh()
            End If

            If lbl_nr_error.Text <> oRes.Main_Counter_ERROR.ToString Then
                lbl_nr_error.Text = oRes.Main_Counter_ERROR.ToString
                lbl_nr_error.Refresh()
            End If

            ' The Integer is used as a Boolean: any non-zero maximum shows e.g. "2/3" after the
            ' second of three recipients; zero shows an empty counter.
            If oRes.Main_Counter_MAX Then
                lbl_counter.Text = oRes.Main_Counter_CURRENT & "/" & oRes.Main_Counter_MAX
            Else
                lbl_counter.Text = ""
            End If
            lbl_counter.Refresh()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500656005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' Must be set before DialogResult: assigning DialogResult closes a dialog-shown form,
            ' and FormClosing would cancel that close while the flag is still False.
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500656006" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
