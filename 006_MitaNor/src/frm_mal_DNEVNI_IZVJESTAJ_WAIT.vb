' Pushes a table of daily sales rows into an external database on a background worker while this
' form shows progress. Load starts the worker. DoWork reads each row's fields, calls the insert,
' and reports a progress object after every row, whether it succeeded or failed. ProgressChanged
' updates the labels and the bar on the UI thread and forwards each object to the parent form's
' log. MainDTable, CurDay and Frm_Parent must be set before the form loads, and the form refuses
' to close until RunWorkerCompleted sets FormCloseOK and DialogResult.
Imports Infragistics.Win

Public Class frm_mal_DNEVNI_IZVJESTAJ_WAIT
    Public Frm_Parent As frm_mal_DNEVNI_IZVJESTAJ_MAIN
    Dim oRes As New cls_pub_PROGRESS
    Public m_bw_ErrMess As String = ""
    Dim ThreadWait_MiliSec As Integer = 100
    Public FormCloseOK As Boolean = False
    Dim ProgObj As New cls_pub_PROGRESS
    Public Cntr_ERR As Integer


    Public MainDTable As System.Data.DataTable
    Public CurDay As Date
    Private Sub frm_mal_DNEVNI_IZVJESTAJ_MAIN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lbl_Counter.Text = ""
            lbl_Current_Item.Text = ""
            ProgressBar_Main.Value = 0
            lbl_Current_Item_MAIN.Text = CurDay.ToString("dd.MM.yyyy")
            ' Assigning a new worker to bw_main attaches its Handles clauses to this instance. It
            ' starts at once, so MainDTable must already hold the rows.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frm_mal_DNEVNI_IZVJESTAJ_MAIN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Cancels every close attempt, such as the title-bar X, while the worker runs. Only
            ' RunWorkerCompleted sets the flag that lets the form close.
            If FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Must be True before the first ReportProgress call below, which throws if it is
            ' False.
            bw_main.WorkerReportsProgress = True
            ' One external-database object is created here and reused for every row's insert.
            Dim objEXT As New cls_pub_db_EXTERNAL(PubVar_settings_CONN_STRING_EXTERNAL)

            ProgObj.CurrentItem_MAIN = ""
            ProgObj.Counter_Errors = 0
            Cntr_ERR = 0

            Dim ITERATION As Integer
            Dim RecCount As Integer = MainDTable.Rows.Count


            ProgObj.CurrentItem = ""
            ProgObj.ErrorText = ""
            ProgObj.Counter_CURRENT = 0
            ProgObj.Counter_MAX = RecCount

            ' An initial report with Counter_CURRENT at 0 shows "0/N" before the first insert. For
            ' an empty table N is 0, so ProgressChanged blanks the counter and leaves the bar at
            ' 0.
            bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))

            Dim var_DAT As Date = Nothing
            Dim var_AR_NAZ As String = ""
            Dim var_AR_SIF As Integer = 0
            Dim var_NP_SORT As Integer = 0
            Dim var_GPDV_POSTOTAK As Integer = 0

            Dim var_CIJENA As Double = 0
            Dim var_KOLICINA As Double = 0
            Dim var_PDV As Double = 0
            Dim var_POVNAKNADA As Double = 0
            Dim var_TOTAL As Double = 0

            ' Each row has its own Try, so a failed read or insert is logged and the remaining
            ' rows are still processed.
            For ITERATION = 0 To RecCount - 1
                Try

                    var_AR_NAZ = ""
                    var_AR_SIF = 0
                    var_NP_SORT = 0
                    var_CIJENA = 0
                    var_KOLICINA = 0

                    var_DAT = DB_Database_To_App_GetDate(MainDTable.Rows(ITERATION).Item("rz_dan"))
                    var_AR_NAZ = DB_Database_To_App_GetText(MainDTable.Rows(ITERATION).Item("ar_naziv"))
                    var_AR_SIF = DB_Database_To_App_GetNumeric(MainDTable.Rows(ITERATION).Item("ar_sifra"))
                    var_NP_SORT = DB_Database_To_App_GetNumeric(MainDTable.Rows(ITERATION).Item("np_sort"))
                    var_GPDV_POSTOTAK = DB_Database_To_App_GetNumeric(MainDTable.Rows(ITERATION).Item("gpdv_postotak"))

                    var_CIJENA = DB_Database_To_App_GetDouble(MainDTable.Rows(ITERATION).Item("rs_cijena"))
                    var_KOLICINA = DB_Database_To_App_GetDouble(MainDTable.Rows(ITERATION).Item("Kolicina"))
                    var_PDV = DB_Database_To_App_GetDouble(MainDTable.Rows(ITERATION).Item("PDV"))
                    var_POVNAKNADA = DB_Database_To_App_GetDouble(MainDTable.Rows(ITERATION).Item("PovNaknada"))
                    var_TOTAL = DB_Database_To_App_GetDouble(MainDTable.Rows(ITERATION).Item("Total"))


                    ' ar_naziv is not passed to the insert. It is read only for the progress text.
                    objEXT.DBase_Mal_Insert_PRODANI_ARTIKLI(var_DAT, var_AR_SIF, var_NP_SORT, var_GPDV_POSTOTAK, var_CIJENA, var_KOLICINA, var_PDV, var_POVNAKNADA, var_TOTAL)

                    ProgObj.CurrentItem_MAIN = ""
                    ProgObj.CurrentItem = ("OBRAĐENO    Naziv: " + var_AR_NAZ + " - Šifra: " + var_AR_SIF.ToString + " - Kol: " + var_KOLICINA.ToString("####,##0.00") + " - Cijena: " + var_CIJENA.ToString("####,##0.00") + " - Plaćanje: " + var_NP_SORT.ToString)

                    ProgObj.ErrorText = ""
                    ' Counter_CURRENT advances in both the success and error branches, so it
                    ' equals Counter_MAX when the loop ends.
                    ProgObj.Counter_CURRENT += 1

                    bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
                    ' A fixed pause follows each row, so 200 rows add at least 20 seconds to the
                    ' run.
                    Threading.Thread.Sleep(ThreadWait_MiliSec)

                Catch ex As Exception
                    ProgObj.CurrentItem_MAIN = ""
                    ' If a read fails partway, fields not yet read still hold the empty values set
                    ' at the start of this row.
                    ProgObj.CurrentItem = ("GREŠKA    Naziv: " + var_AR_NAZ + " - Šifra: " + var_AR_SIF.ToString + " - Kol: " + var_KOLICINA.ToString("####,##0.00") + " - Cijena: " + var_CIJENA.ToString("####,##0.00") + " - Plaćanje: " + var_NP_SORT.ToString)

                    ProgObj.ErrorText = ex.Message
                    ProgObj.Counter_CURRENT += 1

                    ' Each error is counted twice: once on the progress object sent to the log,
                    ' and once in the form's public Cntr_ERR.
                    ProgObj.Counter_Errors += 1
                    Cntr_ERR += 1

                    bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
                    Threading.Thread.Sleep(ThreadWait_MiliSec)
                End Try
            Next
        Catch ex As Exception
            ' Failures outside the per-row handling, such as an unset MainDTable or a failing
            ' connection constructor, stop the loop and leave only this message. The worker still
            ' completes normally, so RunWorkerCompleted runs.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            ' This local shadows the ProgObj field and reads the object passed to ReportProgress.
            Dim ProgObj As cls_pub_PROGRESS = e.UserState
            lbl_Current_Item.Text = ProgObj.CurrentItem
            If ProgObj.Counter_MAX <> 0 Then
                lbl_Counter.Text = ProgObj.Counter_CURRENT & "/" & ProgObj.Counter_MAX
                ' 3 of 12 gives 25. 1 of 3 gives 33.33, which is rounded to 33 when assigned to
                ' the Integer Value.
                ProgressBar_Main.Value = (100 * ProgObj.Counter_CURRENT / ProgObj.Counter_MAX)
            Else
                lbl_Counter.Text = ""
                ProgressBar_Main.Value = 0
            End If
            ' Runs on the UI thread, so the parent form's controls can be updated from here.
            Frm_Parent.InsertLogMessage(ProgObj)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' The flag must be set before DialogResult, because setting DialogResult closes the
            ' form through FormClosing, which would otherwise cancel the close.
            FormCloseOK = True
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
