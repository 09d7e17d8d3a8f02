' Runs a list of SQL scripts against one database on a background worker while the form shows how
' many actions there are, how many are done and how many failed. The constructor styles and fills
' the labels and stores the settings and the script list. Load starts the worker, and DoWork
' executes each script in order, sending one report before the loop and one after each script.
' ProgressChanged counts those reports on the UI thread and collects error text into
' Error_Description_Full. RunWorkerCompleted then allows closing and sets DialogResult according
' to whether any error text was collected.
Imports Infragistics.Win

Public Class frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS

    ''' <summary>
    ''' Stays False until the worker finishes, so FormClosing refuses to close the form while
    ''' scripts are still running.
    ''' </summary>
    Dim FormCloseOK As Boolean = False
    ''' <summary>
    ''' Error holder reused for every script; each report sends a new object built from it rather
    ''' than this instance itself.
    ''' </summary>
    Dim oRes As New cls_rest_PROGRESS_INFO

    Private var_Cur_DBsettings As cls_settings_dbase
    Private Cur_Script_List As List(Of String)

    ''' <summary>
    ''' CounterMax holds the number of scripts; the other three count reports received, reports
    ''' without error text and reports with error text.
    ''' </summary>
    Dim CounterMax As Integer
    Dim CounterOK As Integer
    Dim CounterTOT As Integer
    Dim CounterErrors As Integer

    ''' <summary>
    ''' Collects each reported error text, separated by a blank line; it is public and stays empty
    ''' after a run without errors.
    ''' </summary>
    Public Error_Description_Full As String

    Public Sub New(ByVal in_Cur_DBsettings As cls_settings_dbase, _
                   ByVal in_script_List As List(Of String), _
                   ByVal in_Headline As String)
        Try

            InitializeComponent()

            Display_GUI()
            SetAllStaticStrings()

            'init some string
            CounterMax = 0
            CounterOK = 0
            CounterTOT = 0
            CounterErrors = 0
            Error_Description_Full = ""

            lbl_actions_nr.Text = "0"
            lbl_done_nr.Text = "0"
            lbl_errors_nr.Text = "0"
            UltraProgressBarMain.Value = 0

            lbl_db_name.Text = ""
            lbl_db_name.Text = in_Cur_DBsettings.DBase_DBASE_NAME

            lbl_headline.Text = in_Headline

            'DBASE
            var_Cur_DBsettings = in_Cur_DBsettings

            'LISTA SQL SCRIPTI
            Cur_Script_List = in_script_List

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3410000200" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_SQL_Execute_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Assigning a new instance to the WithEvents field re-attaches the Handles routines
            ' below to it before RunWorkerAsync starts DoWork.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3410000201" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_SQL_Execute_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If FormCloseOK = False Then e.Cancel = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3410000202" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try

            Me.Text = str_dbupdate_progress_Caption
            lbl_stat_1.Text = str_dbupdate_progress_LblStat_1
            lbl_stat_2.Text = str_dbupdate_progress_LblStat_2
            lbl_stat_3.Text = str_dbupdate_progress_LblStat_3
            lbl_stat_4.Text = str_dbupdate_progress_LblStat_4

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3410000203" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_ERROR(lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            SET_GUI_FORMS_LABEL_MAIN(lbl_db_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_actions_nr)
            SET_GUI_FORMS_LABEL_MAIN(lbl_done_nr)
            SET_GUI_FORMS_LABEL_ERROR(lbl_errors_nr)

            SET_GUI_FORMS_ULTRA_PROGRESSBAR(UltraProgressBarMain)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3410000204" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try

            System.Threading.Thread.Sleep(300)

            ' This must be set before the first ReportProgress call, because BackgroundWorker
            ' throws when progress is reported without it.
            Me.bw_main.WorkerReportsProgress = True

            'OBJEKT DBASE NA KOJOJ RADIMO
            Dim DBase = New cls_db_DATABASE(var_Cur_DBsettings)

            CounterMax = 0
            CounterOK = 0
            CounterTOT = 0
            CounterErrors = 0

            ' Because of this report before the loop, a run of N scripts produces N + 1 reports,
            ' and the UI handler's totals rely on that.
            Me.bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            CounterMax = Cur_Script_List.Count

            Dim sql_script As String
            For i = 0 To CounterMax - 1

                'RESET ERROR STRING
                oRes.Add_Error_Text = ""
                sql_script = Cur_Script_List.Item(i)

                Try
                    ' A failing script is caught here so the loop goes on with the next one; the
                    ' database name, message and script text go into oRes for the following
                    ' report.
                    DBase.DBase_EXECUTE_SQL_SCRIPT(sql_script)
                Catch ex As Exception
                    'DODAJ ERROR
                    oRes.Add_Error_Text = "DATABASE: " & var_Cur_DBsettings.DBase_DBASE_NAME & vbCrLf
                    oRes.Add_Error_Text = ex.Message & vbCrLf
                    oRes.Add_Error_Text = "SQL SCRIPT" & vbCrLf
                    oRes.Add_Error_Text = sql_script

                End Try

                ' A report is sent after every script, whether it succeeded or failed.
                Me.bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

                System.Threading.Thread.Sleep(5)
            Next

        Catch ex As Exception
            ' A failure outside the per-script catch, such as building the database object, ends
            ' the loop and leaves a message that makes the form return Cancel.
            Error_Description_Full = ex.Message
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try

            ' This local hides the field of the same name and holds the object sent with this
            ' report.
            Dim oRes As cls_rest_PROGRESS_INFO = e.UserState

            'UKUPNI BROJ UPIŠIVANJA PROGRESSA
            CounterTOT += 1

            'EVALUACIJA ERRORA
            If oRes.Add_Error_Text <> "" Then 'IMA GREŠAKA
                CounterErrors += 1
            Else 'NEMA GREŠAKA
                ' The first report comes before any script runs and carries no error text, so it
                ' is counted too; with 3 scripts that all succeed, the done label ends at 4.
                CounterOK += 1

                lbl_done_nr.Text = CStr(CounterOK)

                lbl_done_nr.Refresh()
            End If

            If lbl_errors_nr.Text <> CounterErrors Then
                lbl_errors_nr.Text = CStr(CounterErrors)
                lbl_errors_nr.Refresh()
            End If

            'UKUPAN BROJ FUNKCIJA
            If lbl_actions_nr.Text = "0" Then

                If CounterMax <> 0 Then
                    ' Shows N + 1 to match the number of reports, so 4 scripts show 5.
                    lbl_actions_nr.Text = CStr(CounterMax + 1)
                Else
                    lbl_actions_nr.Text = CStr(CounterMax)
                End If

                lbl_actions_nr.Refresh()
            End If

            'ERROR STRING
            If oRes.Add_Error_Text <> "" Then Error_Description_Full = Error_Description_Full & oRes.Add_Error_Text & vbCrLf & vbCrLf

            'PROGRESS POSTOTAK
            If CounterMax <> 0 Then
                ' Divides reports received by N + 1; with 4 scripts the bar moves through 20, 40,
                ' 60, 80 and ends at 100.
                UltraProgressBarMain.Value = CInt((100 * CounterTOT) / (CounterMax + 1))
            Else
                UltraProgressBarMain.Value = 0
            End If

            UltraProgressBarMain.Refresh()

            ' Handles pending window messages so the refreshed labels and bar repaint at once.
            Application.DoEvents()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3410000205" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try

            FormCloseOK = True

            If Error_Description_Full = "" Then
                ' Setting DialogResult closes a form shown with ShowDialog; the result is OK only
                ' when no error text was gathered and Cancel otherwise.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3410000206" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
