' Imports a list of supplier invoice records (CurObj.Primke_List) into the database on a
' background worker while the window shows live counts and a progress bar. The constructor clears
' and styles the labels, Load starts bw_main, and DoWork walks the list, tallying outcomes in the
' shared oRes and reporting after each change. ProgressChanged copies those tallies into the
' labels on the UI thread. The window refuses to close until FormCloseOK is set, which happens
' only after the work ends or fails, and CurObj must be assigned before the form loads.
Imports System.Windows.Forms

Public Class frm_Lanrera__WAIT_WITH_PROGRESS
    '----------- THREAD RESULT ----------
    Dim ThreadWaitMiliSec As Integer = 200
    ''' <summary>
    ''' Running tallies written only by DoWork; every report passes a new cls_progress built from it
    ''' rather than oRes itself.
    ''' </summary>
    Public oRes As New cls_progress
    ''' <summary>
    ''' Gate read by FormClosing; while False, every close attempt, including the window's close
    ''' button, is cancelled.
    ''' </summary>
    Dim FormCloseOK As Boolean = False
    '------------------------------------
    Public Var_ErrorDescription As String                           'VARIABLA U KOJU SE UPISUJE OPIS ERRORA, OVO MORA IMATI KADA SE DESI BILO KAKAV ERROR
    Public m_bw_ErrMess As String = ""
    '-------SPECIFIC VARIABLES-------------------
    Public CurObj As cls_lanrera_PARTNER_FAKTURE
    '--------------------------------------------
    '------------------------------------------------
    Public Sub New()

        ' Each setup step catches and logs its own errors, so a failure here leaves the form
        ' half-initialised rather than unconstructed.
        Try
            '############################
            ' This call is required by the designer.

            InitializeComponent()

            ' Blank the value labels first so nothing shows until the first progress report
            ' arrives.
            Call Clear_ALL_Strings()
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1865002300" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Lanrera__WAIT_WITH_PROGRESS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Because bw_main is bound with Handles, assigning a new instance moves the DoWork,
            ' ProgressChanged and RunWorkerCompleted handlers onto it before RunWorkerAsync starts
            ' it.
            bw_main = New System.ComponentModel.BackgroundWorker()          'Background worker jer se windows forma nezna refreshat od nekog posla koji se izvodi
            bw_main.RunWorkerAsync()                                        'Radi thread
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1865002301" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Lanrera__WAIT_WITH_PROGRESS_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Keeps the window open while the import runs; RunWorkerCompleted sets the flag before
            ' changing DialogResult so its own close is not blocked.
            If FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1865002302" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the caption and the fixed label captions from the shared string variables.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_Lanrera_FrmWait_MESSAGE
            Me.lbl_main.Text = str_Lanrera_FrmWait_UVOZ_PRIMKI_U_BLUEPOS_SUSTAV
            Me.lbl_stat_1.Text = str_Lanrera_LblStat_UKUPAN_BROJ_POSTOJECIH_RACUNA
            Me.lbl_stat_2.Text = str_Lanrera_LblStat_UKUPAN_BROJ_UNESENIH_RACUNA
            Me.lbl_stat_3.Text = str_Lanrera_LblStat_UKUPAN_BROJ_GRESAKA_U_OBRADI
            Me.lbl_stat_4.Text = str_Lanrera_LblStat_PRIMKE_IZVAN_POSLOVNE_GODINE
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1865002303" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every value label and the bar to zero; the caption labels are left to
    ''' SetAllStaticStrings.
    ''' </summary>
    Public Sub Clear_ALL_Strings()
        Try
            '------ ClearALL -------------
            Me.lbl_item.Text = ""
            Me.lbl_postojeci_broj.Text = ""
            Me.lbl_primke_izvan_posl_godine.Text = ""
            Me.lbl_uneseni_broj.Text = ""
            Me.lbl_greske_broj.Text = ""
            Me.lbl_counter.Text = ""
            Me.UltraProgressBarMain.Value = 0
            '-----------------------------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1865002304" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies fixed colours, shows error counts in maroon, and hands the bar to the shared
    ''' progress-bar styling routine.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '---------- FORM COLOR ----------------------
            Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(1, Byte), Integer))
            '---------- COLORS ---------------
            Me.lbl_main.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(124, Byte), Integer))
            Me.lbl_stat_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(124, Byte), Integer))
            Me.lbl_stat_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(124, Byte), Integer))
            Me.lbl_stat_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(124, Byte), Integer))
            Me.lbl_stat_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(124, Byte), Integer))

            '--------------------------------------
            Me.lbl_item.ForeColor = System.Drawing.Color.Black
            Me.lbl_postojeci_broj.ForeColor = System.Drawing.Color.Black
            Me.lbl_primke_izvan_posl_godine.ForeColor = System.Drawing.Color.Black
            Me.lbl_uneseni_broj.ForeColor = System.Drawing.Color.Black
            Me.lbl_greske_broj.ForeColor = System.Drawing.Color.Maroon
            Me.lbl_counter.ForeColor = System.Drawing.Color.Black
            '------------------------------------------

            '---------------------------------------
            Call SET_GUI_FORMS_ULTRA_PROGRESSBAR(Me.UltraProgressBarMain)
            '---------------------------------------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1865002305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and touches the controls only through ReportProgress; each record
    ''' lands in exactly one counter: inserted, already present, outside the business year, or
    ''' error.
    ''' </summary>
    Private Sub bw_main_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            '-------------------------------------------------------------------------------------------------------
            Dim CurPrimka As cls_lanrera_PARTNER_FAKTURA
            Dim obj_app_dw_primka_query As New cls_sklad_primka_external_list_query
            Dim obj_sklad_primka_external As cls_sklad_primka_external
            Dim obj_sklad_lista_primke_external As cls_sklad_lista_primke_external
            ' One database helper is reused for every lookup and insert in the loop.
            Dim oDB As New cls_db(PubVar_DB_CONNECTION_STRING)
            Dim CNT_MAX As Integer
            '----------------------------------------------------------
            '----------------------------------------------------------
            Dim CNT As Integer
            '--------------------
            CNT_MAX = Me.CurObj.Primke_List.Count
            '--------------------------------
            Me.bw_main.WorkerReportsProgress = True                               'REPORTING ALLOWED
            ' Cleared so the caller can treat an empty description as a run without a whole-loop
            ' failure.
            Me.Var_ErrorDescription = "" 'INITIALIZE VARIABLE
            '-----------------------------
            Me.oRes.Main_Counter_MAX = CNT_MAX                          'SET MAX

            '-------------ANALYZE AND OBJECTIFY --------------------------
            For CNT = 0 To CNT_MAX - 1
                ' Per-record Try means one bad record only raises the error count and the loop
                ' moves on to the next.
                Try
                    '-----------------------------
                    CurPrimka = CurObj.Primke_List(CNT)
                    '--------------------------------
                    oRes.Main_NAME = CurPrimka.var_BROJ_RACUNA  'SET CURRENT NAME
                    ' One-based for display, so the last of 8 records shows 8/8.
                    oRes.Main_Counter_CURRENT = CNT + 1 'SET CURRENT COUNTER
                    oRes.Main_Counter_MAX = CNT_MAX                          'SET MAX
                    ' Reported before processing, so the labels name the record being handled, not
                    ' the one just finished.
                    Me.bw_main.ReportProgress(0, New cls_progress(oRes)) 'REPORT ON CHANGE
                    '----------- VERIFY DOK-YEAR --------------
                    If CurPrimka.var_DATUM_RACUNA.Year = PubVar_POSLOVNA_GODINA Then

                        '--------------- PROVJERI DALI POSTOJI DOKUMENT U BAZI PODATAKA ----------------------------
                        obj_app_dw_primka_query.Query_broj = CurPrimka.var_BROJ_RACUNA
                        obj_app_dw_primka_query.Query_dob_oib = PubVar_Dobavljac_LANRERA_OIB
                        ' Looks up an existing header by invoice number plus the supplier's fixed
                        ' OIB; any returned row counts as a duplicate.
                        obj_sklad_lista_primke_external = oDB.DBase_Get_EXTERNAL_PRIMKE_ZAGLAVLJE(obj_app_dw_primka_query)      '--------- Procedura za dohvat činjenice da li dokument postoji --
                        ' Conversion runs before the existence test, so a record that cannot be
                        ' converted counts as an error even if it is already stored.
                        obj_sklad_primka_external = mod_convert_objects_Get_PRIMKA_EXTERNAL_From_LANRERA_PRIMKA(CurPrimka, Me.CurObj.Artikli_LANRERA_Obj)
                        ' Only an empty lookup result leads to an insert; existing documents are
                        ' never modified.
                        If obj_sklad_lista_primke_external.Lista_DTable.Rows.Count = 0 Then
                            '----- NE POSTOJI U BAZI PODATAKA -----
                            '--------------- INSERT DOCUMENT --------------------------------
                            obj_sklad_primka_external = oDB.DBase_Insert_EXTERNAL_PRIMKA_FULL(obj_sklad_primka_external)
                            With oRes
                                .Main_Counter_INSERTED += 1
                                Me.bw_main.ReportProgress(0, New cls_progress(oRes)) 'REPORT ON CHANGE
                            End With
                        Else
                            '----- POSTOJI U BAZI PODATAKA ... NE DIRATI ---
                            With oRes
                                ' Already present, so nothing is written for this record.
                                .Main_Counter_DUPLICATED1 += 1
                                Me.bw_main.ReportProgress(0, New cls_progress(oRes)) 'REPORT ON CHANGE
                            End With
                        End If
                        '-------- KRAJ PROVJERE DALI POSTOJI ---------------

                    Else
                        With oRes
                            ' Records dated in another year are counted but never looked up or
                            ' inserted.
                            .Main_Counter_IZVAN_POSL_GODINE += 1
                            Me.bw_main.ReportProgress(0, New cls_progress(oRes)) 'REPORT ON CHANGE
                        End With
                    End If

                    ' The pause is taken for every processed record, whatever its outcome.
                    Threading.Thread.Sleep(ThreadWaitMiliSec)
                Catch ex As Exception
                    ' The error count rises whichever step threw, whether the lookup, the
                    ' conversion or the insert.
                    With oRes
                        .Main_Counter_ERROR += 1
                        Me.bw_main.ReportProgress(0, New cls_progress(oRes)) 'REPORT ON CHANGE
                    End With
                    Threading.Thread.Sleep(ThreadWaitMiliSec)
                End Try

            Next

            ' Setting the flag before DialogResult lets the close pass the FormClosing check.
            Me.FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Reached when the loop cannot start, for example when CurObj is Nothing; the message
            ' is kept for the caller and the form is allowed to close.
            Call mod_log_ErrorFileWrite("1865002306" & vbNewLine & ex.ToString)
            Me.Var_ErrorDescription = ex.Message
            Me.FormCloseOK = True
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread, so the controls can be updated here directly.
    ''' </summary>
    Private Sub bw_main_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            '------------------------------
            Dim CurObj As cls_progress
            ' The UserState is the snapshot passed by ReportProgress, not the live oRes.
            CurObj = e.UserState
            '---------------------------
            Me.lbl_item.Text = CurObj.Main_NAME
            Me.lbl_postojeci_broj.Text = CurObj.Main_Counter_DUPLICATED1
            Me.lbl_primke_izvan_posl_godine.Text = CurObj.Main_Counter_IZVAN_POSL_GODINE
            Me.lbl_uneseni_broj.Text = CurObj.Main_Counter_INSERTED
            Me.lbl_greske_broj.Text = CurObj.Main_Counter_ERROR
            Me.lbl_counter.Text = CurObj.Main_Counter_CURRENT.ToString & "/" & CurObj.Main_Counter_MAX.ToString
            ' Guards an empty list; otherwise the bar shows a rounded percentage, e.g. 3 of 8
            ' gives 37.5, which CInt rounds to 38.
            If CurObj.Main_Counter_MAX <> 0 Then
                Me.UltraProgressBarMain.Value = CInt(100 * CurObj.Main_Counter_CURRENT / CurObj.Main_Counter_MAX)
            Else
                Me.UltraProgressBarMain.Value = 0
            End If
            '----------------------------------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1865002307" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, whether it finished or failed.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try

            ' Order matters: the flag must be set before DialogResult triggers the close that
            ' FormClosing would otherwise cancel.
            Me.FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1865002308" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
