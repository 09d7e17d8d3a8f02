' Fills the database from prepared DataTables on the BackgroundWorker bw_main and shows the
' progress in this form and in the parent's log. DoWork first calls FILL_ALL_DATATABLES. It then
' calls the INSERT_Dtable_ functions in a fixed order; each inserts its table row by row through
' cls_db and writes the returned key back into the row. Every step reports through the shared oRes
' object: a section start carries ProgressMAINMessage, and each row carries its item, its counter
' and any error text. ProgressChanged turns these reports into labels, the progress bar, log lines
' and the ErrorNr count. RunWorkerCompleted then uses IsCanceled and ErrorNr to write the final
' banner and set DialogResult.
Partial Public Class frm_TestPodaci_BAZA_FULL
    Inherits System.Windows.Forms.Form

    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork

        Try

            ' ReportProgress throws when this flag is off, so it is switched on before the first
            ' report below.
            bw_main.WorkerReportsProgress = True

            ' FormCloseOK stays False for the whole run and is set back to True only in
            ' RunWorkerCompleted.
            FormCloseOK = False

            ' Run state is reset here, so a repeated run starts with no cancellation and an error
            ' count of zero.
            IsCanceled = False

            ErrorNr = 0

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            ' With Counter_MAX at 0, this first report shows 0/0 and an empty bar while the tables
            ' are being filled.
            oRes.Counter_MAX = 0
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            ' The tables are filled before any insert, because each INSERT function below reads
            ' its Dtable_ and writes the new keys back into it.
            FILL_ALL_DATATABLES()

            ' Sections run in this fixed order, and MainProgressCheck relies on it: each section's
            ' header dims the label of the section called just before it. A True result means the
            ' section found IsCanceled set before a row, and the remaining sections are then
            ' skipped. Row errors never stop the run; they only raise ErrorNr.
            If INSERT_Dtable_KASE() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_GRUPE_PDV() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_GRUPE_ARTIKALA() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_GRUPE_TOUCH_SCREEN() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_MJESTA_OTPREME() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_DJELATNICI() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_TVRTKE() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_DOBAVLJACI() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_NARUCITELJI() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            ' By this point, every GRUPE_PDV, GRUPE_ARTIKALA and GRUPE_TOUCH_SCREEN row that was
            ' inserted without error already holds its new key in gpdv_id_pk, ga_id_pk or
            ' gt_id_pk.
            If INSERT_Dtable_ARTIKLI() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub

            If INSERT_Dtable_POCETNO_STANJE() Then IsCanceled = True
            If IsCanceled = True Then Exit Sub


        Catch ex As Exception
            ' An exception here skips all remaining sections. It is reported like a row error, so
            ' ProgressChanged adds it to ErrorNr and completion does not show success.
            oRes.ErrorString = ex.Message
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread once for each ReportProgress call. Every call in this file passes 0 as
    ''' the percentage, so all values are taken from the UserState object instead.
    ''' </summary>
    Private Sub bw_main_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try

            Dim custState As cls_temp_progress = e.UserState

            Dim procentDbl As Double

            ' A section with no rows reports Counter_MAX 0, so the division is skipped and the bar
            ' shows 0. Otherwise, 3 of 8 rows gives 37.5, which CInt rounds to 38. Anything above
            ' 100 is capped at 100.
            If custState.Counter_MAX <> 0 Then
                procentDbl = 100 * custState.Counter_Curent / custState.Counter_MAX
                If procentDbl > 100 Then procentDbl = 100
            Else
                procentDbl = 0
            End If

            ' Only section-start reports carry a header. Row reports leave it empty, so the header
            ' label keeps showing the current section.
            If custState.ProgressMAINMessage <> "" Then
                lbl_progress_header.Text = custState.ProgressMAINMessage
            End If

            lbl_progress_main.Text = custState.Curent_Item

            ' Shows the 1-based row counter against the row count, for example 3/8.
            lbl_progress_percent.Text = custState.Counter_Curent & "/" & custState.Counter_MAX
            ProgressBarMain.Value = CInt(procentDbl)

            ' Recolours the section labels; an empty header leaves them unchanged.
            MainProgressCheck(custState.ProgressMAINMessage)

            ' Refresh repaints each label at once instead of waiting for the next paint cycle.
            lbl_progress_header.Refresh()
            lbl_progress_main.Refresh()
            lbl_progress_percent.Refresh()

            ' A section start is written to the parent's log as a three-line banner.
            If custState.ProgressMAINMessage <> "" Then
                Dim STR As String = ""
                STR = "----------------------------------------------------------" & vbNewLine
                STR &= "--------- " & custState.ProgressMAINMessage & vbNewLine
                STR &= "----------------------------------------------------------"
                Frm_Parent.InsertLogMessage(STR)
            End If
            ' Each report with error text counts as one error, whether it came from a row or from
            ' the Catch in DoWork. The item name from ProgressMessage is logged together with the
            ' message. The INSERT functions clear ErrorString before every row and every header,
            ' so one failure is counted once.
            If custState.ErrorString <> "" Then
                ErrorNr += 1
                Dim STR As String = "--------- " & custState.ProgressMessage & vbNewLine
                STR &= "     " & custState.ErrorString
                Frm_Parent.InsertLogMessage(STR)
            Else
                ' Successful row reports log only the item name. Section-start reports have an
                ' empty ProgressMessage and add nothing here.
                If custState.ProgressMessage <> "" Then
                    Frm_Parent.InsertLogMessage("----- " & custState.ProgressMessage)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after DoWork returns, also when DoWork left through its Catch. IsCanceled chooses
    ''' between the finished and the interrupted banner, and ErrorNr chooses between the success and
    ''' the failure banner.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted

        Try

            FormCloseOK = True

            If IsCanceled = False Then
                If ErrorNr = 0 Then
                    Dim StrH As String = ""
                    StrH &= "**********************************************************" & vbNewLine
                    StrH &= "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA USPJEŠNO ZAVRŠENO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                    StrH &= "**********************************************************" & vbNewLine
                    Frm_Parent.InsertLogMessage(StrH)
                    ' When the form is shown modally, setting DialogResult closes it.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else

                    Dim StrH As String = ""

                    StrH &= "**********************************************************" & vbNewLine
                    StrH &= "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA NIJE USPJEŠNO ZAVRŠENO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                    StrH &= "***********    Broj grešaka " & ErrorNr & vbNewLine
                    StrH &= "**********************************************************" & vbNewLine
                    Frm_Parent.InsertLogMessage(StrH)

                    ' Errors do not change the result: a finished run returns OK either way, and
                    ' only the logged banner and error count differ.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Else

                Dim StrH As String = ""

                StrH &= "**********************************************************" & vbNewLine
                StrH &= "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA JE PREKINUTO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                StrH &= "***********    Broj grešaka " & ErrorNr & vbNewLine
                StrH &= "**********************************************************" & vbNewLine
                Frm_Parent.InsertLogMessage(StrH)

                ' Abort is returned only when a section stopped on IsCanceled. An exception caught
                ' in DoWork does not set IsCanceled, so that case ends in one of the branches
                ' above.
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Highlights the section named by a header string: its label gets foreColor_ACTIVE, and the
    ''' label of the section DoWork runs just before it gets foreColor_DISABLED. Stepping through
    ''' the sections in DoWork's order therefore keeps one label active at a time. The
    ''' POCETNO_STANJE label stays active after the run ends.
    ''' </summary>
    Sub MainProgressCheck(ByVal inString As String)

        Try

            ' Row reports pass an empty header, so they return here without touching the colours.
            If inString = "" Then Exit Sub

            ' A string that matches no str_progress_ constant falls through with no change.
            Select Case inString

                Case str_progress_KASE
                    lbl_stat_KASE.ForeColor = foreColor_ACTIVE

                Case str_progress_GRUPE_PDV
                    lbl_stat_KASE.ForeColor = foreColor_DISABLED
                    lbl_stat_GRUPE_PDV.ForeColor = foreColor_ACTIVE

                Case str_progress_GRUPE_ARTIKALA
                    lbl_stat_GRUPE_PDV.ForeColor = foreColor_DISABLED
                    lbl_stat_GRUPE_ARTIKALA.ForeColor = foreColor_ACTIVE

                Case str_progress_GRUPE_TOUCH_SCREEN
                    lbl_stat_GRUPE_ARTIKALA.ForeColor = foreColor_DISABLED
                    lbl_stat_GRUPE_TOUCH.ForeColor = foreColor_ACTIVE

                ' The MJESTA_OTPREME header lights lbl_stat_UDALJENE_LOK, and NARUCITELJI below
                ' lights lbl_stat_OSOBE, so these label names differ from their section names.
                Case str_progress_GRUPE_MJ_OTPREME
                    lbl_stat_GRUPE_TOUCH.ForeColor = foreColor_DISABLED
                    lbl_stat_UDALJENE_LOK.ForeColor = foreColor_ACTIVE

                Case str_progress_DJELATNICI
                    lbl_stat_UDALJENE_LOK.ForeColor = foreColor_DISABLED
                    lbl_stat_DJELATNICI.ForeColor = foreColor_ACTIVE

                Case str_progress_TVRTKE
                    lbl_stat_DJELATNICI.ForeColor = foreColor_DISABLED
                    lbl_stat_TVRTKE.ForeColor = foreColor_ACTIVE

                Case str_progress_DOBAVLJACI
                    lbl_stat_TVRTKE.ForeColor = foreColor_DISABLED
                    lbl_stat_DOBAVLJACI.ForeColor = foreColor_ACTIVE


                Case str_progress_NARUCITELJI
                    lbl_stat_DOBAVLJACI.ForeColor = foreColor_DISABLED
                    lbl_stat_OSOBE.ForeColor = foreColor_ACTIVE

                Case str_progress_ARTIKLI
                    lbl_stat_OSOBE.ForeColor = foreColor_DISABLED
                    lbl_stat_ARTIKLI.ForeColor = foreColor_ACTIVE

                Case str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI
                    lbl_stat_ARTIKLI.ForeColor = foreColor_DISABLED
                    lbl_stat_TOUCH_ARTIKLI.ForeColor = foreColor_ACTIVE

                Case str_progress_POCETNO_STANJE
                    lbl_stat_TOUCH_ARTIKLI.ForeColor = foreColor_DISABLED
                    lbl_stat_POCETNO_STANJE.ForeColor = foreColor_ACTIVE

            End Select


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts every row of Dtable_KASE through DBase_Insert_KASA and stores the returned key in
    ''' ks_id_pk. Returns True only when IsCanceled is found set before a row; a failing row is
    ''' reported and skipped. The INSERT functions after this one follow the same steps with their
    ''' own table, columns and header.
    ''' </summary>
    Function INSERT_Dtable_KASE() As Boolean
        Try
            ' One cls_db is created per section and used for all of its rows.
            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim loop_time As Integer = 0
            Dim max_loop As Integer = 0

            Dim LastPK As Integer = 0

            ' With an empty table, max_loop is 0 and the loop below runs no iterations, so only
            ' the header report with 0/0 is sent.
            max_loop = Dtable_KASE.Rows.Count

            oRes.Counter_MAX = max_loop
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_KASE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            ' The header report switches the label colours and writes the section banner to the
            ' log.
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            ' Cleared right after the header report, so the row reports that follow repeat neither
            ' the banner nor the colour switch.
            oRes.ProgressMAINMessage = ""

            For loop_time = 0 To max_loop - 1
                Try
                    ' Cancellation is checked only between rows, so a row that is already being
                    ' inserted is finished first.
                    If IsCanceled = True Then Return True

                    ' Clearing the error text first keeps an earlier row's failure from being
                    ' counted again in this row's report.
                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_KASE.Rows(loop_time).Item("ks_name")
                    ' The counter is 1-based, so the last of 8 rows reports 8/8 and fills the bar
                    ' to 100.
                    oRes.Counter_Curent = loop_time + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    ' The key returned by the insert is written back into the row, so ks_id_pk
                    ' holds the database key from this point on.
                    LastPK = oDBase.DBase_Insert_KASA(Dtable_KASE.Rows(loop_time).Item("ks_name"), Dtable_KASE.Rows(loop_time).Item("ks_description"))
                    Dtable_KASE.Rows(loop_time).Item("ks_id_pk") = LastPK
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))

                    ' Each row waits ProgressWait_miliSec before the next, so a section takes at
                    ' least its row count times that wait.
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    ' A failing row is reported with its message, and the loop moves on; its
                    ' ks_id_pk is not updated. For example, if row 3 of 5 fails, rows 4 and 5 are
                    ' still inserted and ErrorNr rises by one.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            ' False means the loop went through all rows, with or without row errors.
            Return False

        Catch ex As Exception
            ' An error outside the row loop is only shown in a message box. The function then ends
            ' without a Return and yields False, so DoWork goes on to the next section and ErrorNr
            ' does not rise.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same steps as INSERT_Dtable_KASE, applied to Dtable_GRUPE_PDV. Each row passes gpdv_name,
    ''' gpdv_postotak, gpdv_type and gpdv_text_porezne_obveze, and the new key goes to gpdv_id_pk.
    ''' </summary>
    Function INSERT_Dtable_GRUPE_PDV() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim loop_time As Integer = 0
            Dim max_loop As Integer = 0

            Dim LastPK As Integer = 0

            max_loop = Dtable_GRUPE_PDV.Rows.Count

            oRes.Counter_MAX = max_loop
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_PDV
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For loop_time = 0 To max_loop - 1
                Try

                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_GRUPE_PDV.Rows(loop_time).Item("gpdv_name")
                    oRes.Counter_Curent = loop_time + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    ' Any exception from reading these four columns or from the insert lands in
                    ' the row Catch below, so the section goes on with the next row.
                    LastPK = oDBase.DBase_Insert_PDV_GRUPA(Dtable_GRUPE_PDV.Rows(loop_time).Item("gpdv_name"), Dtable_GRUPE_PDV.Rows(loop_time).Item("gpdv_postotak"), Dtable_GRUPE_PDV.Rows(loop_time).Item("gpdv_type"), Dtable_GRUPE_PDV.Rows(loop_time).Item("gpdv_text_porezne_obveze"))
                    Dtable_GRUPE_PDV.Rows(loop_time).Item("gpdv_id_pk") = LastPK
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Inserts the Dtable_GRUPE_ARTIKALA rows with ga_name and ga_order_index and writes each key
    ''' to ga_id_pk, in the same way as the sections before.
    ''' </summary>
    Function INSERT_Dtable_GRUPE_ARTIKALA() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim loop_time As Integer = 0
            Dim max_loop As Integer = 0

            Dim LastPK As Integer = 0

            max_loop = Dtable_GRUPE_ARTIKALA.Rows.Count

            oRes.Counter_MAX = max_loop
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_ARTIKALA
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For loop_time = 0 To max_loop - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_GRUPE_ARTIKALA.Rows(loop_time).Item("ga_name")
                    oRes.Counter_Curent = loop_time + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    LastPK = oDBase.DBase_Insert_GRUPA_ARTIKALA(Dtable_GRUPE_ARTIKALA.Rows(loop_time).Item("ga_name"), Dtable_GRUPE_ARTIKALA.Rows(loop_time).Item("ga_order_index"))
                    Dtable_GRUPE_ARTIKALA.Rows(loop_time).Item("ga_id_pk") = LastPK
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Inserts the Dtable_GRUPE_TOUCH_SCREEN rows with gt_name, gt_order_index and gt_color_index,
    ''' and stores each key in gt_id_pk.
    ''' </summary>
    Function INSERT_Dtable_GRUPE_TOUCH_SCREEN() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim loop_time As Integer = 0
            Dim max_loop As Integer = 0

            Dim LastPK As Integer = 0

            max_loop = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count

            oRes.Counter_MAX = max_loop
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_TOUCH_SCREEN
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For loop_time = 0 To max_loop - 1
                Try

                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_GRUPE_TOUCH_SCREEN.Rows(loop_time).Item("gt_name")
                    oRes.Counter_Curent = loop_time + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    LastPK = oDBase.DBase_Insert_TOUCH_SCREEN_GRUPA(Dtable_GRUPE_TOUCH_SCREEN.Rows(loop_time).Item("gt_name"), Dtable_GRUPE_TOUCH_SCREEN.Rows(loop_time).Item("gt_order_index"), Dtable_GRUPE_TOUCH_SCREEN.Rows(loop_time).Item("gt_color_index"))
                    Dtable_GRUPE_TOUCH_SCREEN.Rows(loop_time).Item("gt_id_pk") = LastPK
                    ' Unlike the other sections here, this loop has no Thread.Sleep, so its rows
                    ' follow each other without the ProgressWait_miliSec pause.
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Inserts the Dtable_MJESTA_OTPREME rows. mo_oznaka serves both as the displayed item and as
    ''' the first insert value, mo_note is passed second, and the key goes to mo_id_pk.
    ''' </summary>
    Function INSERT_Dtable_MJESTA_OTPREME() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim loop_time As Integer = 0
            Dim max_loop As Integer = 0

            Dim LastPK As Integer = 0

            max_loop = Dtable_MJESTA_OTPREME.Rows.Count

            oRes.Counter_MAX = max_loop
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_MJ_OTPREME
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For loop_time = 0 To max_loop - 1
                Try

                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_MJESTA_OTPREME.Rows(loop_time).Item("mo_oznaka")
                    oRes.Counter_Curent = loop_time + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    LastPK = oDBase.DBase_Insert_MJESTA_OTPREME(Dtable_MJESTA_OTPREME.Rows(loop_time).Item("mo_oznaka"), Dtable_MJESTA_OTPREME.Rows(loop_time).Item("mo_note"))
                    Dtable_MJESTA_OTPREME.Rows(loop_time).Item("mo_id_pk") = LastPK
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))

                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Inserts the Dtable_DJELATNICI rows and stores each key in dj_id_pk.
    ''' </summary>
    Function INSERT_Dtable_DJELATNICI() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim loop_time As Integer = 0
            Dim max_loop As Integer = 0

            Dim LastPK As Integer = 0

            max_loop = Dtable_DJELATNICI.Rows.Count

            oRes.Counter_MAX = max_loop
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_DJELATNICI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For loop_time = 0 To max_loop - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_DJELATNICI.Rows(loop_time).Item("dj_name")
                    oRes.Counter_Curent = loop_time + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    ' The whole DataRow goes to DBase_Insert_DJELATNIK, so that method decides
                    ' which columns are read; dj_name is used here only for the progress display.
                    LastPK = oDBase.DBase_Insert_DJELATNIK(Dtable_DJELATNICI.Rows(loop_time))
                    Dtable_DJELATNICI.Rows(loop_time).Item("dj_id_pk") = LastPK
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))

                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Inserts the Dtable_TVRTKE rows by passing each DataRow to DBase_Insert_TVRTKE. It shows
    ''' tv_ime as the current item and stores the key in tv_id_pk.
    ''' </summary>
    Function INSERT_Dtable_TVRTKE() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim loop_time As Integer = 0
            Dim max_loop As Integer = 0

            Dim LastPK As Integer = 0

            max_loop = Dtable_TVRTKE.Rows.Count

            oRes.Counter_MAX = max_loop
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_TVRTKE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For loop_time = 0 To max_loop - 1
                Try
                    If IsCanceled = True Then Return True

                    oRes.ErrorString = ""
                    ' If reading tv_ime throws, the error report still carries the previous row's
                    ' name and counter, because both are set after this line.
                    oRes.Curent_Item = Dtable_TVRTKE.Rows(loop_time).Item("tv_ime")
                    oRes.Counter_Curent = loop_time + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    LastPK = oDBase.DBase_Insert_TVRTKE(Dtable_TVRTKE.Rows(loop_time))
                    Dtable_TVRTKE.Rows(loop_time).Item("tv_id_pk") = LastPK
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))

                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            ' The completion banner is written only after DoWork returns from all sections or
            ' stops on cancellation.
            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


End Class
