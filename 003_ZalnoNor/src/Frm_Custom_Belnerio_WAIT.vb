''' <summary>
''' Shows a modal wait dialog while one of two stock reports is built on a BackgroundWorker, with
''' the job chosen by the index passed to the constructor. The caller must set ArgumentObj_1 and
''' ArgumentObj_2 before the form loads, because Load starts the worker at once. The worker stores
''' the finished report in ResObj, and each step sends progress that updates the labels and the bar.
''' The form can be closed only after FormCloseOK is set. Completion always ends with DialogResult
''' OK, so the caller tells failure apart by a non-empty Var_ErrorDescription.
''' </summary>
Public Class Frm_Custom_Belnerio_WAIT
    ''' <summary>
    ''' Stays False while the worker runs so that FormClosing cancels any close attempt; both the
    ''' success and the error paths set it.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    Public Var_ErrorDescription As String
    Dim ThreadWaitMiliSec As Integer = 50
    ''' <summary>
    ''' Shared progress state that the worker keeps changing; each report sends a new
    ''' cls_rest_PROGRESS_INFO built from it instead of this instance itself.
    ''' </summary>
    Dim oRes As New cls_rest_PROGRESS_INFO

    Public v_UseIndex As Integer
    Public ArgumentObj_1 As Object
    Public ArgumentObj_2 As Object
    Public ResObj As Object

    Public Sub New(ByVal UseIndex As Integer, ByVal Message As String)

        Try
            InitializeComponent()

            ' Only 1 (cigarette report) and 2 (stock state between two dates) do any work in
            ' DoWork.
            v_UseIndex = UseIndex

            'GUI
            Display_GUI()
            lbl_main.Text = Message
            lbl_current.Text = ""
            lbl_count.Text = ""
            UltraProgressBarMain.Value = 0

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3200122002000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Belnerio_Wait_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Assigning to bw_main, which the Handles clauses require to be WithEvents, attaches
            ' the DoWork, ProgressChanged and RunWorkerCompleted handlers to the new worker.
            bw_main = New ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3200122002001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Belnerio_Wait_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Cancels every close, including one by the user, until the worker has finished or
            ' failed.
            If FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3200122002002" & vbNewLine & ex.ToString)
        End Try
    End Sub

   
#Region " --- GUI ---"
    Private Sub Display_GUI()
        Try
            'POZADINSKA BOJA
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_current)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_count)
            SET_GUI_FORMS_ULTRA_PROGRESSBAR(Me.UltraProgressBarMain)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3200122002004" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region

#Region " --- BW --- "
    Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Must be True before the first ReportProgress call below, or that call throws.
            bw_main.WorkerReportsProgress = True

            ' Reset so that a non-empty value after completion means only that this run failed.
            Var_ErrorDescription = ""

            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = 0
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            System.Threading.Thread.Sleep(ThreadWaitMiliSec)

            ' Case 1 expects ArgumentObj_1 to be a cls_custom_Belnerio_IZVJ_CIGARETE. Case 2
            ' expects two Dates. Any other index does no work and ResObj stays Nothing.
            Select Case v_UseIndex
                Case 1
                    Dim ObjInData As cls_custom_Belnerio_IZVJ_CIGARETE
                    ObjInData = CType(Me.ArgumentObj_1, cls_custom_Belnerio_IZVJ_CIGARETE)
                    Call bw_main_DoWork_BELNERIO_IZVJESTAJ_CIGARETE(ObjInData)

                Case 2
                    Dim ObjInData_DateStart As Date = CType(Me.ArgumentObj_1, Date)
                    Dim ObjInData_DateEnd As Date = CType(Me.ArgumentObj_2, Date)

                    Call bw_main_Subwork_STANJE_SKLADISTA(ObjInData_DateStart, ObjInData_DateEnd)

            End Select

            System.Threading.Thread.Sleep(300)
            FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3200122002005" & vbNewLine & ex.ToString)
            ' Only the message reaches the caller; ResObj stays whatever the failed job had set,
            ' usually Nothing.
            Var_ErrorDescription = ex.Message

            FormCloseOK = True
        End Try

    End Sub

    Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            Dim sRes As cls_rest_PROGRESS_INFO = CType(e.UserState, cls_rest_PROGRESS_INFO)

            ' An empty name keeps the previous item name on screen instead of blanking it.
            If sRes.Main_NAME <> "" Then
                Me.lbl_current.Text = sRes.Main_NAME
            End If
            ' A zero maximum clears the counter and the bar and also avoids dividing by zero. For
            ' example, 3 of 8 gives 37.5, which CInt rounds to 38.
            If sRes.Main_Counter_MAX <> 0 Then
                Me.lbl_count.Text = sRes.Main_Counter_CURRENT & "/" & sRes.Main_Counter_MAX
                UltraProgressBarMain.Value = CInt(100 * sRes.Main_Counter_CURRENT / sRes.Main_Counter_MAX)
            Else
                Me.lbl_count.Text = ""
                UltraProgressBarMain.Value = 0
            End If

            Me.lbl_current.Refresh()
            Me.lbl_count.Refresh()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3200122002006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            FormCloseOK = True
            ' Runs after success and after a caught error alike, so the dialog result is OK in
            ' both cases.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3200122002007" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region

#Region " --- BW FUNCTIONS --- "
    Sub bw_main_DoWork_BELNERIO_IZVJESTAJ_CIGARETE(ByVal inObj As cls_custom_Belnerio_IZVJ_CIGARETE)
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        ' A maximum of 1 makes the bar show 0/1 while the article list loads, instead of leaving
        ' the counter blank.
        oRes.Main_Counter_MAX = 1
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        'CIGARETE SU ROBA
        Dim oData As New cls_osn_ARTIKAL_List
        ' Loads all active articles; the cigarette rows are then picked out of this full table
        ' inside CIGARETE_DataTable_FILL_MAIN_DATA.
        oData.Query_IS_ACTIVE = 1
        oData = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(oData)

        'INIT OBJ
        Dim oFull As New cls_custom_Belnerio_IZVJ_CIGARETE

        oFull.DateStart = inObj.DateStart
        oFull.DateEnd = inObj.DateEnd
        oFull.Grupa_Artikala_ID_CIGARETE = inObj.Grupa_Artikala_ID_CIGARETE
        oFull.Artikli_DTable_FULL = oData.Lista_DTable
        oFull.CIGARETE_DataTable_FILL_MAIN_DATA()

        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        ' The real maximum is known only after the cigarette table is filled, so the counter
        ' restarts here.
        oRes.Main_Counter_MAX = oFull.Artikli_DTable_CIGARETE.Rows.Count
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        Dim oInRes As cls_sklad_REPORT_Sirovina_Info_Full
        Dim lSiID As Integer
        Dim sTmpTransDate As String
        For Each drow As DataRow In oFull.Artikli_DTable_CIGARETE.Rows
            lSiID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(drow.Item("si_id_pk")))
            ' Despite the variable name, it holds the article name (ar_naziv), which is shown as
            ' the current item.
            sTmpTransDate = mod_convert_data_DB_To_APP_Get_TEXT(drow.Item("ar_naziv"))

            oRes.Main_NAME = sTmpTransDate
            oRes.Main_Counter_CURRENT += 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            ' The end date is passed in both the third and fourth positions, and Nothing in the
            ' fifth; the stock-state job uses a different order.
            oInRes = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(lSiID, inObj.DateStart, inObj.DateEnd, inObj.DateEnd, Nothing)

            oFull.CIGARETE_DataTable_FILL_RESULT_DATA(oInRes)
            System.Threading.Thread.Sleep(10)
        Next

        ' Totals are recalculated once, after all rows have been filled, and ResObj is set only
        ' after that.
        oFull.CIGARETE_DataTable_RECALCULATE_TOTAL()


        ResObj = oFull
    End Sub

    Sub bw_main_Subwork_STANJE_SKLADISTA(ByVal inDateStart As Date, ByVal inDateEnd As Date)
        Dim i As Integer
        Dim lSiID As Integer
        Dim sNaziv As String
        Dim sGrupa As String
        Dim lTotal_Sirovina As Integer

        'GET DATA CONTENT
        Dim oData As New cls_osn_SIROVINA_List
        oData.Query_IS_ACTIVE = 1
        ' Limits the list to active items flagged as goods; all of them are counted for progress,
        ' even those skipped below.
        oData.Query_ONLY_ROBA = True

        oData = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(oData)

        lTotal_Sirovina = oData.Lista_DTable.Rows.Count

        'INIT OBJ
        Dim oFull As New cls_sklad_REPORT_Stanje_Detaljno

        oFull.DateStart = inDateStart
        oFull.DateEnd = inDateEnd

        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = lTotal_Sirovina
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        Dim oInRes As cls_sklad_REPORT_Sirovina_Info_Full
        For i = 0 To (lTotal_Sirovina - 1)
            lSiID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(oData.Lista_DTable.Rows(i).Item("si_id_pk")))
            sNaziv = mod_convert_data_DB_To_APP_Get_TEXT(oData.Lista_DTable.Rows(i).Item("si_ime"))
            ' The group id is turned into a string so it can be compared with the cigarette group
            ' constant; items in that group are left out of this report.
            sGrupa = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(oData.Lista_DTable.Rows(i).Item("si_grupa_fk")))

            oRes.Main_NAME = sNaziv
            oRes.Main_Counter_CURRENT = i + 1
            oRes.Main_Counter_MAX = lTotal_Sirovina
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            If sGrupa <> mod_custom_BELNERIO_GRUPA_SIROVINA_CIGARETE_ID Then
                oInRes = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(lSiID, oFull.DateStart, oFull.DateEnd, Nothing, oFull.DateEnd)
                oFull.InsertSirovina(oInRes)
            End If

        Next

        ' The view is taken before Recalculate_TOTAL, so it reflects whatever that call changes in
        ' the underlying table.
        oFull.ResultListDView_STANJE_SKLADISTA = oFull.ResultList_STANJE_SKLADISTA.DefaultView
        oFull.Recalculate_TOTAL()

        ResObj = oFull
    End Sub
#End Region

End Class
