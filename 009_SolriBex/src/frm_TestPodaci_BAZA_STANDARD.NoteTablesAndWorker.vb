' Builds an in-memory seed data set and runs the whole database fill on the bw_main background
' worker. Four DataTable factories return fixed rows for notes, note-to-article links, order
' sequences and shifts. DoWork resets the shared progress state, fills every table and calls the
' INSERT_Dtable_ steps in a fixed order, stopping at the first one that returns True.
' ProgressChanged turns each progress report into label, bar and parent-log updates and adds
' reported errors to ErrorNr. RunWorkerCompleted reads IsCanceled and ErrorNr to write the closing
' log block and set the form's DialogResult.
Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the note table: each row's SIMU_ID is the key that Get_Napomene_Artikli_DataTable
    ''' refers to through napomena_id, and nr_id_pk is -1 on every row.
    ''' </summary>
    Function Get_Napomene_DataTable() As DataTable

        Dim dtbl As New DataTable
        dtbl.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dtbl.Columns.Add("nr_id_pk", Type.GetType("System.Int32"))
        dtbl.Columns.Add("nr_napomena", Type.GetType("System.String"))

        ' SIMU_IDs run from 4001 to 4012 without gaps, so any napomena_id in the link table
        ' outside this range would match no note.
        dtbl.Rows.Add(4001, -1, "Duži esspresso")
        dtbl.Rows.Add(4002, -1, "Kraći esspresso")
        dtbl.Rows.Add(4003, -1, "Hladno mlijeko")
        dtbl.Rows.Add(4004, -1, "Toplo mlijeko")
        dtbl.Rows.Add(4005, -1, "Manje hladnog mlijeka")
        dtbl.Rows.Add(4006, -1, "Manje toplog mlijeka")
        dtbl.Rows.Add(4007, -1, "Više hladnog mlijeka")
        dtbl.Rows.Add(4008, -1, "Više toplog mlijeka")
        dtbl.Rows.Add(4009, -1, "Više šlaga")
        dtbl.Rows.Add(4010, -1, "Manje šlaga")
        dtbl.Rows.Add(4011, -1, "Manje pečen")
        dtbl.Rows.Add(4012, -1, "Više pečen")

        Return dtbl
    End Function

    ''' <summary>
    ''' Returns the many-to-many link between articles and notes, one row per allowed pairing, with
    ''' no duplicate pairs.
    ''' </summary>
    Function Get_Napomene_Artikli_DataTable() As DataTable

        Dim dtbl As New DataTable
        dtbl.Columns.Add("artikal_id", Type.GetType("System.Int32"))
        dtbl.Columns.Add("napomena_id", Type.GetType("System.Int32"))

        ' Each article gets either two or six notes: 1001 and 1002 get the six milk notes 4003 to
        ' 4008, while 1300 to 1321 each get only 4011 and 4012.
        dtbl.Rows.Add(1000, 4001)
        dtbl.Rows.Add(1000, 4002)
        dtbl.Rows.Add(1001, 4003)
        dtbl.Rows.Add(1001, 4004)
        dtbl.Rows.Add(1001, 4005)
        dtbl.Rows.Add(1001, 4006)
        dtbl.Rows.Add(1001, 4007)
        dtbl.Rows.Add(1001, 4008)
        dtbl.Rows.Add(1002, 4003)
        dtbl.Rows.Add(1002, 4004)
        dtbl.Rows.Add(1002, 4005)
        dtbl.Rows.Add(1002, 4006)
        dtbl.Rows.Add(1002, 4007)
        dtbl.Rows.Add(1002, 4008)
        dtbl.Rows.Add(1003, 4009)
        dtbl.Rows.Add(1003, 4010)
        dtbl.Rows.Add(1004, 4009)
        dtbl.Rows.Add(1004, 4010)
        dtbl.Rows.Add(1008, 4001)
        dtbl.Rows.Add(1008, 4002)
        dtbl.Rows.Add(1009, 4001)
        dtbl.Rows.Add(1009, 4002)
        dtbl.Rows.Add(1300, 4011)
        dtbl.Rows.Add(1300, 4012)
        dtbl.Rows.Add(1301, 4011)
        dtbl.Rows.Add(1301, 4012)
        dtbl.Rows.Add(1302, 4011)
        dtbl.Rows.Add(1302, 4012)
        dtbl.Rows.Add(1303, 4011)
        dtbl.Rows.Add(1303, 4012)
        dtbl.Rows.Add(1304, 4011)
        dtbl.Rows.Add(1304, 4012)
        dtbl.Rows.Add(1305, 4011)
        dtbl.Rows.Add(1305, 4012)
        dtbl.Rows.Add(1306, 4011)
        dtbl.Rows.Add(1306, 4012)
        dtbl.Rows.Add(1307, 4011)
        dtbl.Rows.Add(1307, 4012)
        dtbl.Rows.Add(1308, 4011)
        dtbl.Rows.Add(1308, 4012)
        dtbl.Rows.Add(1309, 4011)
        dtbl.Rows.Add(1309, 4012)
        dtbl.Rows.Add(1310, 4011)
        dtbl.Rows.Add(1310, 4012)
        dtbl.Rows.Add(1311, 4011)
        dtbl.Rows.Add(1311, 4012)
        dtbl.Rows.Add(1312, 4011)
        dtbl.Rows.Add(1312, 4012)
        dtbl.Rows.Add(1313, 4011)
        dtbl.Rows.Add(1313, 4012)
        dtbl.Rows.Add(1314, 4011)
        dtbl.Rows.Add(1314, 4012)
        dtbl.Rows.Add(1315, 4011)
        dtbl.Rows.Add(1315, 4012)
        dtbl.Rows.Add(1316, 4011)
        dtbl.Rows.Add(1316, 4012)
        dtbl.Rows.Add(1317, 4011)
        dtbl.Rows.Add(1317, 4012)
        dtbl.Rows.Add(1318, 4011)
        dtbl.Rows.Add(1318, 4012)
        dtbl.Rows.Add(1319, 4011)
        dtbl.Rows.Add(1319, 4012)
        dtbl.Rows.Add(1320, 4011)
        dtbl.Rows.Add(1320, 4012)
        dtbl.Rows.Add(1321, 4011)
        dtbl.Rows.Add(1321, 4012)

        Return dtbl
    End Function

    ''' <summary>
    ''' Returns the order-sequence table, where ns_priority gives the order (1 to 5) and
    ''' ns_naziv_short is a one-letter code that is unique across the rows.
    ''' </summary>
    Function Get_NarudzbeSlijedovi_DataTable() As DataTable

        Dim dtbl As New DataTable
        dtbl.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dtbl.Columns.Add("ns_id_pk", Type.GetType("System.Int32"))
        dtbl.Columns.Add("ns_priority", Type.GetType("System.Int32"))
        dtbl.Columns.Add("ns_naziv_long", Type.GetType("System.String"))
        dtbl.Columns.Add("ns_naziv_short", Type.GetType("System.String"))

        dtbl.Rows.Add(4401, -1, 1, "Aperitiv", "A")
        dtbl.Rows.Add(4402, -1, 2, "Predjelo", "P")
        dtbl.Rows.Add(4403, -1, 3, "Glavno jelo 1", "G")
        ' The short code is "L", not "G", so it does not clash with the previous row's code.
        dtbl.Rows.Add(4404, -1, 4, "Glavno jelo 2", "L")
        dtbl.Rows.Add(4405, -1, 5, "Desert", "D")

        Return dtbl
    End Function

    ''' <summary>
    ''' Returns the shift table; only the time of day differs between rows, because every DateTime
    ''' uses the same calendar day.
    ''' </summary>
    Function Get_Smjene_DataTable() As DataTable

        Dim dtbl As New DataTable
        dtbl.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dtbl.Columns.Add("sm_id_pk", Type.GetType("System.Int32"))
        dtbl.Columns.Add("sm_name", Type.GetType("System.String"))
        dtbl.Columns.Add("sm_start", Type.GetType("System.DateTime"))
        dtbl.Columns.Add("sm_end", Type.GetType("System.DateTime"))

        dtbl.Rows.Add(5600, -1, "PRVA SMJENA", New DateTime(2000, 1, 1, 6, 0, 0), New DateTime(2000, 1, 1, 12, 0, 0))
        dtbl.Rows.Add(5601, -1, "DRUGA SMJENA", New DateTime(2000, 1, 1, 12, 0, 0), New DateTime(2000, 1, 1, 19, 0, 0))
        ' This row's end time (01:00) is earlier than its start time (19:00), so any code that
        ' compares the two values as a plain interval will see a negative length.
        dtbl.Rows.Add(5602, -1, "TREĆA SMJENA", New DateTime(2000, 1, 1, 19, 0, 0), New DateTime(2000, 1, 1, 1, 0, 0))

        Return dtbl
    End Function

    ''' <summary>
    ''' Runs on the worker thread and inserts the tables in sequence; the flags reset here are read
    ''' later by RunWorkerCompleted.
    ''' </summary>
    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' This must be set before the first ReportProgress call; BackgroundWorker throws
            ' InvalidOperationException when reporting is not enabled.
            bw_main.WorkerReportsProgress = True
            FormCloseOK = False
            IsCanceled = False
            ErrorNr = 0

            Dim cdb As New cls_db(var_Pub_DB_Settings)

            ' Zeroing the counters sends a first report with Counter_MAX = 0, which
            ' ProgressChanged shows as 0 percent instead of dividing.
            oRes.Counter_MAX = 0
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            ' Every INSERT_Dtable_ call below runs after this single fill.
            FILL_ALL_DATATABLES()

            ' Each step's Boolean result overwrites IsCanceled, and a True result skips all later
            ' steps. For example, if INSERT_Dtable_STOLOVI returns True, no articles or later
            ' tables are inserted, and the run is logged as interrupted with DialogResult Abort.
            IsCanceled = INSERT_Dtable_KASE()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_GRUPE_PDV()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_GRUPE_PNP()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_GRUPE_ARTIKALA()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_GRUPE_SIROVINA()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_GRUPE_TOUCH_SCREEN()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_MJESTA_IZDAVANJA()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_MJESTA_OTPREME()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_TERASE()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_KONOBARI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_TVRTKE()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_DOBAVLJACI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_NARUCITELJI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_STOLOVI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_ARTIKLI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_SIROVINE()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_NORMATIVI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_NAPOMENE()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_NAPOMENE_ARTIKLI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_NARUDZBE_SLIJEDOVI()
            If IsCanceled Then Return
            IsCanceled = INSERT_Dtable_SMJENE()
            If IsCanceled Then Return

        Catch ex As Exception
            ' An exception leaves IsCanceled as it was, normally False, so completion reports a
            ' failed run instead of an interrupted one. For example, a throw inside
            ' INSERT_Dtable_ARTIKLI gives ErrorNr = 1, the "NIJE USPJEŠNO" block and DialogResult
            ' OK.
            ErrorNr += 1
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each ReportProgress call and reads the progress object passed as
    ''' UserState.
    ''' </summary>
    Private Sub bw_main_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            ' This local variable hides the form-level oRes that DoWork fills.
            Dim oRes As cls_temp_progress = e.UserState
            Dim pct As Double
            If oRes.Counter_MAX <> 0 Then
                ' Percentage of the current counter against the maximum. For example, 37 of 120
                ' gives 30.83, which CInt rounds to 31; values above 100 are capped so that the
                ' ProgressBar's Value stays in range.
                pct = (100 * oRes.Counter_Curent) / oRes.Counter_MAX
                If pct > 100 Then pct = 100
            Else
                pct = 0
            End If

            ' The header changes only when a report carries a main message, so it keeps showing
            ' the last section title while item reports come in.
            If oRes.ProgressMAINMessage <> "" Then
                lbl_progress_header.Text = oRes.ProgressMAINMessage
            End If

            lbl_progress_main.Text = oRes.Curent_Item
            lbl_progress_percent.Text = oRes.Counter_Curent & "/" & oRes.Counter_MAX

            ProgressBarMain.Value = CInt(pct)
            MainProgressCheck(oRes.ProgressMAINMessage)

            ' Refresh forces an immediate repaint so the labels update even while reports arrive
            ' in quick succession.
            lbl_progress_header.Refresh()
            lbl_progress_main.Refresh()
            lbl_progress_percent.Refresh()

            ' A main message also writes a dashed separator block to the parent's log, marking
            ' where a new section starts.
            If oRes.ProgressMAINMessage <> "" Then
                Dim poruka As String = "----------------------------------------------------------" & vbCrLf
                poruka &= "--------- " & oRes.ProgressMAINMessage & vbCrLf
                poruka &= "----------------------------------------------------------"
                Frm_Parent.InsertLogMessage(poruka)
            End If

            ' A reported error counts toward the same ErrorNr as exceptions in DoWork, so both
            ' kinds appear in the final "Broj grešaka" total. An error line takes the place of the
            ' plain progress line for that report.
            If oRes.ErrorString <> "" Then
                ErrorNr += 1
                Dim poruka As String = "--------- " & oRes.ProgressMessage & vbCrLf
                poruka &= "     " & oRes.ErrorString
                Frm_Parent.InsertLogMessage(poruka)
            ElseIf oRes.ProgressMessage <> "" Then
                Dim poruka As String = "----- " & oRes.ProgressMessage
                Frm_Parent.InsertLogMessage(poruka)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, whether it finished, stopped early or caught an
    ''' exception.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' This is set before any branch runs, so it is True once the worker has ended,
            ' whatever the outcome.
            FormCloseOK = True
            ' Three outcomes: not canceled with no errors, not canceled with errors (both give
            ' DialogResult OK), and canceled (gives Abort). Only a cancel changes the result the
            ' caller sees.
            If IsCanceled = False Then
                Dim poruka As String
                If ErrorNr = 0 Then
                    poruka = ""
                    poruka &= "**********************************************************" & vbCrLf
                    poruka &= "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA USPJEŠNO ZAVRŠENO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    poruka &= "**********************************************************" & vbCrLf
                    Frm_Parent.InsertLogMessage(poruka)
                    ' When the form is shown with ShowDialog, setting DialogResult closes it.
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Else
                    poruka = ""
                    poruka &= "**********************************************************" & vbCrLf
                    poruka &= "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA NIJE USPJEŠNO ZAVRŠENO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    poruka &= "***********    Broj grešaka " & ErrorNr & vbCrLf
                    poruka &= "**********************************************************" & vbCrLf
                    Frm_Parent.InsertLogMessage(poruka)
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            Else
                ' This branch is reached only when an insert step returned True; the error count
                ' is still logged because errors may have been reported before the stop.
                Dim poruka As String = ""
                poruka &= "**********************************************************" & vbCrLf
                poruka &= "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA JE PREKINUTO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                poruka &= "***********    Broj grešaka " & ErrorNr & vbCrLf
                poruka &= "**********************************************************" & vbCrLf
                Frm_Parent.InsertLogMessage(poruka)
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

End Class
