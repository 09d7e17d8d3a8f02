''' <summary>
''' Shows a modal progress window that transfers a set of receipt records (primke) in the
''' background. On load a BackgroundWorker is started. For each row of Primke_DTable it reads the
''' record by id through cls_mal_DB, inserts it through cls_pub_db_EXTERNAL, then sets Status to
''' True and saves it back. Each step reports a progress object that the UI thread shows and passes
''' to Frm_Parent's log. Primke_DTable and Frm_Parent must be set before the form loads. The user
''' cannot close the window until the worker completes, which closes it with DialogResult.OK.
''' </summary>
Public Class frm_mal_PRIMKE_WAIT

    Public Frm_Parent As frm_mal_PRIMKE_MAIN
    Dim oRes As New cls_pub_PROGRESS

    Public m_bw_ErrMess As String = ""
    Public Primke_DTable As DataTable
    ''' <summary>
    ''' Pause in milliseconds after each row, so each progress message stays visible for a moment.
    ''' </summary>
    Dim ThreadWait_MiliSec As Integer = 100
    Public FormCloseOK As Boolean = False

    Dim ProgObj As New cls_pub_PROGRESS
    Public Cntr_ERR As Integer

    Private Sub frm_mal_PRIMKE_WAIT_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            lbl_Counter.Text = ""
            lbl_Current_Item.Text = ""
            ProgressBar_Main.Value = 0

            ' Assigning the WithEvents field attaches the Handles handlers to this new worker.
            bw_main = New System.ComponentModel.BackgroundWorker

            bw_main.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_mal_PRIMKE_WAIT_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Blocks user closing until RunWorkerCompleted sets the flag.
        If FormCloseOK = False Then e.Cancel = True
    End Sub

    Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' This must be set before the first ReportProgress call, or that call throws.
            bw_main.WorkerReportsProgress = True
            ProgObj.Counter_Errors = 0
            Cntr_ERR = 0

            Dim objDbase_Mal As New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)
            Dim objDbase_Pub As New cls_pub_db_EXTERNAL(PubVar_settings_CONN_STRING_EXTERNAL)

            Dim Br_Rows_primke As Integer = Primke_DTable.Rows.Count

            ProgObj.CurrentItem = ""
            ProgObj.ErrorText = ""
            ProgObj.Counter_CURRENT = 0
            ProgObj.Counter_MAX = Br_Rows_primke
            ' An initial report with Counter_CURRENT 0 shows "0/N" before any row is processed.
            bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))

            'DOHVATI PRIMKU
            Dim ID_Primke As Integer
            Dim PRIMKA_ZAGLAVLJE As New cls_mal_PRIMKA

            For i As Integer = 0 To Br_Rows_primke - 1
                Try
                    'CITANJE PODATAKA IZ db_mal
                    PRIMKA_ZAGLAVLJE = Nothing
                    ID_Primke = DB_Database_To_App_GetNumeric(Primke_DTable.Rows(i).Item("pr_id_pk"))
                    PRIMKA_ZAGLAVLJE = objDbase_Mal.DBase_Get_PRIMKA_BY_ID(ID_Primke)

                    'KREIRANJE PRIMKE U db_mal
                    objDbase_Pub.DBase_Mal_Insert_PRIMKA(PRIMKA_ZAGLAVLJE)
                    'MARKIRANJE PRIMKE U db_mal
                    PRIMKA_ZAGLAVLJE.Status = True
                    objDbase_Mal.DBase_Update_PRIMKA_ZAGLAVLJE(PRIMKA_ZAGLAVLJE)

                    ProgObj.CurrentItem = "PREBAČENO    PRIMKA - br: " & PRIMKA_ZAGLAVLJE.Broj
                    ProgObj.CurrentItem_MAIN = ""
                    ProgObj.ErrorText = ""

                    ProgObj.Counter_CURRENT += 1
                    bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
                    System.Threading.Thread.Sleep(ThreadWait_MiliSec)

                Catch ex As Exception

                    ProgObj.CurrentItem_MAIN = ""
                    ProgObj.CurrentItem = "GREŠKA       PRIMKA - br: " & If(PRIMKA_ZAGLAVLJE Is Nothing, "", CStr(PRIMKA_ZAGLAVLJE.Broj))
                    ProgObj.ErrorText = ex.Message

                    ProgObj.Counter_CURRENT += 1
                    ProgObj.Counter_Errors += 1
                    Cntr_ERR += 1

                    bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
                    System.Threading.Thread.Sleep(ThreadWait_MiliSec)

                End Try

            Next

        Catch ex As Exception
            ' The window still closes with OK. Callers must check m_bw_ErrMess and Cntr_ERR to
            ' detect failures.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            Dim MyPrg As cls_pub_PROGRESS = e.UserState

            lbl_Current_Item.Text = MyPrg.CurrentItem

            ' The guard avoids dividing by zero for an empty table. Example: 3 of 8 gives 37.5,
            ' which CInt rounds to 38.
            If MyPrg.Counter_MAX <> 0 Then
                lbl_Counter.Text = MyPrg.Counter_CURRENT & "/" & MyPrg.Counter_MAX
                ProgressBar_Main.Value = CInt(100 * MyPrg.Counter_CURRENT / MyPrg.Counter_MAX)
            Else
                lbl_Counter.Text = ""
                ProgressBar_Main.Value = 0
            End If

            ' Passes every report, including errors, to the parent's log.
            Frm_Parent.InsertLogMessage(MyPrg)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            FormCloseOK = True

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
