' Builds fixed sample tables for notes, note-to-article links, order courses and shifts, and runs
' a background worker that fills the form's tables and inserts them into the database one group
' after another. bw_main_DoWork resets the shared FormCloseOK, IsCanceled and ErrorNr fields,
' sends an empty progress report, calls FILL_ALL_DATATABLES, then calls each INSERT_Dtable_ step
' in a fixed order and stops as soon as one returns True. Progress travels as cls_temp_progress
' objects to bw_main_ProgressChanged, which updates the labels and bar, writes to the parent
' form's log and counts reported errors. bw_main_RunWorkerCompleted reads IsCanceled and ErrorNr
' to log the outcome and set DialogResult.
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
  Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Returns twelve note rows keyed by SIMU_ID 4001 to 4012, each with -1 in nr_id_pk. The SIMU_ID
  ''' values are the ones Get_Napomene_Artikli_DataTable uses in its napomena_id column, so changing
  ''' an id here means changing it there too.
  ''' </summary>
  Function Get_Napomene_DataTable() As DataTable
    Dim DT As New DataTable
    ' System.Type.GetType with the full type name gives the column its .NET type, so Rows.Add
    ' values must convert to Int32, Int32 and String in this order.
    DT.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
    DT.Columns.Add("nr_id_pk", System.Type.GetType("System.Int32"))   'nr_id_pk
    DT.Columns.Add("nr_napomena", System.Type.GetType("System.String"))   'nr_napomena


    DT.Rows.Add(4001, -1, "Duži esspresso")
    DT.Rows.Add(4002, -1, "Kraći esspresso")
    DT.Rows.Add(4003, -1, "Hladno mlijeko")
    DT.Rows.Add(4004, -1, "Toplo mlijeko")
    DT.Rows.Add(4005, -1, "Manje hladnog mlijeka")
    DT.Rows.Add(4006, -1, "Manje toplog mlijeka")
    DT.Rows.Add(4007, -1, "Više hladnog mlijeka")
    DT.Rows.Add(4008, -1, "Više toplog mlijeka")
    DT.Rows.Add(4009, -1, "Više šlaga")
    DT.Rows.Add(4010, -1, "Manje šlaga")
    DT.Rows.Add(4011, -1, "Manje pečen")
    DT.Rows.Add(4012, -1, "Više pečen")

    Return DT
  End Function

  ''' <summary>
  ''' Returns link rows pairing an artikal_id with a napomena_id from Get_Napomene_DataTable. Only
  ''' the pairs listed here exist. Article 1002 appears in two blocks and ends with eight notes
  ''' (4001, 4002 and 4003 to 4008). Articles 7100 to 7121 each get 4011 and 4012, which is 22 × 2 =
  ''' 44 rows, so with the 22 rows above the table holds 66 rows. The table has no key and does not
  ''' check for duplicate pairs.
  ''' </summary>
  Function Get_Napomene_Artikli_DataTable() As DataTable
    Dim DT As New DataTable
    DT.Columns.Add("artikal_id", System.Type.GetType("System.Int32"))   'artikal_id
    DT.Columns.Add("napomena_id", System.Type.GetType("System.Int32"))   'napomena_id

    DT.Rows.Add(1002, 4001)
    DT.Rows.Add(1002, 4002)

    DT.Rows.Add(1001, 4003)
    DT.Rows.Add(1001, 4004)
    DT.Rows.Add(1001, 4005)
    DT.Rows.Add(1001, 4006)
    DT.Rows.Add(1001, 4007)
    DT.Rows.Add(1001, 4008)

    DT.Rows.Add(1002, 4003)
    DT.Rows.Add(1002, 4004)
    DT.Rows.Add(1002, 4005)
    DT.Rows.Add(1002, 4006)
    DT.Rows.Add(1002, 4007)
    DT.Rows.Add(1002, 4008)

    DT.Rows.Add(1003, 4009)
    DT.Rows.Add(1003, 4010)

    DT.Rows.Add(1004, 4009)
    DT.Rows.Add(1004, 4010)

    DT.Rows.Add(1023, 4001)
    DT.Rows.Add(1023, 4002)

    DT.Rows.Add(1024, 4001)
    DT.Rows.Add(1024, 4002)

    'pekara
    DT.Rows.Add(7100, 4011)
    DT.Rows.Add(7100, 4012)

    DT.Rows.Add(7101, 4011)
    DT.Rows.Add(7101, 4012)

    DT.Rows.Add(7102, 4011)
    DT.Rows.Add(7102, 4012)

    DT.Rows.Add(7103, 4011)
    DT.Rows.Add(7103, 4012)

    DT.Rows.Add(7104, 4011)
    DT.Rows.Add(7104, 4012)

    DT.Rows.Add(7105, 4011)
    DT.Rows.Add(7105, 4012)

    DT.Rows.Add(7106, 4011)
    DT.Rows.Add(7106, 4012)

    DT.Rows.Add(7107, 4011)
    DT.Rows.Add(7107, 4012)

    DT.Rows.Add(7108, 4011)
    DT.Rows.Add(7108, 4012)

    DT.Rows.Add(7109, 4011)
    DT.Rows.Add(7109, 4012)

    DT.Rows.Add(7110, 4011)
    DT.Rows.Add(7110, 4012)

    DT.Rows.Add(7111, 4011)
    DT.Rows.Add(7111, 4012)

    DT.Rows.Add(7112, 4011)
    DT.Rows.Add(7112, 4012)

    DT.Rows.Add(7113, 4011)
    DT.Rows.Add(7113, 4012)

    DT.Rows.Add(7114, 4011)
    DT.Rows.Add(7114, 4012)

    DT.Rows.Add(7115, 4011)
    DT.Rows.Add(7115, 4012)

    DT.Rows.Add(7116, 4011)
    DT.Rows.Add(7116, 4012)

    DT.Rows.Add(7117, 4011)
    DT.Rows.Add(7117, 4012)

    DT.Rows.Add(7118, 4011)
    DT.Rows.Add(7118, 4012)

    DT.Rows.Add(7119, 4011)
    DT.Rows.Add(7119, 4012)

    DT.Rows.Add(7120, 4011)
    DT.Rows.Add(7120, 4012)

    DT.Rows.Add(7121, 4011)
    DT.Rows.Add(7121, 4012)

    Return DT
  End Function

  ''' <summary>
  ''' Returns five course rows with ns_priority 1 to 5 in list order. Each has a one-letter short
  ''' name, and all five letters differ ("Glavno jelo 2" uses "L" because "G" is taken).
  ''' </summary>
  Function Get_NarudzbeSlijedovi_DataTable() As DataTable
    Dim DT As New DataTable
    DT.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
    DT.Columns.Add("ns_id_pk", System.Type.GetType("System.Int32"))
    DT.Columns.Add("ns_priority", System.Type.GetType("System.Int32"))
    DT.Columns.Add("ns_naziv_long", System.Type.GetType("System.String"))
    DT.Columns.Add("ns_naziv_short", System.Type.GetType("System.String"))


    DT.Rows.Add(4401, -1, 1, "Aperitiv", "A")
    DT.Rows.Add(4402, -1, 2, "Predjelo", "P")
    DT.Rows.Add(4403, -1, 3, "Glavno jelo 1", "G")
    DT.Rows.Add(4404, -1, 4, "Glavno jelo 2", "L")
    DT.Rows.Add(4405, -1, 5, "Desert", "D")

    Return DT
  End Function

  ''' <summary>
  ''' Returns three shift rows whose start and end are DateTime values, all built on the same date,
  ''' 1 January 2000. The first shift ends at 12:00, where the second starts. The second ends at
  ''' 19:00, where the third starts.
  ''' </summary>
  Function Get_Smjene_DataTable() As DataTable
    Dim DT As New DataTable
    DT.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))
    DT.Columns.Add("sm_id_pk", System.Type.GetType("System.Int32"))
    DT.Columns.Add("sm_name", System.Type.GetType("System.String"))
    DT.Columns.Add("sm_start", System.Type.GetType("System.DateTime"))
    DT.Columns.Add("sm_end", System.Type.GetType("System.DateTime"))


    DT.Rows.Add(5600, -1, "PRVA SMJENA", New DateTime(2000, 1, 1, 6, 0, 0), New DateTime(2000, 1, 1, 12, 0, 0))
    DT.Rows.Add(5601, -1, "DRUGA SMJENA", New DateTime(2000, 1, 1, 12, 0, 0), New DateTime(2000, 1, 1, 19, 0, 0))
    DT.Rows.Add(5602, -1, "TREĆA SMJENA", New DateTime(2000, 1, 1, 19, 0, 0), New DateTime(2000, 1, 1, 1, 0, 0))

    Return DT
  End Function

  ''' <summary>
  ''' Runs on the worker thread. Its exceptions are caught here rather than passed to
  ''' RunWorkerCompleted through e.Error, so the catch block must raise ErrorNr itself for the
  ''' completion log to show a failure.
  ''' </summary>
  Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
    Try
      ' ReportProgress throws if WorkerReportsProgress is False, so it is set before the first
      ' report below.
      bw_main.WorkerReportsProgress = True
      Me.FormCloseOK = False
      Me.IsCanceled = False
      Me.ErrorNr = 0

      Dim oDBt = New cls_db(var_Pub_DB_Settings)

      ' oRes is the form's shared progress object, not a local. It is zeroed so the first report
      ' shows 0/0 and an empty bar.
      oRes.Counter_MAX = 0
      oRes.Counter_Curent = 0
      oRes.Curent_Item = ""
      oRes.ProgressMAINMessage = ""
      ' Each report wraps oRes in a new cls_temp_progress, so ProgressChanged reads that object
      ' and not the field the insert steps keep updating.
      bw_main.ReportProgress(0, New cls_temp_progress(oRes))

      FILL_ALL_DATATABLES()

      ' Each step returns True to stop the run. The result goes into IsCanceled, so
      ' RunWorkerCompleted sees the stop and sets DialogResult.Abort. Later steps then never run.
      ' The order runs from basic groups to articles, raw materials, norms and links, so rows are
      ' inserted after the rows they refer to; for example, NAPOMENE and ARTIKLI both come before
      ' NAPOMENE_ARTIKLI.
      IsCanceled = INSERT_Dtable_KASE()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_GRUPE_PDV()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_GRUPE_PNP()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_GRUPE_ARTIKALA()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_GRUPE_SIROVINA()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_GRUPE_TOUCH_SCREEN()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_MJESTA_IZDAVANJA()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_MJESTA_OTPREME()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_TERASE()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_KONOBARI()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_TVRTKE()
      If IsCanceled = True Then Exit Sub


      IsCanceled = INSERT_Dtable_DOBAVLJACI()
      If IsCanceled = True Then Exit Sub

      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_NARUCITELJI()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_STOLOVI()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_ARTIKLI()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_SIROVINE()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_NORMATIVI()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_NAPOMENE()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_NAPOMENE_ARTIKLI()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_NARUDZBE_SLIJEDOVI()
      If IsCanceled = True Then Exit Sub

      IsCanceled = INSERT_Dtable_SMJENE()
      If IsCanceled = True Then Exit Sub


    Catch ex As Exception
      ' The error is counted in ErrorNr, which makes RunWorkerCompleted log an unsuccessful run
      ' with the error count instead of a success.
      Me.ErrorNr = Me.ErrorNr + 1
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Runs on the UI thread, so the controls can be updated directly. The local oRes hides the form
  ''' field of the same name and holds the snapshot sent with the report.
  ''' </summary>
  Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
    Try


      Dim oRes As cls_temp_progress = e.UserState
      Dim ProgressPercent As Double

      ' When Counter_MAX is zero the bar shows 0 rather than dividing by zero. The result is
      ' capped at 100 to stay within the bar's range. Example: 3 of 8 gives 37.5, which becomes 38
      ' when assigned to the Integer Value.
      If oRes.Counter_MAX <> 0 Then
        ProgressPercent = (100 * oRes.Counter_Curent) / oRes.Counter_MAX
        If ProgressPercent > 100 Then ProgressPercent = 100
      Else
        ProgressPercent = 0
      End If

      ' The header changes only when a report carries a main message, so item-level reports keep
      ' the last section title on screen.
      If oRes.ProgressMAINMessage <> "" Then
        lbl_progress_header.Text = oRes.ProgressMAINMessage
      End If
      lbl_progress_main.Text = oRes.Curent_Item
      lbl_progress_percent.Text = oRes.Counter_Curent.ToString + "/" + oRes.Counter_MAX.ToString
      ProgressBarMain.Value = ProgressPercent

      MainProgressCheck(oRes.ProgressMAINMessage)

      ' Refresh repaints the labels at once instead of waiting for the next paint message.
      lbl_progress_header.Refresh()
      lbl_progress_main.Refresh()
      lbl_progress_percent.Refresh()

      ' A non-empty main message marks a new section and is written to the parent form's log
      ' between dashed lines.
      If oRes.ProgressMAINMessage <> "" Then
        Dim logString As String = "----------------------------------------------------------" + vbCrLf
        logString = logString + "--------- " + oRes.ProgressMAINMessage + vbCrLf
        logString = logString + "----------------------------------------------------------"
        Frm_Parent.InsertLogMessage(logString)
      End If

      ' A report with ErrorString adds to ErrorNr here on the UI thread as well. It is logged with
      ' its ProgressMessage, and a plain ProgressMessage is logged only when there is no error.
      If oRes.ErrorString <> "" Then
        Me.ErrorNr = Me.ErrorNr + 1
        Dim logString As String = "--------- " + oRes.ProgressMessage + vbCrLf
        logString = logString + "     " + oRes.ErrorString
        Frm_Parent.InsertLogMessage(logString)
      Else
        If oRes.ProgressMessage <> "" Then
          Frm_Parent.InsertLogMessage("----- " + oRes.ProgressMessage)
        End If
      End If

    Catch ex As Exception
      MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Sets FormCloseOK to True and chooses the result. A stopped run gives Abort. A finished run
  ''' gives OK both with and without errors, and only the log text shows the error count.
  ''' </summary>
  Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
    Try
      Me.FormCloseOK = True
      If Me.IsCanceled = False Then
        If Me.ErrorNr = 0 Then

          Dim logString As String = ""
          logString = logString + "**********************************************************" + vbCrLf
          ' The timestamp uses day.month.year and 24-hour time, for example 05.03.2024 14:07:09.
          logString = logString + "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA USPJEŠNO ZAVRŠENO " + Now.ToString("dd.MM.yyyy HH:mm:ss") + vbCrLf
          logString = logString + "**********************************************************" + vbCrLf
          Frm_Parent.InsertLogMessage(logString)

          Me.DialogResult = DialogResult.OK
        Else

          Dim logString As String = ""
          logString = logString + "**********************************************************" + vbCrLf
          logString = logString + "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA NIJE USPJEŠNO ZAVRŠENO " + Now.ToString("dd.MM.yyyy HH:mm:ss") + vbCrLf
          logString = logString + "***********    Broj grešaka " + Me.ErrorNr.ToString + vbCrLf
          logString = logString + "**********************************************************" + vbCrLf
          Frm_Parent.InsertLogMessage(logString)

          Me.DialogResult = DialogResult.OK
        End If
      Else


        Dim logString As String = ""
        logString = logString + "**********************************************************" + vbCrLf
        logString = logString + "***********    AUTOMATSKO GENERIRANJE BAZE PODATAKA JE PREKINUTO " + Now.ToString("dd.MM.yyyy HH:mm:ss") + vbCrLf
        logString = logString + "***********    Broj grešaka " + Me.ErrorNr.ToString + vbCrLf
        logString = logString + "**********************************************************" + vbCrLf
        Frm_Parent.InsertLogMessage(logString)

        Me.DialogResult = DialogResult.Abort
      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

End Class
