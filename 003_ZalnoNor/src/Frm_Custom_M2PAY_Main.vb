' Runs a card-terminal sale or sale reversal on a BackgroundWorker while the form shows a status
' message, a countdown and a shrinking bar. Load starts the worker, and DoWork picks the branch
' chosen in the constructor. Each branch calls the start web procedure, then polls the
' transaction-result procedure about once a second until it gets a response, an error or a
' timeout. Progress reaches the UI through ReportProgress as new progress objects built from the
' shared oRes. The form cannot close until FormCloseOK is set, and RunWorkerCompleted then sets
' DialogResult so the caller can read the v_ResultObj fields.
Imports System.Threading
Imports System.ComponentModel
Imports LorviLor
Imports BluePOS.mod_Custom_M2PAY

Public Class Frm_Custom_M2PAY_Main
    ' ovaj form sluzi za pozadinsku razmjenu podataka dok prikazuje ceka ili progress wait bar

    Private FormCloseOK As Boolean = False
    ''' <summary>
    ''' Cleared at the start of each worker branch. Only the DoWork exception handler fills it, with
    ''' the exception message; service errors go into the result objects instead.
    ''' </summary>
    Public Var_ErrorDescription As String

    ''' <summary>Milisec. Cekanje na ulazak u "ManagementData" dijelovima.</summary>
    Private ThreadWaitMiliSec As Integer = 50
    Private ThreadWaitMiliSec_Main As Integer = 200
    ''' <summary>
    ''' Progress state shared across polls and written only by the worker thread. Each report passes
    ''' a new object built from it rather than oRes itself.
    ''' </summary>
    Private oRes As New cls_rest_PROGRESS_INFO

    ''' <summary>
    ''' Must be set before the form loads. For SALE it must hold a cls_M2PAY_SALE, and for
    ''' SALE_REVERSAL a cls_M2PAY_SALE_REVERSAL, because the worker assigns it to that type.
    ''' </summary>
    Public v_ParamObj_1
    ''' <summary>
    ''' A cls_M2PAY_TRANSACTION_RESULT used as polling input. Its transactionResultId is overwritten
    ''' with the id the start call returns.
    ''' </summary>
    Public v_ParamObj_2
    Public v_ResultObj_M2PAY_SALE As cls_M2PAY_SALE
    Public v_ResultObj_M2PAY_TRANSACTION_RESULT As cls_M2PAY_TRANSACTION_RESULT
    Public v_ResultObj_M2PAY_SALE_REVERSAL As cls_M2PAY_SALE_REVERSAL

    ''' <summary>
    ''' Poll limit. The counter is 1 after the first poll, so timeout fires on poll 81 if the
    ''' response is still empty, after roughly 80 one-second sleeps.
    ''' </summary>
    Dim WaitCounter_Sec As Integer = 80

    Public var_Enum_M2PAY_OPERATION As Enum_M2PAY_OPERATION

    ''' <summary>
    ''' These message texts also act as keys. ProgressChanged picks the label colour by comparing
    ''' the reported text with these fields, so the four messages must stay distinct.
    ''' </summary>
    Private m2pay_string_OPERATION_STARTED_SALE As String = "POVEZIVANJE NA POS UREĐAJ U TIJEKU. PRIČEKAJTE ..."
    Private m2pay_string_OPERATION_STARTED_SALE_REVERSAL As String = "POVEZIVANJE NA POS UREĐAJ (STORNO) U TIJEKU. PRIČEKAJTE ..."
    Private m2pay_string_WAIT_FOR_CARD_SALE As String = "POVEZIVANJE USPJEŠNO. UMETNITE, PROVUCITE ILI PRISLONITE KARTICU NA POS UREĐAJ."
    Private m2pay_string_WAIT_FOR_CARD_SALE_REVERSAL As String = "POVEZIVANJE USPJEŠNO. OBRADA TRANSAKCIJE U TIJEKU ..."
    Private m2pay_string_WAIT_TIMEOUT As String = "Akcija nije uspješno završena! Isteklo je vrijeme za čitanje kartice!"

    Private var_Color_SALE As System.Drawing.Color = System.Drawing.Color.SpringGreen
    Private var_Color_SALE_REVERSAL As System.Drawing.Color = System.Drawing.Color.Red
    Private var_Color_MainLabel_START_SALE As System.Drawing.Color = System.Drawing.Color.FromArgb((CType((253), Byte)), CType((58), Byte), CType((0), Byte))
    Private var_Color_MainLabel_START_SALE_REVERSAL As System.Drawing.Color = System.Drawing.Color.IndianRed
    Private var_Color_MainLabel_WAIT_FOR_CARD_SALE As System.Drawing.Color = System.Drawing.Color.PaleGreen
    Private var_Color_MainLabel_WAIT_FOR_CARD_SALE_REVERSAL As System.Drawing.Color = System.Drawing.Color.LightCoral

    ''' <summary>
    ''' Shows the action name and colour for the chosen operation. Errors here are shown in a
    ''' message box rather than passed to the caller.
    ''' </summary>
    Public Sub New(ByVal in_Enum_M2PAY_OPERATION As Enum_M2PAY_OPERATION)

        Try

            InitializeComponent()

            Me.var_Enum_M2PAY_OPERATION = in_Enum_M2PAY_OPERATION

            Select Case var_Enum_M2PAY_OPERATION
                Case Enum_M2PAY_OPERATION.SALE
                    Me.lbl_ACTION.Text = "PRODAJA"
                    Me.lbl_ACTION.ForeColor = var_Color_SALE
                Case Enum_M2PAY_OPERATION.SALE_REVERSAL
                    Me.lbl_ACTION.Text = "STORNO PRODAJE"
                    Me.lbl_ACTION.ForeColor = var_Color_SALE_REVERSAL
            End Select

            Me.lbl_MAIN.Text = ""
            Me.lbl_counter.Text = ""

        Catch pEx As System.Exception
            MessageBox.Show(pEx.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_M2PAY_Main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            Me.Refresh() 'ovo neznam zasto ali mora biti da bi pamtilo progres bar!! valjda ima i bolji nacin sa oninvalidate i repaint ali to nemam vremena

            ' Lets the form finish painting before the worker thread starts its blocking calls.
            System.Windows.Forms.Application.DoEvents()

            ' Because bw_sale is bound with Handles, assigning a new instance rewires the DoWork,
            ' ProgressChanged and RunWorkerCompleted handlers to it.
            bw_sale = New BackgroundWorker
            bw_sale.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_M2PAY_Main_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Blocks every close attempt, including the user's, until the worker has set the gate.
            If Not FormCloseOK Then e.Cancel = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so UI changes happen only through ReportProgress and
    ''' RunWorkerCompleted. An exception from either branch stores its message and opens the closing
    ''' gate.
    ''' </summary>
    Private Sub bw_sale_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_sale.DoWork

        Try

            ' choose either sale or sale reversal at beginning
            Select Case var_Enum_M2PAY_OPERATION
                Case Enum_M2PAY_OPERATION.SALE

                    bw_sale_DoWork_SALE()


                Case Enum_M2PAY_OPERATION.SALE_REVERSAL

                    ' This REVERSAL: There are some delays that have behaviour similar but not so straight forward as SALE paymant
                    ' So BW_SALE_DoWork_BY_OPERATION_SALE will have differente approach than bw_sale_DoWork_BY_OPERATION_SALE_REVERSAL 
                    ' without special array object, etc.
                    bw_sale_DoWork_REVERSAL()

            End Select

        Catch pEx As System.Exception

            Var_ErrorDescription = pEx.Message
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End Try

    End Sub

    Private Sub bw_sale_DoWork_SALE()

        ' Must be set before the first ReportProgress, because BackgroundWorker throws when
        ' reporting is not enabled.
        bw_sale.WorkerReportsProgress = True

        Var_ErrorDescription = ""

        oRes.Main_NAME = m2pay_string_OPERATION_STARTED_SALE
        ' -1 marks the connecting phase, so ProgressChanged blanks the counter label.
        oRes.Main_Counter_CURRENT = -1
        oRes.Main_Counter_MAX = WaitCounter_Sec
        bw_sale.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        System.Threading.Thread.Sleep(1000) 'ako se odma referencira msgitem on zna preskociti pa je bitno staviiti

        Dim M2PAY_SALE_Input As cls_M2PAY_SALE = v_ParamObj_1
        Dim M2PAY_TRANSACTION_RESULT_Input As cls_M2PAY_TRANSACTION_RESULT = v_ParamObj_2

        Dim M2PAY_TRANSACTION_RESULT_Output As New cls_M2PAY_TRANSACTION_RESULT
        ' Blocking start call. Polling begins only on the exact status text "Operation Accepted"
        ' plus a non-empty transaction id. Otherwise the transaction result stays the empty object
        ' created just above.
        Dim M2PAY_SALE_Output As cls_M2PAY_SALE = M2PAY_WebProcedure_SALE(M2PAY_SALE_Input)

        ' Check so we can continue
        If M2PAY_SALE_Output.Var_RESULT_StatusMessage = "Operation Accepted" Then
            If M2PAY_SALE_Output.Var_RESULT_TransactionResultId <> "" Then
                oRes.Main_NAME = m2pay_string_WAIT_FOR_CARD_SALE
                oRes.Main_Counter_CURRENT = 0
                bw_sale.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

                ' Links the polling input to the transaction just started; this changes the
                ' caller's v_ParamObj_2 object.
                M2PAY_TRANSACTION_RESULT_Input.Var_transactionResultId = M2PAY_SALE_Output.Var_RESULT_TransactionResultId

                ' ##############################################
                ' M2PAY Loop on SALE
                ' ##############################################
                Do
                    ' Each pass calls the result procedure once, advances the counter and reports
                    ' it, so the countdown ticks once per poll.
                    M2PAY_TRANSACTION_RESULT_Output = M2PAY_WebProcedure_TRANSACTION_RESULT(M2PAY_TRANSACTION_RESULT_Input)
                    oRes.Main_Counter_CURRENT += 1
                    oRes.Main_Counter_MAX = WaitCounter_Sec
                    bw_sale.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

                    ' An error text from the result procedure ends polling at once and is left in
                    ' the output for the caller.
                    If Not M2PAY_TRANSACTION_RESULT_Output.Var_RESULT_ERROR_TRY_CATCH = "" Then
                        Exit Do
                    ElseIf oRes.Main_Counter_CURRENT > oRes.Main_Counter_MAX AndAlso M2PAY_TRANSACTION_RESULT_Output.Var_RESPONSE = "" Then
                        M2PAY_TRANSACTION_RESULT_Output.Var_RESULT_ERROR_TRY_CATCH = m2pay_string_WAIT_TIMEOUT
                        Exit Do
                    Else
                        ' A non-empty response also passes through this sleep before the Until
                        ' check ends the loop.
                        System.Threading.Thread.Sleep(1000)
                    End If

                Loop Until M2PAY_TRANSACTION_RESULT_Output.Var_RESPONSE <> ""

                ' ##############################################
                ' END M2PAY Loop on SALE
                ' ##############################################
                FormCloseOK = True
            Else

                ' No Transaction_ID 
                FormCloseOK = True
            End If

        Else

            ' Different StatusMessage from Rest service call
            FormCloseOK = True
        End If

        ' Published for the caller after the dialog closes. Both are set whichever path was taken.
        v_ResultObj_M2PAY_TRANSACTION_RESULT = M2PAY_TRANSACTION_RESULT_Output
        v_ResultObj_M2PAY_SALE = M2PAY_SALE_Output

    End Sub

    ''' <summary>
    ''' Same shape as the sale branch, but with reversal messages and the _ORIG status field. The
    ''' transaction result starts as Nothing, so callers get Nothing when polling never ran.
    ''' </summary>
    Private Sub bw_sale_DoWork_REVERSAL()
        ' Yes THis REVERSAL is exacly same on first stage as sale. 


        bw_sale.WorkerReportsProgress = True

        Var_ErrorDescription = ""

        oRes.Main_NAME = m2pay_string_OPERATION_STARTED_SALE_REVERSAL
        oRes.Main_Counter_CURRENT = -1
        oRes.Main_Counter_MAX = WaitCounter_Sec
        bw_sale.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        System.Threading.Thread.Sleep(1000) 'ako se odma referencira msgitem on zna preskociti pa je bitno staviiti

        Dim M2PAY_SALE_REVERSAL_Input As cls_M2PAY_SALE_REVERSAL = v_ParamObj_1
        Dim M2PAY_TRANSACTION_RESULT_Input As cls_M2PAY_TRANSACTION_RESULT = v_ParamObj_2

        Dim M2PAY_TRANSACTION_RESULT_Output As cls_M2PAY_TRANSACTION_RESULT = Nothing
        Dim M2PAY_SALE_REVERSAL_Output As cls_M2PAY_SALE_REVERSAL = M2PAY_WebProcedure_SALE_REVERSAL(M2PAY_SALE_REVERSAL_Input)

        ' Check so we can continue
        If M2PAY_SALE_REVERSAL_Output.Var_RESULT_StatusMessage_ORIG = "Operation Accepted" Then
            If M2PAY_SALE_REVERSAL_Output.Var_RESULT_TransactionResultId <> "" Then
                oRes.Main_NAME = m2pay_string_WAIT_FOR_CARD_SALE_REVERSAL
                oRes.Main_Counter_CURRENT = 0
                bw_sale.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

                M2PAY_TRANSACTION_RESULT_Input.Var_transactionResultId = M2PAY_SALE_REVERSAL_Output.Var_RESULT_TransactionResultId

                ' ##############################################
                ' M2PAY Loop on SALE REVERSAL
                ' ##############################################
                Do
                    ' Same polling rules as the sale loop: error exits, timeout after the counter
                    ' passes WaitCounter_Sec, otherwise a one-second sleep.
                    M2PAY_TRANSACTION_RESULT_Output = M2PAY_WebProcedure_TRANSACTION_RESULT(M2PAY_TRANSACTION_RESULT_Input)
                    oRes.Main_Counter_CURRENT += 1
                    oRes.Main_Counter_MAX = WaitCounter_Sec
                    bw_sale.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

                    If Not M2PAY_TRANSACTION_RESULT_Output.Var_RESULT_ERROR_TRY_CATCH = "" Then
                        Exit Do
                    ElseIf oRes.Main_Counter_CURRENT > oRes.Main_Counter_MAX AndAlso M2PAY_TRANSACTION_RESULT_Output.Var_RESPONSE = "" Then
                        M2PAY_TRANSACTION_RESULT_Output.Var_RESULT_ERROR_TRY_CATCH = m2pay_string_WAIT_TIMEOUT
                        Exit Do
                    Else
                        System.Threading.Thread.Sleep(1000)
                    End If

                Loop Until M2PAY_TRANSACTION_RESULT_Output.Var_RESPONSE <> ""

                ' ##############################################
                ' END M2PAY Loop on SALE REVERSAL
                ' ##############################################
                FormCloseOK = True
            Else

                ' No Transaction_ID 
                FormCloseOK = True
            End If

        Else

            ' Different StatusMessage from Rest service call
            FormCloseOK = True
        End If

        ' With a rejected start or no id, the transaction result published here is Nothing.
        v_ResultObj_M2PAY_TRANSACTION_RESULT = M2PAY_TRANSACTION_RESULT_Output
        v_ResultObj_M2PAY_SALE_REVERSAL = M2PAY_SALE_REVERSAL_Output

    End Sub

    ''' <summary>
    ''' Runs on the UI thread that created the worker in Load, so the labels can be changed directly
    ''' here.
    ''' </summary>
    Private Sub bw_sale_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_sale.ProgressChanged
        Try

            ' Implicit late-bound conversion of UserState to the progress type.
            Dim _Main_Counter As cls_rest_PROGRESS_INFO = e.UserState

            lbl_MAIN.Text = _Main_Counter.Main_NAME

            If _Main_Counter.Main_NAME = m2pay_string_OPERATION_STARTED_SALE Then
                lbl_MAIN.ForeColor = var_Color_MainLabel_START_SALE
            ElseIf _Main_Counter.Main_NAME = m2pay_string_OPERATION_STARTED_SALE_REVERSAL Then
                lbl_MAIN.ForeColor = var_Color_MainLabel_START_SALE_REVERSAL
            ElseIf _Main_Counter.Main_NAME = m2pay_string_WAIT_FOR_CARD_SALE Then
                lbl_MAIN.ForeColor = var_Color_MainLabel_WAIT_FOR_CARD_SALE
            ElseIf _Main_Counter.Main_NAME = m2pay_string_WAIT_FOR_CARD_SALE_REVERSAL Then
                lbl_MAIN.ForeColor = var_Color_MainLabel_WAIT_FOR_CARD_SALE_REVERSAL
            End If

            ' -1 blanks the counter. Values 0 to 10 show the full limit (80). Above 10 the label
            ' shows the remaining count; for example, current 30 shows 50 and sets the bar to 500
            ' px.
            If _Main_Counter.Main_Counter_CURRENT <> -1 Then
                If _Main_Counter.Main_Counter_CURRENT <= 10 Then
                    lbl_counter.Text = _Main_Counter.Main_Counter_MAX
                ElseIf _Main_Counter.Main_Counter_CURRENT > 10 Then
                    Dim ProgresVar As Integer = _Main_Counter.Main_Counter_MAX - _Main_Counter.Main_Counter_CURRENT
                    lbl_counter.Text = ProgresVar

                    ' Once remaining reaches zero or below, the bar keeps its last width.
                    If ProgresVar <= 0 Then
                    Else
                        lbl_progressbar.Width = ProgresVar * 10
                    End If
                End If

            Else
                lbl_counter.Text = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_sale_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_sale.RunWorkerCompleted
        Try
            ' Setting DialogResult on the modal form closes it, and FormClosing allows that now
            ' that the gate is open.
            If FormCloseOK Then Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
