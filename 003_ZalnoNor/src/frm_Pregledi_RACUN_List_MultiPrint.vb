' Reprints a list of receipts as copies on the POS printer, using a background thread while the
' dialog shows progress. Load starts a worker that walks the rows of the first table of the
' dataset given to SetData, reloads each receipt by its id, prints it and posts progress back to
' the UI thread with BeginInvoke. The form refuses to close until the worker asks it to. Escape,
' the cancel button or a close attempt only raise a flag, which the worker checks after each
' receipt. SetData must run before the form loads, because the worker reads var_CurrentObj.
Imports System.Threading
Public Class frm_Pregledi_RACUN_List_MultiPrint
    Public var_CurrentObj As cls_preg_Racuni_DETALJNA_List
    ''' <summary>
    ''' Only EventHandler_CloseForm sets this to True. Until then, FormClosing cancels every close.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    ''' <summary>
    ''' This is written on the UI thread and read by the worker after each receipt. A receipt that
    ''' has already started printing is therefore always finished.
    ''' </summary>
    Private FormTriedToClose As Boolean = False
    Private Thread_PRINT As Threading.Thread
    Private Return_obj As cls_main_RACUN
    Public Delegate Sub Delegate_DONE_ALL()
    Private v_count_TOTAL As Integer = 0
    Private v_count_CURRENT As Integer = 0
    ''' <summary>
    ''' A non-empty value marks a failed run. It decides whether an error box is shown and whether
    ''' the result is Abort.
    ''' </summary>
    Private v_PrintErrMess As String = ""
    Public Delegate Sub Delegate_StartPrintBill(ByVal BillNr As String)
    ' ---------------------------------------------------------------------------------------------------------
    '                               S   T   A   R   T   
    ' ---------------------------------------------------------------------------------------------------------
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("35110000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Pregledi_MultiTisakRacuna_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The worker starts in Load because the window handle exists by then. BeginInvoke
            ' needs that handle for the worker's progress and close calls.
            Thread_PRINT = New Threading.Thread(AddressOf Start_PRINT_NEW_THREAD)
            Thread_PRINT.Start()
        Catch ex As Exception
            mod_log_ErrorFileWrite("35110001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Pregledi_MultiTisakRacuna_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' A user's close is turned into a stop request, so the worker can end cleanly and
            ' close the form itself.
            If FormCloseOK = False Then
                e.Cancel = True
                FormTriedToClose = True
                Exit Sub
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("35110002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Pregledi_MultiTisakRacuna_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                ' Escape does not close the form directly; it only asks the worker to stop after
                ' the current receipt.
                FormTriedToClose = True

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("35110003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetData(in_Obj As cls_preg_Racuni_DETALJNA_List)
        Try
            var_CurrentObj = in_Obj

            UltraProgressBarMain.Value = 0
            lbl_currentBillNr.Text = ""

            ' This total is the denominator for the progress bar in EventHandler_StartPrintBill.
            v_count_TOTAL = in_Obj.ListaRacuna_DSet.Tables(0).Rows.Count
            v_count_CURRENT = 0

            lbl_count_TOTAL.Text = v_count_TOTAL
            lbl_count_CURRENT.Text = v_count_CURRENT

        Catch ex As Exception
            mod_log_ErrorFileWrite("35110004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmPreg_MulPrint_Caption
            lbl_main.Text = str_frmPreg_MulPrint_LblMain
            lbl_stat1.Text = str_frmPreg_MulPrint_LblStat_1
            lbl_stat2.Text = str_frmPreg_MulPrint_LblStat_2
            lab_F_options.Text = str_frmPreg_MulPrint_Foption
        Catch ex As Exception
            mod_log_ErrorFileWrite("35110005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Start_PRINT_NEW_THREAD()
        Try
            Dim i As Integer
            ' The row count is read once, so rows added later are not printed.
            Dim max_Cnt As Integer = var_CurrentObj.ListaRacuna_DSet.Tables(0).Rows.Count
            Dim objPrinter As cls_print_PRINTER_POS
            Dim currentRow As DataRow
            Dim varMain_Object_Racun As cls_main_RACUN

            For i = 0 To max_Cnt - 1 Step 1

                ' A fresh printer object is built from the POS configuration for each receipt.
                objPrinter = New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
                currentRow = var_CurrentObj.ListaRacuna_DSet.Tables(0).Rows.Item(i)

                ' Only the key is taken from the list row; the full receipt is reloaded from the
                ' database.
                Dim currentRacunId As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(currentRow.Item("rz_id_pk"))
                varMain_Object_Racun = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(currentRacunId)

                ' When printing is disabled, the receipt is still loaded and counted in the
                ' progress.
                If varConfig_ALLOW_RACUN_PRINT = True Then

                    varMain_Object_Racun.IsCopy = True
                    objPrinter.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_POS, varMain_Object_Racun, Nothing, Nothing)

                End If

                ' Progress is posted after the print call returns, so the label names the receipt
                ' just handled.
                Call CallDelegate_StartPrintBill(varMain_Object_Racun.Racun_Full_Nr)

                ' The stop flag is checked before the pause, so a cancel skips the wait.
                If FormTriedToClose = True Then Exit For

                ' The setting is in seconds. For example, 2 gives a 2000 ms pause, and this pause
                ' also follows the last receipt.
                Thread.Sleep(varConfig_PRINT_OPTIONS.Config_AUTOPRINT_SLEEP_LISTA_RACUNA * 1000)

            Next

            CallDelegate_CloseForm()

        Catch ex As Exception
            mod_log_ErrorFileWrite("35110007" & vbNewLine & ex.ToString)
            ' The first exception ends the whole run, so the remaining receipts are not printed.
            v_PrintErrMess = ex.Message
            CallDelegate_CloseForm()
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_count_TOTAL)
            SET_GUI_FORMS_LABEL_MAIN(lbl_count_CURRENT)
            SET_GUI_FORMS_LABEL_MAIN(lbl_currentBillNr)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_ULTRA_PROGRESSBAR(UltraProgressBarMain)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True

            Else

                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("35110008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            FormTriedToClose = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("351142337" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region " Delegates "
    Public Sub CallDelegate_StartPrintBill(ByVal inValue As String)
        Try
            ' BeginInvoke queues the update and returns at once, so printing does not wait on the
            ' UI.
            Me.BeginInvoke(New Delegate_StartPrintBill(AddressOf EventHandler_StartPrintBill), inValue)
        Catch ex As Exception
            mod_log_ErrorFileWrite("35110010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub CallDelegate_CloseForm()
        Try
            Me.BeginInvoke(New Delegate_DONE_ALL(AddressOf EventHandler_CloseForm))
        Catch ex As Exception
            mod_log_ErrorFileWrite("35110011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub EventHandler_StartPrintBill(ByVal inVal As String)
        Try
            v_count_CURRENT += 1
            lbl_count_CURRENT.Text = v_count_CURRENT
            ' The guard avoids dividing by zero on an empty list. For example, 3 of 8 receipts
            ' gives 100 × 0.375 = 37.5.
            If v_count_TOTAL <> 0 Then UltraProgressBarMain.Value = (100 * (v_count_CURRENT / v_count_TOTAL))
            lbl_currentBillNr.Text = inVal
        Catch ex As Exception
            mod_log_ErrorFileWrite("35110012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub EventHandler_CloseForm()
        Try
            ' A failed run is reported here, on the UI thread, so the user knows the remaining
            ' receipts were not printed.
            If v_PrintErrMess <> "" Then
                Dim frmMsgBox As New frm_Pub_MESSAGEBOX(v_PrintErrMess, Enum_MessageBox.MSG_ERROR)
                frmMsgBox.ShowDialog()
                frmMsgBox.Dispose()
            End If
            ' This must be set before DialogResult, because setting DialogResult starts a close
            ' that FormClosing would otherwise cancel.
            FormCloseOK = True
            ' Abort tells the caller that the run failed; OK means every row was handled or the
            ' user stopped it.
            Me.DialogResult = If(v_PrintErrMess <> "", DialogResult.Abort, DialogResult.OK)

        Catch ex As Exception
            mod_log_ErrorFileWrite("35110013" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
