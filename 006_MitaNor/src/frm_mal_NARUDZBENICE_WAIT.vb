' Copies the orders listed in Narudzbenice_DTable from the main database to the external one on a
' background worker, while this dialog shows progress. Load starts the worker. DoWork takes each
' row's nz_id_pk, loads that order, inserts it into the external database, then flags it and
' updates its header. Each step reports progress through the shared ProgObj, and ProgressChanged
' shows it and forwards it to Frm_Parent's log. The form cannot be closed until RunWorkerCompleted
' sets FormCloseOK. Narudzbenice_DTable and Frm_Parent must be set before the form loads.
Imports System.Threading

Public Class frm_mal_NARUDZBENICE_WAIT

    Public Frm_Parent As frm_mal_NARUDZBENICE_MAIN

    Dim oRes As New cls_pub_PROGRESS
    Public m_bw_ErrMess As String = ""

    Public Narudzbenice_DTable As DataTable

    ''' <summary>
    ''' The pause runs after every order, whether it succeeded or failed, so 50 orders add 5
    ''' seconds.
    ''' </summary>
    Dim ThreadWait_MiliSec As Integer = 100  'milisekundi cekanja u threadu, radi ovog cekanja u threadu 
    ''' <summary>
    ''' While this is false, FormClosing cancels every close, so the user cannot dismiss the dialog
    ''' during the transfer.
    ''' </summary>
    Public FormCloseOK As Boolean = False


    Dim ProgObj As New cls_pub_PROGRESS
    ''' <summary>
    ''' Reset at the start of DoWork and raised once per failed order, so the caller can read it
    ''' after the dialog returns.
    ''' </summary>
    Public Cntr_ERR As Integer

    Private Sub frm_mal_NARUDZBENICE_WAIT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lbl_Counter.Text = ""
            lbl_Current_Item.Text = ""
            ProgressBar_Main.Value = 0

            ' Because the field is used with Handles, assigning a new worker rebinds the event
            ' handlers to it.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub frm_mal_NARUDZBENICE_WAIT_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            If Not FormCloseOK Then e.Cancel = True

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' This must be true before the first ReportProgress call, otherwise that call throws.
            bw_main.WorkerReportsProgress = True

            ProgObj.Counter_Errors = 0
            Cntr_ERR = 0


            Dim oDB As cls_mal_DB = New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)
            Dim oDB_External As cls_pub_db_EXTERNAL = New cls_pub_db_EXTERNAL(PubVar_settings_CONN_STRING_EXTERNAL)


            ' With an empty table the loop never runs, so only the first report is sent, with
            ' Counter_MAX 0.
            Dim cnt As Integer = Narudzbenice_DTable.Rows.Count

            'PRIPREMA OBJEKTA ZA IZVJESCE
            ProgObj.CurrentItem_MAIN = "NARUDŽBENICE"
            ProgObj.CurrentItem = ""
            ProgObj.ErrorText = ""
            ProgObj.Counter_CURRENT = 0
            ProgObj.Counter_MAX = cnt


            ' ReportProgress is asynchronous, so the handler may run after ProgObj has changed
            ' again; a separate object is passed each time.
            bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))

            Dim iNarudzbeniceID As Integer
            Dim oNarudzbenica As New cls_mal_NARUDZBENICA


            Dim i As Integer
            For i = 0 To cnt - 1

                ' A fresh object each pass means that if loading fails, the error text does not
                ' carry the previous order's Broj.
                oNarudzbenica = New cls_mal_NARUDZBENICA
                Try
                    iNarudzbeniceID = DB_Database_To_App_GetNumeric(Narudzbenice_DTable.Rows(i).Item("nz_id_pk"))
                    oNarudzbenica = oDB.DBase_Get_NARUDZBENICA_BY_ID(iNarudzbeniceID)

                    oDB_External.DBase_Mal_Insert_NARUDZBENICA(oNarudzbenica)

                    ' The flag is set only after the external insert succeeds, so an order whose
                    ' insert throws stays unflagged.
                    oNarudzbenica.Flag = True
                    oDB.DBase_Update_NARUDZBENICA_ZAGLAVLJE(oNarudzbenica)


                    ProgObj.CurrentItem = "OBRAĐENO    NARUDŽBENICA - br: " & oNarudzbenica.Broj
                    ProgObj.CurrentItem_MAIN = ""
                    ProgObj.ErrorText = ""
                    ProgObj.Counter_CURRENT += 1
                    bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))


                    System.Threading.Thread.Sleep(ThreadWait_MiliSec)

                Catch ex As Exception
                    ProgObj.CurrentItem_MAIN = ""
                    ProgObj.CurrentItem = "GREŠKA       NARUDŽBENICA - br: " & oNarudzbenica.Broj
                    ProgObj.ErrorText = ex.Message
                    ProgObj.Counter_CURRENT += 1
                    ProgObj.Counter_Errors += 1

                    Cntr_ERR += 1

                    bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
                    System.Threading.Thread.Sleep(ThreadWait_MiliSec)
                End Try
            Next


        Catch ex As Exception
            ' Only failures outside the per-order Try land here, and they end the loop.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub


    Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            Dim MyObject As cls_pub_PROGRESS = e.UserState
            lbl_Current_Item.Text = MyObject.CurrentItem

            If MyObject.Counter_MAX <> 0 Then
                lbl_Counter.Text = MyObject.Counter_CURRENT & "/" & MyObject.Counter_MAX
                ' For example, 3 of 8 gives 300/8 = 37.5, which CInt rounds to 38.
                ProgressBar_Main.Value = CInt((100 * MyObject.Counter_CURRENT) / MyObject.Counter_MAX)
            Else
                lbl_Counter.Text = ""
                ProgressBar_Main.Value = 0
            End If

            Frm_Parent.InsertLogMessage(MyObject)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try

            ' This runs after success, item errors or an outer failure alike, and each case
            ' returns OK.
            FormCloseOK = True

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
