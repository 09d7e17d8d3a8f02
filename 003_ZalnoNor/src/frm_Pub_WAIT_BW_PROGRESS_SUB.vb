' Shows a modal wait dialog with two progress bars while a BackgroundWorker runs a job chosen by
' v_UseIndex on v_ParamObj. The constructor styles and clears the labels, and Load creates and
' starts bw_main. DoWork runs the chosen subwork, which reports a main counter (days) and a sub
' counter (items) through ReportProgress, and ProgressChanged draws both. FormClosing refuses to
' close until FormCloseOK is set, which happens after the work ends or fails, together with
' DialogResult OK. Callers read v_ResultObj for output and Var_ErrorDescription, which is empty on
' success, for the exception message.
Imports System.ComponentModel
Imports System.Threading
Public Class frm_Pub_WAIT_BW_PROGRESS_SUB

    ''' <summary>
    ''' Checked by FormClosing; it stays False while the work runs so the user cannot close the
    ''' dialog early.
    ''' </summary>
    Private FormCloseOK As Boolean = False

    ''' <summary>
    ''' Cleared at the start of DoWork and filled with the exception message on failure, since
    ''' DialogResult is OK either way.
    ''' </summary>
    Public Var_ErrorDescription As String
    Private ThreadWaitMiliSec As Integer = 10
    ''' <summary>
    ''' Pause in milliseconds at the start of DoWork before any work begins.
    ''' </summary>
    Private ThreadWaitMiliSec_Main As Integer = 200

    ''' <summary>
    ''' A single progress record changed throughout the subwork; each report passes a new
    ''' cls_rest_PROGRESS_INFO built from it, not oRes itself.
    ''' </summary>
    Dim oRes As cls_rest_PROGRESS_INFO = New cls_rest_PROGRESS_INFO

    Public v_UseIndex As Enum_DB_Wait_With_Progress
    ''' <summary>
    ''' Must match the type the selected case expects; for ANALIZA_SKLADISTA it is cast to
    ''' cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste, and a mismatch throws inside DoWork and
    ''' ends up in Var_ErrorDescription.
    ''' </summary>
    Public v_ParamObj As Object
    ''' <summary>
    ''' Set only at the end of a completed subwork; it stays Nothing when the work fails before that
    ''' point or when v_UseIndex matches no case.
    ''' </summary>
    Public v_ResultObj As Object

    Public Sub New(ByVal UseIndex As Enum_DB_Wait_With_Progress,
                   ByVal Message As String,
                   ByVal ParamObj As Object)

        ' This call is required by the designer.
        Try

            InitializeComponent()
            v_UseIndex = UseIndex
            v_ParamObj = ParamObj
            ' Styling runs before the texts and progress values are set.
            Call Display_GUI()

            lbl_main.Text = Message
            lbl_current.Text = ""
            lbl_count.Text = ""
            lbl_current_sub.Text = ""
            lbl_count_sub.Text = ""

            UltraProgressBarMain.Value = 0
            UltraProgressBarSub.Value = 0

            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("11442000" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub cls_wait_progress_with_sub_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Assigning a new worker to the WithEvents field attaches the Handles methods to it,
            ' so DoWork, ProgressChanged and RunWorkerCompleted all fire for this instance.
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync() ' Start the background worker
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("11442001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub cls_wait_progress_with_sub_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If FormCloseOK = False Then
                ' Cancels every close attempt, including the title bar button, until the work has
                ' finished.
                e.Cancel = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("11442002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_DBPleaseWait_WithProgress_Caption
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("11442003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_current_sub)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_count_sub)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_current)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_PROGRESSBAR(UltraProgressBarSub)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_PROGRESSBAR(UltraProgressBarMain)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("11442004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Must be True before any ReportProgress call, or BackgroundWorker throws
            ' InvalidOperationException.
            bw_main.WorkerReportsProgress = True

            Var_ErrorDescription = ""

            System.Threading.Thread.Sleep(ThreadWaitMiliSec_Main)
            ' Only ANALIZA_SKLADISTA has work; any other value falls through and closes the dialog
            ' with no result.
            Select Case v_UseIndex
                Case Enum_DB_Wait_With_Progress.ANALIZA_SKLADISTA
                    Dim inObj As cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste = v_ParamObj
                    Call bw_main_Subwork_ANALIZA_RAZLIKA_NABAVE_UTROSKA_STANJA(inObj)

            End Select

            ' Setting DialogResult on the modal dialog closes it, and FormCloseOK lets FormClosing
            ' allow that.
            FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("11442005" & vbNewLine & ex.ToString)
            Var_ErrorDescription = ex.Message
            ' The failure path closes the dialog the same way, so callers must check
            ' Var_ErrorDescription, not DialogResult.
            FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try

            Dim oProgRes As cls_rest_PROGRESS_INFO = e.UserState
            ' A MAX of -1 leaves the main section untouched, 0 clears its count and bar, and a
            ' positive value shows CURRENT/MAX and a percentage; e.g. 3 of 12 gives "3/12" and a
            ' bar of 100*3/12 = 25.
            If oProgRes.Main_Counter_MAX <> -1 Then
                lbl_current.Text = oProgRes.Main_NAME
                If oProgRes.Main_Counter_MAX <> 0 Then
                    lbl_count.Text = oProgRes.Main_Counter_CURRENT & "/" & oProgRes.Main_Counter_MAX
                    UltraProgressBarMain.Value = 100 * oProgRes.Main_Counter_CURRENT / oProgRes.Main_Counter_MAX
                Else
                    lbl_count.Text = ""
                    UltraProgressBarMain.Value = 0
                End If
            End If

            ' The same -1, 0 and positive rules apply to the sub section.
            If oProgRes.Sub_Counter_MAX <> -1 Then
                lbl_current_sub.Text = oProgRes.Sub_NAME
                If oProgRes.Sub_Counter_MAX <> 0 Then
                    lbl_count_sub.Text = oProgRes.Sub_Counter_CURRENT & "/" & oProgRes.Sub_Counter_MAX
                    UltraProgressBarSub.Value = 100 * oProgRes.Sub_Counter_CURRENT / oProgRes.Sub_Counter_MAX
                Else
                    lbl_count_sub.Text = ""
                    UltraProgressBarSub.Value = 0
                End If
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("11442006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' Repeats the close from DoWork on the UI thread once the worker finishes.
            FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("11442007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub bw_main_Subwork_ANALIZA_RAZLIKA_NABAVE_UTROSKA_STANJA(ByVal inObj As cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste)

        ' Builds every calendar day from start to end inclusive; if start is later than end, the
        ' list is empty and no rows are added. The comparison uses the full date values, so start
        ' 01.03 00:00 and end 03.03 00:00 gives three days.
        Dim TmpDate_Start As Date = inObj.SelectedDay_Start
        Dim LoopDate As Date = TmpDate_Start
        Dim LoopDateList As List(Of Date) = New List(Of Date)

        Do While True
            If LoopDate > inObj.SelectedDay_End Then
                Exit Do
            End If
            LoopDateList.Add(LoopDate)
            LoopDate = LoopDate.AddDays(1)
        Loop

        Dim oSirovinaList As cls_osn_SIROVINA_List = New cls_osn_SIROVINA_List
        oSirovinaList.Query_IS_ACTIVE = 1
        oSirovinaList.Query_ONLY_ROBA = True
        ' Only active items with Query_ONLY_ROBA set are analysed, and the same list is used for
        ' every day.
        oSirovinaList = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(oSirovinaList)

        Dim i_date, i_si As Integer

        'Punimo tabelu
        Dim LoopDateMax As Integer = LoopDateList.Count
        Dim SirovinaMax As Integer = oSirovinaList.Lista_DTable.Rows.Count

        Dim TmpDate_End As Date

        Dim TmpSi_ID_PK As Integer
        Dim TmpSi_Ime As String
        Dim oNabavaUtrosak As cls_sklad_REPORT_Sirovina_Info_Full
        Dim oNabavaUtrosakResult As cls_sklad_REPORT_Nabava_Utrosak_Sirovine

        ' Every day is measured from 1 January of the current business year, so each result row is
        ' cumulative up to that day rather than covering a single day.
        Dim reference_start_date As DateTime = New Date(var_Config_DBASE.CurrentBussinessYear, 1, 1)

        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        ' The main counter counts days; the sub counter starts with MAX 0, so the sub bar shows
        ' empty.
        oRes.Main_Counter_MAX = LoopDateMax

        oRes.Sub_NAME = ""
        oRes.Sub_Counter_MAX = 0
        oRes.Sub_Counter_CURRENT = 0

        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        For i_date = 0 To LoopDateMax - 1
            TmpDate_End = LoopDateList.Item(i_date)
            ' Moves the end to 23:59:59 so the whole day is included.
            TmpDate_End = New Date(TmpDate_End.Year, TmpDate_End.Month, TmpDate_End.Day, 23, 59, 59)

            oRes.Main_NAME = LoopDateList.Item(i_date).ToString("dd.MM.yyyy")
            oRes.Main_Counter_CURRENT = i_date + 1

            oRes.Sub_NAME = ""
            oRes.Sub_Counter_CURRENT = 0
            ' Resets the sub section to 0/N before looping over the N items for this day.
            oRes.Sub_Counter_MAX = oSirovinaList.Lista_DTable.Rows.Count

            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            ' Both reports are rebuilt for each day and fed the same per-item info: this one for
            ' purchase and consumption values, the other for stock.
            oNabavaUtrosakResult = New cls_sklad_REPORT_Nabava_Utrosak_Sirovine(reference_start_date, TmpDate_End)

            Dim oResSirovinaStanja As cls_sklad_REPORT_Stanje_Detaljno = New cls_sklad_REPORT_Stanje_Detaljno
            oResSirovinaStanja.DateStart = reference_start_date
            oResSirovinaStanja.DateEnd = TmpDate_End

            For i_si = 0 To SirovinaMax - 1

                TmpSi_ID_PK = oSirovinaList.Lista_DTable.Rows(i_si).Item("si_id_pk")
                TmpSi_Ime = oSirovinaList.Lista_DTable.Rows(i_si).Item("si_ime")

                oRes.Sub_NAME = TmpSi_Ime
                oRes.Sub_Counter_CURRENT = i_si + 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

                ' One database call per item per day, so the total is days times items; e.g. 30
                ' days and 200 items gives 6000 calls.
                oNabavaUtrosak = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(TmpSi_ID_PK, reference_start_date, TmpDate_End, TmpDate_End, Date.MinValue)
                oNabavaUtrosakResult.AddItem(oNabavaUtrosak)

                oResSirovinaStanja.InsertSirovina(oNabavaUtrosak)

            Next

            oNabavaUtrosakResult.ResultDataView = oNabavaUtrosakResult.ResultDataTable.DefaultView

            ' Totals are summed from the result table rows, not from the added items directly.
            oNabavaUtrosakResult.Total_FinVrijednostNabave = 0.0R
            oNabavaUtrosakResult.Total_UtrosenaFinVrijednost = 0.0R

            Dim TmpDataRow As DataRow
            For Each TmpDataRow In oNabavaUtrosakResult.ResultDataTable.Rows
                oNabavaUtrosakResult.Total_FinVrijednostNabave += mod_convert_data_DB_To_APP_Get_DOUBLE(TmpDataRow("vrijednost_nabavljeno"))
                oNabavaUtrosakResult.Total_UtrosenaFinVrijednost += mod_convert_data_DB_To_APP_Get_DOUBLE(TmpDataRow("vrijednost_utroseno"))
            Next

            oResSirovinaStanja.ResultListDView_STANJE_SKLADISTA = oResSirovinaStanja.ResultList_STANJE_SKLADISTA.DefaultView
            oResSirovinaStanja.Recalculate_TOTAL()

            oRes.Sub_NAME = ""
            oRes.Sub_Counter_CURRENT = 0
            ' Shows 0/N again after the day's items are done, before the next day starts.
            oRes.Sub_Counter_MAX = oSirovinaList.Lista_DTable.Rows.Count

            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

            ' Purchase minus consumption minus stock, rounded to two decimals; e.g. 1000.00
            ' bought, 700.00 used and 300.00 in stock gives 0, while stock of 299.50 gives 0.50.
            Dim razlika_stvarnog_stanja_i_proracunskog As Double = mod_public_ROUND_DOUBLE(oNabavaUtrosakResult.Total_FinVrijednostNabave - oNabavaUtrosakResult.Total_UtrosenaFinVrijednost - oResSirovinaStanja.Total, 2)

            ' The caller's table must already have the columns named below; one row is added per
            ' day.
            Dim ResultDataRow As DataRow = inObj.ResultList_Dtable.NewRow
            ResultDataRow("Nadnevak_Start") = reference_start_date
            ResultDataRow("Nadnevak_End") = TmpDate_End
            ResultDataRow("Ukupno_Nabava") = oNabavaUtrosakResult.Total_FinVrijednostNabave
            ResultDataRow("Ukupno_Utrosak") = oNabavaUtrosakResult.Total_UtrosenaFinVrijednost
            ResultDataRow("Ukupno_Stanje") = oResSirovinaStanja.Total
            ResultDataRow("Ukupno_Razlika") = razlika_stvarnog_stanja_i_proracunskog

            ' A difference of 0.01 or more in either direction marks the day with str_GRESKA, so 0
            ' gives str_ISPRAVNO and 0.50 gives str_GRESKA.
            If Math.Abs(razlika_stvarnog_stanja_i_proracunskog) < 0.01 Then
                ResultDataRow("Opis") = str_ISPRAVNO
            Else
                ResultDataRow("Opis") = str_GRESKA
            End If

            inObj.ResultList_Dtable.Rows.Add(ResultDataRow)

        Next

        inObj.ResultList_DView = inObj.ResultList_Dtable.DefaultView
        ' Hands the same input object back with its filled table and view.
        v_ResultObj = inObj

    End Sub

End Class
