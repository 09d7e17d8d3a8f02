' Shows a modal progress dialog while a long database job, chosen by v_UseIndex, runs on a
' BackgroundWorker started at Load. The worker fills the shared oRes with the current item and
' counters and reports it. ProgressChanged turns each report into label text and a percentage bar
' on the UI thread. The job reads ArgumentObj_1 and ArgumentObj_2, queries through DBobj (which
' must be set before the form loads) and leaves its result in ResObj. Closing is blocked until the
' worker finishes; the dialog then ends with OK, or with Cancel when Var_ErrorDescription holds a
' caught error message.
Imports System.Threading
Public Class frm_pub_WAIT_PROGRESS

    Dim FormCloseOK As Boolean = False
    Public Var_ErrorDescription As String
    Dim ThreadWaitMiliSec As Int32 = 50

    ''' <summary>
    ''' Progress state reused for every report. Each ReportProgress call sends a new
    ''' cls_temp_progress built from it.
    ''' </summary>
    Dim oRes As New cls_temp_progress

    Public v_UseIndex As Enum_DB_Wait_With_Progress
    Public ArgumentObj_1 As Object
    Public ArgumentObj_2 As Object
    Public ResObj As Object
    Public DBobj As cls_db = Nothing

    ''' <summary>
    ''' Takes the job and the heading text. The labels and the bar start blank and at zero until the
    ''' first report arrives.
    ''' </summary>
    Public Sub New(ByVal UseIndex As Enum_DB_Wait_With_Progress, ByVal Message As String)
        Try
            InitializeComponent()
            v_UseIndex = UseIndex
            lbl_main.Text = Message
            lbl_current.Text = ""
            lbl_count.Text = ""
            ProgressBar_Main.Value = 0
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub frm_PUBLIC_DB_Wait_With_Progress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_PUBLIC_DB_Wait_With_Progress_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If FormCloseOK = False Then e.Cancel = True
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Must be True before the first ReportProgress call, which would otherwise throw
            ' InvalidOperationException.
            bw_main.WorkerReportsProgress = True
            Var_ErrorDescription = ""
            oRes.Curent_Item = ""
            oRes.Counter_Curent = 0
            oRes.Counter_MAX = 0
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            Thread.Sleep(ThreadWaitMiliSec)

            ' Only STANJE_SKLADISTA does any work. Any other value goes straight to closing with
            ' OK and leaves ResObj unchanged. ArgumentObj_1 and ArgumentObj_2 must convert to
            ' Date, or the error ends the dialog with Cancel.
            Select Case v_UseIndex
                Case Enum_DB_Wait_With_Progress.STANJE_SKLADISTA
                    Dim DateWASstart As Date = ArgumentObj_1
                    Dim DateWASend As Date = ArgumentObj_2
                    Call bw_main_Subwork_STANJE_SKLADISTA(DateWASstart, DateWASend)
            End Select

            Thread.Sleep(300)
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Storing the message instead of rethrowing lets RunWorkerCompleted choose Cancel. A
            ' DBobj left as Nothing also ends up here.
            Var_ErrorDescription = ex.Message
            FormCloseOK = True
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            Dim myCastedObj As cls_temp_progress = e.UserState

            ' An empty item name keeps the previous label text rather than clearing it.
            If myCastedObj.Curent_Item <> "" Then lbl_current.Text = myCastedObj.Curent_Item
            If myCastedObj.Counter_MAX <> 0 Then
                lbl_count.Text = myCastedObj.Counter_Curent & "/" & myCastedObj.Counter_MAX
                ' Percentage of rows done; the Double quotient is rounded into the Integer Value.
                ' Example: 2 of 3 gives 66.67, shown as 67.
                Me.ProgressBar_Main.Value = (100 * myCastedObj.Counter_Curent) / myCastedObj.Counter_MAX
            Else
                ' A Counter_MAX of zero, as in the opening report or an empty list, shows no count
                ' and an empty bar and avoids dividing by zero.
                lbl_count.Text = ""
                Me.ProgressBar_Main.Value = 0
            End If
            lbl_current.Refresh()
            lbl_count.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            FormCloseOK = True
            If Var_ErrorDescription = "" Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "UseIndexMETODES"

    'ORIGINAL STANJE SKLADISTA
    Sub bw_main_Subwork_STANJE_SKLADISTA(ByVal inDateStart As DateTime, _
                                         ByVal inDateEnd As DateTime)

        ' Runs on the worker thread and needs DBobj to be set. Each row of this table is handled
        ' in one pass of the loop below.
        Dim dtSIROVINA As DataTable = DBobj.DBase_Get_SIROVINE_LISTA
        Dim RESROWS As Int32 = dtSIROVINA.Rows.Count
        Dim Currsirovina_sifra As Int32
        Dim Currsirovina_ime As String

        ' DIM NOVE VARIJABLE RIZOLTAA
        Dim objResult As New cls_sklad_stanje_detaljno
        objResult.DateStart = inDateStart
        objResult.DateEnd = inDateEnd

        oRes.Curent_Item = ""
        oRes.Counter_Curent = 0
        oRes.Counter_MAX = RESROWS
        ' The opening report sets the total with no item named yet, so the count reads 0/RESROWS
        ' and the bar shows 0.
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))


        For I = 0 To RESROWS - 1

            'UZIMAM IIS SASMO IZ DATATBLE
            Currsirovina_sifra = dtSIROVINA.Rows(I).Item("si_id_pk")
            Currsirovina_ime = dtSIROVINA.Rows(I).Item("si_ime")

            oRes.Curent_Item = Currsirovina_ime
            ' One-based position: with RESROWS = 4, the third row (I = 2) reports 3/4, and the bar
            ' shows 75.
            oRes.Counter_Curent = (I + 1)
            oRes.Counter_MAX = RESROWS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            '1. JEZGRA!
            Dim objClsPoSiro As cls_sklad_sirovina_info = DBobj.DBase_Get_SIROVINA_INFO(Currsirovina_sifra, _
                                                                                        objResult.DateStart, _
                                                                                        objResult.DateEnd, _
                                                                                        Nothing, _
                                                                                        objResult.DateEnd)


            ' Each row's info is added to objResult. With no rows the loop is skipped, and an
            ' empty result is still totalled and returned.
            objResult.InsertSirovina(objClsPoSiro)
        Next
        ' The view and the totals are built only after every row has been inserted.
        objResult.ResultListDView_STANJE_SKLADISTA = objResult.ResultList_STANJE_SKLADISTA.DefaultView
        objResult.Recalculate_TOTAL()

        ResObj = objResult
    End Sub


#End Region

End Class
