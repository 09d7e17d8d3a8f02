''' <summary>
''' Runs a background worker that, for each row of Primke_DTable, loads the full record by id from
''' the local database, inserts it into the external database, and then updates its header locally.
''' The wait form shows each step's progress and forwards it to the parent's InsertLogMessage. The
''' caller must set Primke_DTable and Frm_Parent before the form loads. A failed row is counted in
''' Cntr_ERR and the loop goes on, while a failure outside the loop is kept in m_bw_ErrMess.
''' </summary>
Public Class frm_ugo_PRIMKE_WAIT
    Public Frm_Parent As frm_ugo_PRIMKE_MAIN
    Private oRes As New cls_pub_PROGRESS
    Public m_bw_ErrMess As String = ""
    Public Primke_DTable As DataTable
    ''' <summary>
    ''' Pause on the worker thread after each row, in milliseconds.
    ''' </summary>
    Private ThreadWait_MiliSec As Integer = 100
    ''' <summary>
    ''' Stays False until the worker completes, so FormClosing cancels every close attempt before
    ''' that, including the user's.
    ''' </summary>
    Public FormCloseOK As Boolean = False
    Private ProgObj As New cls_pub_PROGRESS
    Public Cntr_ERR As Integer
    Private Sub frm_ugo_PRIMKE_WAIT_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            lbl_Counter.Text = ""
            lbl_Current_Item.Text = ""
            ProgressBar_Main.Value = 0
            ' Handles needs a WithEvents field, so assigning the new worker to bw_main wires the
            ' DoWork, ProgressChanged and RunWorkerCompleted handlers before RunWorkerAsync
            ' starts.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_ugo_PRIMKE_WAIT_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not Me.FormCloseOK Then e.Cancel = True
    End Sub

    Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Set before the first ReportProgress, because ReportProgress throws
            ' InvalidOperationException when the worker does not report progress.
            Me.bw_main.WorkerReportsProgress = True
            Me.ProgObj.Counter_Errors = 0
            Cntr_ERR = 0

            Dim dbUgo As New cls_ugo_DB(PubVar_settings_CONN_STRING_BLUE_POS)
            Dim dbExternal As New cls_pub_db_EXTERNAL(PubVar_settings_CONN_STRING_EXTERNAL)

            Dim _Primka_COUNT As Integer = Me.Primke_DTable.Rows.Count
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ""
            Me.ProgObj.Counter_CURRENT = 0
            Me.ProgObj.Counter_MAX = (_Primka_COUNT)
            ' Each report passes a new cls_pub_PROGRESS built from ProgObj rather than ProgObj
            ' itself, which the worker keeps changing.
            Me.bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

            Dim _Primka_ID_PK As Integer
            Dim _Primka As New cls_ugo_PRIMKA
            For i As Integer = 0 To (_Primka_COUNT - 1)
                Try
                    _Primka = New cls_ugo_PRIMKA
                    _Primka_ID_PK = CInt(DB_Database_To_App_GetNumeric(Me.Primke_DTable.Rows(i).Item("pr_id_pk")))
                    _Primka = dbUgo.DBase_Get_PRIMKA_BY_ID(_Primka_ID_PK)
                    ' The external insert runs before the local header update, so if the insert
                    ' throws, the local update is skipped and the row counts as an error.
                    dbExternal.DBase_Ugo_Insert_PRIMKA(_Primka)

                    dbUgo.DBase_Update_PRIMKA_ZAGLAVLJE(_Primka)

                    Me.ProgObj.CurrentItem = "PREBAČENO    PRIMKA - br: " & _Primka.Broj
                    Me.ProgObj.CurrentItem_MAIN = ""
                    Me.ProgObj.ErrorText = ""
                    Me.ProgObj.Counter_CURRENT += 1
                    Me.bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))
                    System.Threading.Thread.Sleep(Me.ThreadWait_MiliSec)
                Catch ex As Exception
                    Me.ProgObj.CurrentItem_MAIN = ""
                    Me.ProgObj.CurrentItem = "GREŠKA       PRIMKA - br: " & _Primka.Broj
                    Me.ProgObj.ErrorText = ex.Message
                    Me.ProgObj.Counter_CURRENT += 1
                    Me.ProgObj.Counter_Errors += 1
                    Cntr_ERR += 1
                    Me.bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))
                    System.Threading.Thread.Sleep(Me.ThreadWait_MiliSec)
                End Try
            Next

        Catch ex As Exception
            Me.m_bw_ErrMess = ex.Message
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            Dim oRes_Chg As cls_pub_PROGRESS = DirectCast(e.UserState, cls_pub_PROGRESS)

            Me.lbl_Current_Item.Text = oRes_Chg.CurrentItem
            ' With zero rows Counter_MAX is 0, and the division would yield NaN, which CInt
            ' rejects. For example, 3 of 12 gives CInt(25.0) = 25.
            If oRes_Chg.Counter_MAX <> 0 Then
                Me.lbl_Counter.Text = oRes_Chg.Counter_CURRENT & "/" & oRes_Chg.Counter_MAX
                Me.ProgressBar_Main.Value = CInt(100 * oRes_Chg.Counter_CURRENT / oRes_Chg.Counter_MAX)
            Else
                Me.lbl_Counter.Text = ""
                Me.ProgressBar_Main.Value = 0
            End If
            Me.Frm_Parent.InsertLogMessage(oRes_Chg)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' This must be set before Close, or FormClosing would cancel it.
            Me.FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
