' Runs one long warehouse or turnover job on a BackgroundWorker behind a modal wait dialog with a
' progress bar, then hands the result back to the caller. The caller builds the form with a job
' index and a database object, fills ArgumentObj_1 to ArgumentObj_4, and shows it. Load starts the
' worker, and DoWork casts the arguments and dispatches on v_UseIndex to one job method, which
' writes its result into ResObj and sometimes ResObj2. Progress flows through the shared oRes
' object: a job updates it and passes a new cls_rest_PROGRESS_INFO built from it to
' ReportProgress, and ProgressChanged paints the labels and bar on the UI thread. Closing is
' refused until the worker finishes or fails; RunWorkerCompleted then sets DialogResult to OK, and
' a failure shows only in Var_ErrorDescription.
Imports System.ComponentModel
Public Class frm_Pub_WAIT_BW_PROGRESS
    '----------------------------------------------------------------------------------------------------------------------------    GLOBALNE VARIJABLE ZA FORMU
    '------------------------------------------------------------------------------------------------------    GLOBALNE VARIJABLE ZA FORMU
    Private FormCloseOK As Boolean = False            'ova varijabla se koristi za zabranu zatvaranja barem kurac dok ne rijesim sve sto treba
    ''' <summary>
    ''' DoWork sets this to an empty string before a job starts and to the exception message when
    ''' the job throws. DialogResult is OK in both cases, so after the dialog returns the caller
    ''' must treat a non-empty value as the only sign that the job failed and that ResObj may be
    ''' unset or partly filled.
    ''' </summary>
    Public Var_ErrorDescription As String             'koristi se samo za podizanje ERROR Description-a nazad u parentForm
    ''' <summary>
    ''' Pause in milliseconds after the first progress report in DoWork, so the cleared labels and
    ''' empty bar are painted before the selected job starts sending its own reports.
    ''' </summary>
    Private ThreadWaitMiliSec As Integer = 200
    ''' <summary>
    ''' Progress state that only the job methods write, on the worker thread. Each report passes a
    ''' new cls_rest_PROGRESS_INFO built from it rather than oRes itself, so ProgressChanged reads
    ''' its own instance while the job goes on changing oRes. A Main_NAME of "" leaves the
    ''' current-item label as it was, and a Main_Counter_MAX of 0 clears the count label and sets
    ''' the bar to 0, which the jobs use while a count is not yet known.
    ''' </summary>
    Private oRes As New cls_rest_PROGRESS_INFO
    '----------------------------------------------------------------------------------------------------------------------------    VARIJABLE ZA ULAZ     I    IZLAZ     KOJE POSALJI U FORMU
    '------------------------------------------------------------------------------------------------------    VARIJABLE ZA ULAZ
    Public v_UseIndex As Enum_DB_Wait_With_Progress
    ''' <summary>
    ''' Job inputs read by DoWork. They must be assigned after the constructor and before the form
    ''' is shown, because Load starts the worker at once. What each slot holds depends on
    ''' v_UseIndex: STANJE_SKLADISTA reads start and end dates from slots 1 and 2,
    ''' NABAVA_UTROSAK_SIROVINA adds a DataTable in slot 3, and STANJE_SKLADISTA_NABAVNI_NALOG_AUTO
    ''' takes a category ID and a filter ID from slots 3 and 4.
    ''' </summary>
    Public ArgumentObj_1 As Object
    Public ArgumentObj_2 As Object
    Public ArgumentObj_3 As Object
    Public ArgumentObj_4 As Object

    '------------------------------------------------------------------------------------------------------    VARIJABLE ZA IZLAZ
    Public ResObj As Object
    ''' <summary>
    ''' Second result slot, set only by the image clean-up job (number of deleted image files) and
    ''' the table insert job (number of failed inserts). ResObj carries the main result of every job
    ''' and is read by the caller once the dialog has closed.
    ''' </summary>
    Public ResObj2 As Object

    '----------------------------------------------------------------------------------------------------------------------------    INIT I LOAD STANDARD FUNKCIJE ZA INICIJALIZACIJU I LOAD FORME
    '------------------------------------------------------------------------------------------------------    INIT
    Private cur_DatabaseObject As cls_db_DATABASE
    ''' <summary>
    ''' Stores the database object and job index, applies the skin, shows Message in the headline
    ''' label, and clears the item label, count label and bar before any worker runs. The whole body
    ''' is in one Try, so the constructor never throws: a failing step is logged and the steps after
    ''' it are skipped, leaving those controls with their designer values.
    ''' </summary>
    Public Sub New(ByVal UseIndex As Enum_DB_Wait_With_Progress, ByVal in_DatabaseObject As cls_db_DATABASE, ByVal Message As String)
        Try
            InitializeComponent()

            'spremanje DATABASE parent objekta u lokalnu varijablu|| ovo sam morao dodati jer mi parent forma ne moze osiguravati da se izbjegne kriticna sekcija 
            cur_DatabaseObject = in_DatabaseObject


            v_UseIndex = UseIndex


            ' Styling runs before the texts are set; it only changes colours and fonts of the
            ' form, the three labels and the bar, so the texts set next are not affected by it.
            Display_GUI()

            lbl_main.Text = Message
            lbl_current.Text = ""
            lbl_count.Text = ""

            UltraProgressBarMain.Value = 0


            SetAllStaticStrings()

        Catch ex As Exception
            ' Every catch in this form writes its own fixed code followed by the full exception
            ' text to the error log file. Each method uses a different code, so a log entry shows
            ' which method failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3200122002000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------    LOAD
    Private Sub frm_PUBLIC_DB_Wait_With_Progress_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Load is the only place the worker is started, so the job begins as soon as the dialog is
        ' shown, and the ProgressChanged and RunWorkerCompleted events are raised back on the UI
        ' thread that started it.
        Try
            '-------------------------------------
            ' POKRETANJE BW THREADA S OVOG MJESTA zbog povratne komunikacije
            bw_main = New BackgroundWorker
            ' bw_main is bound through Handles clauses, so assigning a new BackgroundWorker to the
            ' field attaches DoWork, ProgressChanged and RunWorkerCompleted to the new instance
            ' before RunWorkerAsync starts it. If anything here throws, the error is logged and no
            ' job runs, and the dialog then cannot be closed, since FormCloseOK is never set.
            bw_main.RunWorkerAsync()



        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3200122002001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------    FORM_UNLOAD
    Private Sub frm_PUBLIC_DB_Wait_With_Progress_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancels every close request, including the title-bar close button and Alt+F4, while
        ' FormCloseOK is False. The flag is set only in the DoWork catch and in
        ' RunWorkerCompleted, so the dialog can close only after the job has finished or failed.
        Try
            If (FormCloseOK = False) Then
                e.Cancel = True 'ova varijabla se koristi za zabranu zatvaranja barem kurac dok ne rijesim sve sto treba
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3200122002002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '----------------------------------------------------------------------------------------------------------------------------    LOCAL FUNKCIJE
    '------------------------------------------------------------------------------------------------------    POSTAVI SVE STATIC STRINGOVE
    Public Sub SetAllStaticStrings()
        ' Public so the caption can be set again from outside; it only copies the shared caption
        ' string into the window title.
        Try
            '-------------------------------------- WINDOW TITLE

            Me.Text = str_DBPleaseWait_WithProgress_Caption

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3200122002003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------    POSTAVI SVE GUI_COLORS
    Private Sub Display_GUI()
        ' Applies the shared skin objects: form background colour, headline style for the message
        ' label, normal label style for the item and count labels, and the common progress bar
        ' style.
        Try

            '--------------------------------------------    BAZNO
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '-------------------------------------------    LABELE
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_MAIN(lbl_current)
            SET_GUI_FORMS_LABEL_MAIN(lbl_count)


            '---------------------------------------     ULTRA_LABELE
            SET_GUI_FORMS_ULTRA_PROGRESSBAR(UltraProgressBarMain)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3200122002004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '----------------------------------------------------------------------------------------------------------------------------    BACKGROUND WORKER KONTROLA
    '------------------------------------------------------------------------------------------------------    DO WORK     FUNKCIJA
    Private Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork

        ' Runs on the worker thread. WorkerReportsProgress must be True before the first
        ' ReportProgress call, otherwise the worker throws InvalidOperationException; setting it
        ' here still comes first because every report is made from this method or from the job it
        ' calls.
        Try
            bw_main.WorkerReportsProgress = True


            '------------------    RESET I POČETNO PODEŠAVANJE ZAŠTITE I GUI-a

            Var_ErrorDescription = ""
            ' Clears the shared progress state and sends it once, so the dialog shows an empty
            ' item label, no count and an empty bar while the job is being prepared.
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = 0
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            ' Sleeps on the worker thread only; the UI thread stays free to paint the cleared
            ' state and handle the first report.
            Threading.Thread.Sleep(ThreadWaitMiliSec)


            ' Dispatches on v_UseIndex. Each branch assigns ArgumentObj values to typed locals
            ' through implicit late-bound conversion, so a value of the wrong type throws
            ' InvalidCastException, which the catch below records. An object argument that was
            ' never set reaches the job as Nothing. An index with no Case runs no job, leaves
            ' ResObj as it was and still completes with OK.
            Select Case v_UseIndex
                Case Enum_DB_Wait_With_Progress.KALKULACIJA_ARTIKALA
                    ' The article list is changed in place by the job and also returned in ResObj.
                    Dim inObj As cls_osn_ARTIKAL_List = ArgumentObj_1
                    bw_main_DoWork_SKLADISTE_KALKULACIJA_ARTIKALA(inObj)

                Case Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA
                    Dim inObj As cls_izvj_List_DNEVNI_PROMETI_Osnovno = ArgumentObj_1
                    bw_main_DoWork_KNJIGA_DNEVNIH_PROMETA(inObj)

                Case Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_POREZIMA
                    Dim inObj As cls_izvj_List_DNEVNI_PROMETI_Porezi = ArgumentObj_1
                    bw_main_DoWork_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA(inObj)

                Case Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA
                    Dim inObj As cls_izvj_List_DNEVNI_PROMETI_Placanja = ArgumentObj_1
                    bw_main_DoWork_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA(inObj)

                Case Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA_POREZI
                    Dim inObj As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi = ArgumentObj_1
                    bw_main_DoWork_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_POREZIMA(inObj)

                ' The dates come from slots 1 and 2; the job fetches its own list of active goods
                ' items instead of taking one from the caller.
                Case Enum_DB_Wait_With_Progress.STANJE_SKLADISTA
                    Dim inDateStart As Date = ArgumentObj_1
                    Dim inDateEnd As Date = ArgumentObj_2
                    bw_main_Subwork_STANJE_SKLADISTA(inDateStart, inDateEnd)

                Case Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE
                    Dim InObj As cls_izvj_Mat_UTROSAK_SIROVINE = ArgumentObj_1
                    bw_main_Subwork_UTROSAK_SIROVINE(InObj)

                Case Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE_OTPISI_CALVATEC
                    Dim InObj As cls_izvj_Mat_UTROSAK_SIROVINE = ArgumentObj_1
                    bw_main_Subwork_UTROSAK_SIROVINE_OTPISI_CALVATEC(InObj)

                ' Here the caller chooses the items: slot 3 must be a DataTable with si_id_pk and
                ' si_ime columns.
                Case Enum_DB_Wait_With_Progress.NABAVA_UTROSAK_SIROVINA
                    Dim inDateStart As Date = ArgumentObj_1
                    Dim inDateEnd As Date = ArgumentObj_2
                    Dim inSirovineDTable As DataTable = ArgumentObj_3
                    bw_main_Subwork_NABAVA_UTROSAK_SIROVINA(inDateStart, inDateEnd, inSirovineDTable)

                ' Slots 3 and 4 are compared with -1, which turns the category or stock filter
                ' off; any other value filters as described in the job method.
                Case Enum_DB_Wait_With_Progress.STANJE_SKLADISTA_NABAVNI_NALOG_AUTO
                    Dim inDateStart As Date = ArgumentObj_1
                    Dim inDateEnd As Date = ArgumentObj_2
                    Dim Kategorija_ID As Integer = ArgumentObj_3
                    Dim Filter_ID As Integer = ArgumentObj_4
                    bw_main_Subwork_STANJE_SKLADISTA_NABAVNI_NALOG_AUTO(inDateStart, inDateEnd, Kategorija_ID, Filter_ID)

                Case Enum_DB_Wait_With_Progress.NEUSKLADENE_SIROVINE
                    Dim InObj As cls_sklad_SERVIS_Neuskladene_Sirovine = ArgumentObj_1
                    bw_main_Subwork_NEUSKLADENE_SIROVINE(InObj)

                Case Enum_DB_Wait_With_Progress.STANJE_SKLADISTA_NABAVNI_NALOG_SELECT
                    Dim inDateStart As Date = ArgumentObj_1
                    Dim inDateEnd As Date = ArgumentObj_2
                    Dim inSirovineDTable As DataTable = ArgumentObj_3
                    bw_main_Subwork_STANJE_SKLADISTA_NABAVNI_NALOG_SELECT(inDateStart, inDateEnd, inSirovineDTable)

                ' Takes no arguments; the job works from the article list and the two image
                ' folders, and returns two counts.
                Case Enum_DB_Wait_With_Progress.GALERIJA_SLIKA_OPTIMIZACIJA
                    bw_main_Subwork_GALERIJA_SLIKA_OPTIMIZACIJA()

                ' Slot 1 is the last existing table number and slot 2 how many tables to add; both
                ' must convert to Integer.
                Case Enum_DB_Wait_With_Progress.STOLOVI_AUTO_UNOS
                    Dim in_ZadnjiBrojStola As Integer = ArgumentObj_1
                    Dim in_BrojStolovaZaUnos As Integer = ArgumentObj_2
                    bw_main_Subwork_STOLOVI_AUTO_UNOS(in_ZadnjiBrojStola, in_BrojStolovaZaUnos)

                ' The three INVENTURA cases share one parameter class but run different jobs:
                ' building the selection list, inserting the rows of a chosen table, and inserting
                ' by category.
                Case Enum_DB_Wait_With_Progress.INVENTURA_KALKULACIJA_SIROVINA
                    Dim inObj As cls_sklad_INVENTURA_LISTA_SIROVINA_Param = ArgumentObj_1
                    bw_main_Subwork_INVENTURA_SELECT_SIROVINE_ZA_GRUPNI_UNOS(inObj)

                Case Enum_DB_Wait_With_Progress.INVENTURA_UNOS_SIROVINA_GRUPNO
                    Dim inObj As cls_sklad_INVENTURA_LISTA_SIROVINA_Param = ArgumentObj_1
                    bw_main_Subwork_INVENTURA_UNOS_SIROVINA_GRUPNO(inObj)

                Case Enum_DB_Wait_With_Progress.INVENTURA_UNOS_SIROVINA_GRUPA
                    Dim inObj As cls_sklad_INVENTURA_LISTA_SIROVINA_Param = ArgumentObj_1
                    bw_main_Subwork_INVENTURA_UNOS_SIROVINA_GRUPA(inObj)

                Case Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_INVENTURA
                    ' The three AUTO_KOREKCIJA cases each take one saved document and return a new
                    ' correction object built from it, leaving prices recalculated per line.
                    Dim inObj As cls_sklad_INVENTURA_Item = ArgumentObj_1
                    bw_main_Subwork_AUTO_KOREKCIJA_INVENTURA(inObj)

                Case Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_IZDATNICA
                    Dim inObj As cls_sklad_IZDATNICA_Item = ArgumentObj_1
                    bw_main_Subwork_AUTO_KOREKCIJA_IZDATNICA(inObj)

                Case Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_OTPIS
                    Dim inObj As cls_sklad_OTPIS_Item = ArgumentObj_1
                    bw_main_Subwork_AUTO_KOREKCIJA_OTPIS(inObj)

                Case Enum_DB_Wait_With_Progress.KNJIGA_IZLAZNIH_RACUNA
                    Dim inObj As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA = ArgumentObj_1
                    bw_main_Subwork_KNJIGA_IZLAZNIH_RACUNA(inObj)

                Case Enum_DB_Wait_With_Progress.MATERIJALNA_KARTICA_SIROVINA_MULTI_PDF
                    Dim inObj As cls_sklad_REPORT_Sirovina_Info_Full_Auto_PDF = ArgumentObj_1
                    bw_main_Subwork_MATERIJALNA_KARTICA_SIROVINA_MULTI_PDF(inObj)

                ' Takes no arguments; every list the check needs is queried inside the job.
                Case Enum_DB_Wait_With_Progress.ANALIZA_SKLADISTA
                    bw_main_DoWork_ANALIZA_SKLADISTA()

                Case Enum_DB_Wait_With_Progress.AUTO_OTPIS
                    Dim inObj As cls_sklad_OTPIS_Item_Auto = ArgumentObj_1
                    bw_main_Subwork_AUTO_OTPIS(inObj)

            End Select
        Catch ex As Exception   'u slucaju ERRORa
            ' Any exception thrown by a job ends up here, because the job methods do not catch
            ' their own errors except the per-insert Try in the table job. The error is logged,
            ' its message kept for the caller and FormCloseOK raised. The exception is not
            ' rethrown, so RunWorkerCompleted still runs, sees no error, and closes the dialog
            ' with OK.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3200122002005" & vbNewLine & ex.ToString)
            Var_ErrorDescription = ex.Message
            FormCloseOK = True           'ova varijabla se koristi za zabranu zatvaranja barem kurac dok ne rijesim sve sto treba
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------    PROGRESS CHANGED    FUNKCIJA
    Private Sub bw_main_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        ' Runs on the UI thread for each ReportProgress call. The percentage argument is always 0
        ' in this form, so the bar value is worked out from the counters carried in UserState
        ' instead.
        Try
            '-------------------    SETUP GUI-a
            Dim tREsponse As cls_rest_PROGRESS_INFO = e.UserState

            ' An empty Main_NAME leaves lbl_current on the previous item, so the empty name most
            ' jobs send at the end does not blank the label.
            If tREsponse.Main_NAME = "" Then
            Else : lbl_current.Text = tREsponse.Main_NAME
            End If

            ' With a non-zero maximum the count shows as "current/max" and the bar gets the
            ' rounded percentage. Example: 1 of 8 gives 100 * 1 / 8 = 12.5, which CInt rounds to
            ' the even 12; 3 of 8 gives 37.5, rounded to 38; 8 of 8 gives 100. A maximum of 0 is
            ' the state used before a count is known and shows an empty count and an empty bar.
            If tREsponse.Main_Counter_MAX <> 0 Then
                lbl_count.Text = tREsponse.Main_Counter_CURRENT & "/" & tREsponse.Main_Counter_MAX

                UltraProgressBarMain.Value = CInt(100 * tREsponse.Main_Counter_CURRENT / tREsponse.Main_Counter_MAX)

            Else
                lbl_count.Text = ""

                UltraProgressBarMain.Value = 0
            End If

            ' Refresh invalidates and repaints each control at once instead of waiting for the
            ' next paint message, so fast runs of reports still show on screen.
            lbl_current.Refresh()
            lbl_count.Refresh()
            UltraProgressBarMain.Refresh()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3200122002006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------    WORKER COMPLETLEY    FUNKCIJE
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted

        ' Runs on the UI thread after DoWork returns, after a success as well as after a caught
        ' failure. FormCloseOK must be set before DialogResult, because assigning DialogResult on
        ' a modal form starts the close that FormClosing would otherwise cancel.
        Try
            '-------------------    SETUP GUI-a
            FormCloseOK = True              'ova varijabla se koristi za zabranu zatvaranja barem kurac dok ne rijesim sve sto treba

            DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3200122002007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '============================================================================================================================================================
    '===========================================================   BG_WORKER    FUNKCIJE BELOW   ==============================================================
    '============================================================================================================================================================
    '============================================================================================================================================================
    Public Sub bw_main_DoWork_SKLADISTE_KALKULACIJA_ARTIKALA(inObj As cls_osn_ARTIKAL_List)
        ' Adds four Double columns to the caller's article table and fills them row by row from a
        ' price calculation built from each row's article: selling VPC price, total purchase VPC,
        ' margin and margin percent. The same list object comes back in ResObj, so the caller's
        ' DataTable is changed in place; Columns.Add throws DuplicateNameException if a column of
        ' that name is already present, which ends the job through the DoWork catch.
        Dim i As Integer
        Dim NumberOfRows As Integer
        Dim CurKalk As cls_man_KALKULACIJA_ARTIKLA_Item
        Dim CurArtikl As cls_osn_ARTIKAL_Item
        Dim QueryDatePeriod_Start As Date = New Date(2000, 1, 1, 0, 0, 0)
        Dim QueryDatePeriod_End As Date = New Date(2100, 1, 1, 0, 0, 0)

        '--------------------------  CREIRANJE DODATNIH KOLONA U DATATABLEU

        inObj.Lista_DTable.Columns.Add("Cijena_VPC", Type.GetType("System.Double"))
        inObj.Lista_DTable.Columns.Add("UkupnoNab_VPC", Type.GetType("System.Double"))
        inObj.Lista_DTable.Columns.Add("Marza", Type.GetType("System.Double"))
        inObj.Lista_DTable.Columns.Add("Marza_Postotak", Type.GetType("System.Double"))
        '----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        NumberOfRows = inObj.Lista_DTable.Rows.Count

        ' One report per row, with the article name as the item and the count running from 1 to
        ' NumberOfRows. An empty table skips the loop and returns the table with the four new
        ' columns and no rows.
        For i = 0 To NumberOfRows - 1

            '-----------------    GET CUR DATA
            CurArtikl = mod_objects_from_row_Get_ARTIKAL_From_DataRow(inObj.Lista_DTable.Rows(i))
            ' The article is read from the row and the calculation is derived from that article,
            ' so the new columns reflect only that row's own values.
            CurKalk = mod_object_to_object_Get_KALKULACIJA_ARTIKLA_From_ARTIKAL(CurArtikl)
            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   
            oRes.Main_NAME = CurArtikl.Naziv
            oRes.Main_Counter_CURRENT = i + 1
            oRes.Main_Counter_MAX = NumberOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ
            '-----------------    SET CUR_DATA
            inObj.Lista_DTable.Rows(i).Item("Cijena_VPC") = CurKalk.prod_VPC
            inObj.Lista_DTable.Rows(i).Item("UkupnoNab_VPC") = CurKalk.uk_nab_VPC
            '----
            inObj.Lista_DTable.Rows(i).Item("Marza") = CurKalk.marza
            inObj.Lista_DTable.Rows(i).Item("Marza_Postotak") = CurKalk.marza_postotak

        Next

        ' ResObj holds the same cls_osn_ARTIKAL_List that came in through ArgumentObj_1.
        ResObj = inObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_DoWork_KNJIGA_DNEVNIH_PROMETA(inObj As cls_izvj_List_DNEVNI_PROMETI_Osnovno)
        ' Builds the day-by-day turnover book: one basic financial summary query per day in the
        ' range, a row in ListaPrometa for each day whose total is not zero, and then one PERIOD
        ' query over the whole range for the totals shown with the list.
        Dim current_day As Date
        Dim StringArray_Of_DAYS As New List(Of Date)
        Dim i As Integer
        Dim NumberOfDays As Integer
        Dim CurFinObj As cls_izvj_Fin_OSNOVNO

        '--------------------------------------------------------------
        '--------------------------------------------------------------    IZRADA LISTE DANA ZA GENERIRATI PROMET U RACUNIMA KOJI SU IZDANI
        '--------------------------------------------------------------
        current_day = inObj.Selected_Day_Start
        ' Start is inclusive and end exclusive, stepping one day at a time from the start time of
        ' day. Example: a start at midnight of day D and an end at midnight of D+3 give D, D+1 and
        ' D+2. Equal start and end give no days, so no rows are added, though the period totals
        ' below are still queried.
        While current_day < inObj.Selected_Day_End
            StringArray_Of_DAYS.Add(current_day)
            current_day = current_day.AddDays(1)

        End While


        ' The day count is the progress maximum, so the bar moves once per day whether or not the
        ' day produces a row.
        NumberOfDays = StringArray_Of_DAYS.Count

        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfDays
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        For i = 0 To NumberOfDays - 1

            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   

            oRes.Main_NAME = StringArray_Of_DAYS.Item(i).ToString("dd.MM.yyyy")
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ


            CurFinObj = cur_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(StringArray_Of_DAYS.Item(i), StringArray_Of_DAYS.Item(i), Enum_Period_Type.DNEVNO)

            ' A day whose total is exactly 0 gets no row, so the list has no entries for days
            ' without turnover; the progress counter still moves on for it.
            If (CurFinObj.tot_TOTAL = 0) Then
            Else

                ' The row is created from ListaPrometa's own schema and added to the table only
                ' after every column is set; each column name used here must exist in that table
                ' or the assignment throws.
                Dim newRow As DataRow = inObj.ListaPrometa.NewRow()

                '----------------      ADD ROW ITEMS
                newRow("rz_dan") = mod_convert_data_DB_To_APP_Get_DATE(CurFinObj.SelectedDay)

                newRow("OSNOVICA") = CurFinObj.tot_OSNOVICA
                newRow("PNP") = CurFinObj.tot_PNP
                newRow("PDV") = CurFinObj.tot_PDV
                newRow("TOTAL") = CurFinObj.tot_TOTAL
                '-----------------------------------------
                newRow("BR_RACUNA") = CurFinObj.UkupanBrojRacuna
                newRow("PocetniRacunFull") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.PocetniRacunFull)
                newRow("ZavrsniRacunFull") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.ZavrsniRacunFull)
                inObj.ListaPrometa.Rows.Add(newRow)


            End If

        Next
        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------   
        oRes.Main_NAME = ""
        ' Final report with an empty name: the label keeps the last day and the count stays at its
        ' full value, so the bar remains at 100 until the dialog closes.
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        inObj.ListaPrometaDView = inObj.ListaPrometa.DefaultView
        ' The totals come from a separate PERIOD query over the same range, taken from the
        ' database rather than summed from the rows above.
        inObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj = cur_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(inObj.Selected_Day_Start, inObj.Selected_Day_End, Enum_Period_Type.PERIOD)

        ResObj = inObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_DoWork_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA(inObj As cls_izvj_List_DNEVNI_PROMETI_Porezi)
        ' Turnover book split by tax group. For each day with a non-zero total it writes one day
        ' row into the dataset, then for every row of the day's tax recap one main-table row and
        ' one dataset tax row, then one main-table total row for every row of the day's overall
        ' tax summary. The displayed table is a copy of the dataset's first table.
        Dim current_day As Date
        Dim StringArray_Of_DAYS As New List(Of Date)
        Dim i As Integer
        Dim NumberOfDays As Integer
        Dim CurFinObj As cls_izvj_Fin_OSNOVNO

        ' Day number, incremented for every day including those skipped for a zero total, so it
        ' always equals i + 1. It is passed with every row written for that day, so all rows of
        ' one day carry the same value.
        Dim brojac As Integer = 0
        Dim NumberOfTaxes As Integer
        Dim NumberOfTaxes_Total As Integer
        Dim j As Integer
        Dim isFirstTime_SelectedDate As Boolean

        Dim CurTotal_GrupaPNP_Name As String
        Dim CurTotal_GrupaPDV_Name As String
        Dim CurPorez_Name As String
        Dim CurPorez_OSNOVICA As Double
        Dim CurPorez_PDV As Double
        Dim CurPorez_PNP As Double
        Dim CurPorez_TOTAL As Double
        Dim CurPorez_POREZ As Double
        '--------------------------------------------------------------
        '--------------------------------------------------------------    IZRADA LISTE DANA ZA GENERIRATI PROMET U RACUNIMA KOJI SU IZDANI
        '--------------------------------------------------------------
        current_day = inObj.Selected_Day_Start
        While current_day < inObj.Selected_Day_End
            StringArray_Of_DAYS.Add(current_day)
            current_day = current_day.AddDays(1)

        End While


        NumberOfDays = StringArray_Of_DAYS.Count

        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfDays
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        For i = 0 To NumberOfDays - 1

            brojac += 1
            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   

            oRes.Main_NAME = StringArray_Of_DAYS.Item(i).ToString("dd.MM.yyyy")
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ


            CurFinObj = cur_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(StringArray_Of_DAYS.Item(i), StringArray_Of_DAYS.Item(i), Enum_Period_Type.DNEVNO)

            ' Days with a zero total are skipped entirely: no day row, no tax rows and no total
            ' rows.
            If (CurFinObj.tot_TOTAL = 0) Then
            Else

                '=====----------------------------------------------------------=====
                '=====----------------------------------------------------------=====   PROMET PO POREZIMA
                NumberOfTaxes = CurFinObj.RekapitulacijaPoreza_DTable.Rows.Count

                '----------------------- SPREMANJE ROW-a DNEVNOG PROMETA
                inObj.AddRow_PoPorezima_DataSet_DNEVNI_PROMETI(CurFinObj.SelectedDay, CurFinObj.tot_OSNOVICA, CurFinObj.tot_PNP, CurFinObj.tot_PDV, CurFinObj.tot_TOTAL, CurFinObj.UkupanBrojRacuna, CurFinObj.PocetniRacunFull, CurFinObj.ZavrsniRacunFull, brojac)
                '----------------------- SPREMANJE ROW-eve za razne druge porez pa i sys_porez 
                For j = 0 To NumberOfTaxes - 1

                    ' The display name for a tax row joins the PDV group name and the PNP group
                    ' name through mod_public_Get_CombinedPorezName; the same name labels both the
                    ' main-table row and the dataset tax row.
                    CurTotal_GrupaPDV_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.RekapitulacijaPoreza_DTable.Rows(j).Item("gpdv_name"))
                    CurTotal_GrupaPNP_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.RekapitulacijaPoreza_DTable.Rows(j).Item("gpnp_name"))

                    '------------------------------------------------------------------------------------------------------  Get rows
                    CurPorez_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_DTable.Rows(j).Item("OSNOVICA"))
                    CurPorez_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_DTable.Rows(j).Item("PDV"))
                    CurPorez_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_DTable.Rows(j).Item("PNP"))
                    CurPorez_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_DTable.Rows(j).Item("TOTAL"))

                    '------------------------------------------------------------------------------------------------------  Set Item

                    CurPorez_Name = mod_public_Get_CombinedPorezName(CurTotal_GrupaPDV_Name, CurTotal_GrupaPNP_Name)

                    '-----------------------
                    'NULIRANJE STARTING DATE-a radi grupiranja prikaza na datagridu
                    If j = 0 Then
                        ' True only for the first tax row of a day; the existing comment says the
                        ' grid uses it to show the date once per group. Example: a day with three
                        ' tax rows passes True, False, False.
                        isFirstTime_SelectedDate = True
                    Else
                        isFirstTime_SelectedDate = False
                    End If

                    ' Every main-table row repeats the day's totals and invoice range next to the
                    ' amounts of its own tax group.
                    inObj.AddRow_PoPorezima_DataTable_MAIN(CurFinObj.SelectedDay, CurFinObj.tot_OSNOVICA, CurFinObj.tot_PNP, CurFinObj.tot_PDV, CurFinObj.tot_TOTAL, CurFinObj.UkupanBrojRacuna, CurFinObj.PocetniRacunFull, CurFinObj.ZavrsniRacunFull, isFirstTime_SelectedDate, CurPorez_Name, CurPorez_OSNOVICA, CurPorez_PDV, CurPorez_PNP, CurPorez_TOTAL)

                    '-------------- SPREMANJE ROW-a
                    inObj.AddRow_PoPorezima_DataSet_POREZI(CurPorez_Name, CurPorez_OSNOVICA, CurPorez_PNP, CurPorez_PDV, CurPorez_TOTAL, brojac)

                Next

                '----------------- SPREMANJE UKUPNO ROWS u glavnu tablicu
                NumberOfTaxes_Total = CurFinObj.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
                ' The overall summary is read from the name, osnovica and porez columns and adds
                ' one total row per entry to the main table, with the day's totals repeated beside
                ' it.
                For j = 0 To NumberOfTaxes_Total - 1

                    CurPorez_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j).Item("name"))
                    CurPorez_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j).Item("osnovica"))
                    CurPorez_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_UKUPNO_DTable.Rows(j).Item("porez"))

                    inObj.AddRow_PoPorezima_Total_DataTable_MAIN(CurFinObj.SelectedDay, CurFinObj.tot_OSNOVICA, CurFinObj.tot_PNP, CurFinObj.tot_PDV, CurFinObj.tot_TOTAL, CurFinObj.UkupanBrojRacuna, CurFinObj.PocetniRacunFull, CurFinObj.ZavrsniRacunFull, isFirstTime_SelectedDate, CurPorez_Name, CurPorez_OSNOVICA, CurPorez_POREZ)

                Next


            End If

        Next
        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------   
        oRes.Main_NAME = ""
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        inObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj = cur_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(inObj.Selected_Day_Start, inObj.Selected_Day_End, Enum_Period_Type.PERIOD)

        ' ListaPrometaDTable is a Copy of the dataset's first table, so later changes to the
        ' dataset do not reach the displayed table, and the view is taken from the copy.
        inObj.ListaPrometaDTable = inObj.DnevniPrometPoDanima_Po_Porezima_DSet.Tables(0).Copy
        inObj.ListaPrometaDView = inObj.ListaPrometaDTable.DefaultView

        ResObj = inObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_DoWork_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA(inObj As cls_izvj_List_DNEVNI_PROMETI_Placanja)
        ' Turnover book split by payment type. For each non-zero day it writes a day row into the
        ' dataset and then, per payment type, one main-table row and one dataset payment row.
        ' Izvjestaj_Index picks the source: 0 reads the system payment types with their names from
        ' sypl_name_long, any other value reads the main payment-type table with names from
        ' np_name.
        Dim current_day As Date
        Dim StringArray_Of_DAYS As New List(Of Date)
        Dim i As Integer
        Dim NumberOfDays As Integer
        Dim CurFinObj As cls_izvj_Fin_VRSTE_PLACANJA

        ' Day number, equal to i + 1 because it also counts skipped days; every row of one day is
        ' written with the same value.
        Dim brojac As Integer = 0
        Dim NumberOfPayTypes As Integer
        Dim j As Integer
        Dim isFirstTime_SelectedDate As Boolean

        Dim CurPayment_Name As String
        Dim CurPayment_Total As Double

        '--------------------------------------------------------------
        '--------------------------------------------------------------    IZRADA LISTE DANA ZA GENERIRATI PROMET U RACUNIMA KOJI SU IZDANI
        '--------------------------------------------------------------
        current_day = inObj.Selected_Day_Start
        While current_day < inObj.Selected_Day_End
            StringArray_Of_DAYS.Add(current_day)
            current_day = current_day.AddDays(1)

        End While


        NumberOfDays = StringArray_Of_DAYS.Count

        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfDays
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        For i = 0 To NumberOfDays - 1

            brojac += 1
            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   

            oRes.Main_NAME = StringArray_Of_DAYS.Item(i).ToString("dd.MM.yyyy")
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ


            CurFinObj = cur_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(StringArray_Of_DAYS.Item(i), StringArray_Of_DAYS.Item(i), "", Nothing, Nothing, Enum_Period_Type.DNEVNO)

            ' A zero total for the day means no day row and no payment rows.
            If (CurFinObj.tot_TOTAL = 0) Then
            Else

                '=====----------------------------------------------------------=====
                '=====----------------------------------------------------------=====   PROMET PO VRSTAMA PLACANJA
                If inObj.Izvjestaj_Index = 0 Then
                    '------------------------DNEVNI PROMET PO VRSTAMA PLACANJA__ SYSTEM TYPE
                    NumberOfPayTypes = CurFinObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                Else
                    '------------------------DNEVNI PROMET PO VRSTAMA PLACANJA__ MAIN TYPE (temeljeni na maticnim sifrarnicima,ovo bi trebao biti osnovi index, ali nisam hteo mjenjati sve starije app instalacije)
                    NumberOfPayTypes = CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                End If

                '----------------------- SPREMANJE ROW-a DNEVNOG PROMETA
                inObj.AddRow_PoPlacanjima_DataSet_DNEVNI_PROMETI(CurFinObj.SelectedDay, CurFinObj.tot_OSNOVICA, CurFinObj.tot_PNP, CurFinObj.tot_PDV, CurFinObj.tot_TOTAL, CurFinObj.UkupanBrojRacuna, CurFinObj.PocetniRacunFull, CurFinObj.ZavrsniRacunFull, brojac)
                '----------------------- SPREMANJE ROW-eve za razne druge vrste placanja pa i sys_placanja (anonimniSys,virman,krediti)
                For j = 0 To NumberOfPayTypes - 1
                    '-----------------------
                    'PRIPREMANJE ITEMA UNOSA U TABELU
                    If inObj.Izvjestaj_Index = 0 Then

                        ' The index is checked again here because the two tables use different
                        ' name columns; both supply the amount from their TOTAL column.
                        CurPayment_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j).Item("sypl_name_long"))
                        CurPayment_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j).Item("TOTAL"))

                    Else
                        CurPayment_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("np_name"))
                        CurPayment_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("TOTAL"))
                    End If

                    '-----------------------
                    'NULIRANJE STARTING DATE-a radi grupiranja prikaza na datagridu
                    If j = 0 Then
                        ' True for the first payment row of a day only. Example: a day with cash
                        ' and card rows passes True for cash and False for card.
                        isFirstTime_SelectedDate = True
                    Else
                        isFirstTime_SelectedDate = False
                    End If

                    inObj.AddRow_PoPlacanjima_DataTable_MAIN(CurFinObj.SelectedDay, CurFinObj.tot_OSNOVICA, CurFinObj.tot_PNP, CurFinObj.tot_PDV, CurFinObj.tot_TOTAL, CurFinObj.UkupanBrojRacuna, CurFinObj.PocetniRacunFull, CurFinObj.ZavrsniRacunFull, isFirstTime_SelectedDate, CurPayment_Name, CurPayment_Total)

                    inObj.AddRow_PoPlacanjima_DataSet_PLACANJA(CurPayment_Name, CurPayment_Total, brojac)

                Next

            End If

        Next
        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------   
        oRes.Main_NAME = ""
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        inObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj = cur_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(inObj.Selected_Day_Start, inObj.Selected_Day_End, "", Nothing, Nothing, Enum_Period_Type.PERIOD)
        ' The displayed table is a Copy of the dataset's first table, and its view is the one
        ' handed to the caller.
        inObj.ListaPrometaDTable = inObj.DnevniPrometPoDanima_Po_Placanjima_DSet.Tables(0).Copy
        inObj.ListaPrometaDView = inObj.ListaPrometaDTable.DefaultView
        ResObj = inObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_DoWork_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_POREZIMA(inObj As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi)
        ' Turnover book split by payment type and tax group. For each non-zero day it writes the
        ' day row, keeps the whole day object with AddObject_ResultList, writes one dataset
        ' payment row per main payment type, and then one row per payment-type and tax-group pair
        ' from RekapitulacijaPoreza_PoVrstamaPlacanja_DTable. The displayed table is a copy of
        ' resDTable_DNEVNI_PROMETI.
        Dim current_day As Date
        Dim StringArray_Of_DAYS As New List(Of Date)
        Dim i As Integer
        Dim NumberOfDays As Integer
        Dim CurFinObj As cls_izvj_Fin_VRSTE_PLACANJA_POREZI

        Dim brojac As Integer = 0
        Dim NumberOfPayTypes As Integer
        Dim NumberOfTaxes As Integer
        Dim j As Integer
        Dim isFirstTime_SelectedDate As Boolean

        Dim CurPayment_Name As String
        Dim CurPayment_Total As Double

        Dim IDX_GrupaPDV_ID As Integer
        Dim IDX_GrupaPDV_Postotak As Double
        Dim IDX_GrupaPDV_Name As String
        Dim IDX_GrupaPNP_ID As Integer
        Dim IDX_GrupaPNP_Postotak As Double
        Dim IDX_GrupaPNP_Name As String
        Dim IDX_Porez_Osnovica As Double
        Dim IDX_Porez_PDV As Double
        Dim IDX_Porez_PNP As Double
        Dim IDX_Porez_Total As Double
        Dim IDX_PayType_ID As Integer
        '--------------------------------------------------------------
        '--------------------------------------------------------------    IZRADA LISTE DANA ZA GENERIRATI PROMET U RACUNIMA KOJI SU IZDANI
        '--------------------------------------------------------------
        current_day = inObj.Selected_Day_Start
        While current_day < inObj.Selected_Day_End
            StringArray_Of_DAYS.Add(current_day)
            current_day = current_day.AddDays(1)

        End While


        NumberOfDays = StringArray_Of_DAYS.Count

        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfDays
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        For i = 0 To NumberOfDays - 1

            brojac += 1
            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   

            oRes.Main_NAME = StringArray_Of_DAYS.Item(i).ToString("dd.MM.yyyy")
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ


            CurFinObj = cur_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(StringArray_Of_DAYS.Item(i), StringArray_Of_DAYS.Item(i), "", Nothing, Nothing, Enum_Period_Type.DNEVNO)

            If (CurFinObj.tot_TOTAL = 0) Then
            Else

                '=====----------------------------------------------------------=====
                '=====----------------------------------------------------------=====   PROMET PO VRSTAMA PLACANJA
                If inObj.Izvjestaj_Index = 0 Then
                    '------------------------DNEVNI PROMET PO VRSTAMA PLACANJA__ SYSTEM TYPE
                    NumberOfPayTypes = CurFinObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                Else
                    '------------------------DNEVNI PROMET PO VRSTAMA PLACANJA__ MAIN TYPE (temeljeni na maticnim sifrarnicima,ovo bi trebao biti osnovi index, ali nisam hteo mjenjati sve starije app instalacije)
                    NumberOfPayTypes = CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                End If

                '----------------------- SPREMANJE ROW-a DNEVNOG PROMETA
                inObj.AddRow_PoPlacanjima_DataSet_DNEVNI_PROMETI(CurFinObj.SelectedDay, CurFinObj.tot_OSNOVICA, CurFinObj.tot_PNP, CurFinObj.tot_PDV, CurFinObj.tot_TOTAL, CurFinObj.UkupanBrojRacuna, CurFinObj.PocetniRacunFull, CurFinObj.ZavrsniRacunFull, brojac)
                ' The day's full financial object is stored in the result list as well as being
                ' flattened into rows.
                inObj.AddObject_ResultList(CurFinObj)
                For j = 0 To NumberOfPayTypes - 1
                    '-----------------------
                    'PRIPREMANJE ITEMA UNOSA U TABELU
                    If inObj.Izvjestaj_Index = 0 Then

                        CurPayment_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j).Item("sypl_name_long"))
                        CurPayment_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j).Item("TOTAL"))

                    Else
                        CurPayment_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("np_name"))
                        CurPayment_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("TOTAL"))
                    End If

                    '-----------------------
                    'NULIRANJE STARTING DATE-a radi grupiranja prikaza na datagridu
                    If j = 0 Then
                        isFirstTime_SelectedDate = True
                    Else
                        isFirstTime_SelectedDate = False
                    End If
                Next
                '=====----------------------------------------------------------=====
                '=====----------------------------------------------------------=====   PROMET PO VRSTAMA PLACANJA PO POREZIMA

                NumberOfPayTypes = CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                ' This loop always reads the main payment-type table, whatever Izvjestaj_Index is,
                ' so the dataset payment rows always carry np_name and the TOTAL of that table.
                For j = 0 To NumberOfPayTypes - 1

                    IDX_PayType_ID = CType(mod_convert_data_DB_To_APP_Get_INTEGER(CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("np_id_pk")), Integer)
                    CurPayment_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("np_name"))
                    CurPayment_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(j).Item("TOTAL"))

                    '----------------------- SPREMANJE ROW-a 
                    inObj.AddRow_PoPlacanjima_DataSet_PLACANJA(CurPayment_Name, CurPayment_Total, brojac)

                Next


                NumberOfTaxes = CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count

                For j = 0 To NumberOfTaxes - 1

                    IDX_GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("rs_gpdv_id_fk"))
                    IDX_GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("gpdv_postotak"))
                    IDX_GrupaPDV_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("gpdv_name"))
                    IDX_GrupaPNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("rs_gpnp_id_fk"))
                    IDX_GrupaPNP_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("gpnp_postotak"))
                    IDX_GrupaPNP_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("gpnp_name"))
                    IDX_Porez_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("PDV"))
                    IDX_Porez_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("PNP"))
                    IDX_Porez_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("TOTAL"))
                    ' The base amount is derived, not read: total minus PNP minus PDV, rounded to
                    ' 2 places. Example: TOTAL 125.00 with PNP 0 and PDV 25.00 gives 100.00.
                    IDX_Porez_Osnovica = mod_public_ROUND_DOUBLE(IDX_Porez_Total - IDX_Porez_PNP - IDX_Porez_PDV, 2)

                    '------------------------------------------------------------------------------------------------------  Set Item
                    IDX_PayType_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("np_id_pk"))

                    CurPayment_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurFinObj.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(j).Item("np_name"))
                    ' The payment total placed next to each tax row comes from
                    ' Get_Total_By_Placanje_ID with the row's np_id_pk, not from the tax row
                    ' itself.
                    CurPayment_Total = CurFinObj.Get_Total_By_Placanje_ID(IDX_PayType_ID)

                    ' True for the first payment and tax pair of the day only, so the grid can
                    ' group the pairs under one date.
                    isFirstTime_SelectedDate = (j = 0)
                    inObj.AddRow_PoPlacanjima_DataTable_WITH_POREZ(brojac, CurFinObj.SelectedDay, CurFinObj.tot_OSNOVICA, CurFinObj.tot_PNP, CurFinObj.tot_PDV, CurFinObj.tot_TOTAL, CurFinObj.UkupanBrojRacuna, CurFinObj.PocetniRacunFull, CurFinObj.ZavrsniRacunFull, isFirstTime_SelectedDate, CurPayment_Name, CurPayment_Total, IDX_GrupaPDV_ID, IDX_GrupaPDV_Postotak, IDX_GrupaPDV_Name, IDX_GrupaPNP_ID, IDX_GrupaPNP_Postotak, IDX_GrupaPNP_Name, IDX_Porez_Osnovica, IDX_Porez_PDV, IDX_Porez_PNP, IDX_Porez_Total)

                Next

            End If

        Next
        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------   
        oRes.Main_NAME = ""
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        inObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj = cur_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(inObj.Selected_Day_Start, inObj.Selected_Day_End, "", Nothing, Nothing, Enum_Period_Type.PERIOD)
        ' The displayed table is a Copy of resDTable_DNEVNI_PROMETI taken before Init_Result_Dset
        ' runs, so whatever that call does to the result dataset does not touch the copy the
        ' caller shows.
        inObj.ListaPrometaDTable = inObj.resDTable_DNEVNI_PROMETI.Copy
        inObj.ListaPrometaDView = inObj.ListaPrometaDTable.DefaultView

        inObj.Init_Result_Dset()
        ResObj = inObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_STANJE_SKLADISTA(inDateStart As Date, inDateEnd As Date)

        ' Stock state report for every active goods item (Query_IS_ACTIVE = 1, Query_ONLY_ROBA =
        ' True). Each item gets one SIROVINA_INFO query for the range and is inserted into a new
        ' cls_sklad_REPORT_Stanje_Detaljno; the view and totals are set after the loop, and that
        ' new object is the result.
        Dim SirovineList As New cls_osn_SIROVINA_List
        SirovineList.Query_IS_ACTIVE = 1
        SirovineList.Query_ONLY_ROBA = True
        SirovineList = cur_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovineList)
        '---------------------------
        Dim NumberOfRows As Integer = SirovineList.Lista_DTable.Rows.Count
        Dim j As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_Ime As String
        Dim SirovinaInfo As cls_sklad_REPORT_Sirovina_Info_Full
        '-----------------------
        Dim InfoObj As New cls_sklad_REPORT_Stanje_Detaljno
        InfoObj.DateStart = inDateStart
        InfoObj.DateEnd = inDateEnd

        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '------------------------  GLAVNI LOOP PO SIROVINAMA
        For j = 0 To NumberOfRows - 1
            'DOBAVLJANJE PODATAKA O SIROVINI
            CurSir_ID = SirovineList.Lista_DTable.Rows(j).Item("si_id_pk")
            ' si_id_pk and si_ime are assigned straight from the row without the conversion
            ' helpers, so a DBNull in either column throws InvalidCastException and ends the job
            ' through the DoWork catch.
            CurSir_Ime = SirovineList.Lista_DTable.Rows(j).Item("si_ime")
            '-----------------------------------------------------------------------
            '----------------------------    GUI -----------------------------------
            '-----------------------------------------------------------------------
            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = j + 1
            oRes.Main_Counter_MAX = NumberOfRows
            ' After this report the item info is queried with DateEnd in the fifth argument and
            ' Nothing in the fourth, the reverse of the consumption jobs, which pass the end date
            ' fourth and Nothing fifth.
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ
            '-------------    RACUNANJE INFA O SIROVINI

            SirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, InfoObj.DateStart, InfoObj.DateEnd, Nothing, InfoObj.DateEnd)
            '-------------  POPUNJAVANJE IMO TABELE SIROVINAMA
            InfoObj.InsertSirovina(SirovinaInfo)
        Next

        ' The view is assigned after all inserts and before Recalculate_TOTAL, and ResObj returns
        ' the report object built here, not any of the inputs.
        InfoObj.ResultListDView_STANJE_SKLADISTA = InfoObj.ResultList_STANJE_SKLADISTA.DefaultView
        InfoObj.Recalculate_TOTAL()

        ResObj = InfoObj

    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_UTROSAK_SIROVINE(InObj As cls_izvj_Mat_UTROSAK_SIROVINE)
        ' Consumption report. It works on the caller's object in place (I_CLASS refers to InObj),
        ' resets its sort, result table and totals, then for each active goods item queries the
        ' item's movements over the range and adds a row when the chosen consumed quantity is not
        ' zero. ResObj returns the same object.
        Dim I_CLASS = InObj
        '--------------
        '-------------- POSTAVLJANJE DEFAULTA ZA NESORTIRANO
        I_CLASS.SortBy_Index = 0 'UNIQUE SORT INDEX
        I_CLASS.SortBy_Description = "" 'UNIQUE SORT DESCRIPTION
        '--------------- PRIPREMA DATATABLEa U KOJI CE SE SPREMATI SVE SIROVINE
        I_CLASS.ResultDTable = mod_datatables_empty_Get_UTROSAK_SIROVINA()
        '--------------- PRIPREMANJE OSNOVNE LISTE SIROVINA
        Dim SirovineList As New cls_osn_SIROVINA_List
        SirovineList.Query_IS_ACTIVE = 1
        SirovineList.Query_ONLY_ROBA = True
        SirovineList = cur_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovineList)
        '----
        Dim NumberOfRows As Integer = SirovineList.Lista_DTable.Rows.Count
        Dim j As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_Ime As String
        Dim CurSirInfo As cls_sklad_REPORT_Sirovina_Info_Full = Nothing
        '---------------    RESET TOTAL

        I_CLASS.Total_PICE = 0
        ' The totals are reset before the loop because they are built with +=; values left from an
        ' earlier run on the same object would otherwise be added to.
        I_CLASS.Total_HRANA = 0
        I_CLASS.Total_OSTALO = 0
        I_CLASS.Total_TRGOVINA = 0
        I_CLASS.Total = 0

        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '------------------------  GLAVNI LOOP PO SIROVINAMA
        Dim CurSir_Kolicina As Double
        Dim CurSir_Value As Double
        For j = 0 To NumberOfRows - 1
            'DOBAVLJANJE PODATAKA O SIROVINI
            CurSir_ID = SirovineList.Lista_DTable.Rows(j).Item("si_id_pk")
            CurSir_Ime = SirovineList.Lista_DTable.Rows(j).Item("si_ime")
            '-----------------------------------------------------------------------
            '----------------------------    GUI -----------------------------------
            '-----------------------------------------------------------------------
            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = j + 1
            oRes.Main_Counter_MAX = NumberOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ
            '-------------    RACUNANJE INFA O SIROVINI

            Select Case InObj.enum_PeriodType
                ' DNEVNO and PERIOD issue the same query over Selected_Day_Start to
                ' Selected_Day_End, with the end date fourth and Nothing fifth.
                Case Enum_Period_Type.DNEVNO
                    CurSirInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, I_CLASS.Selected_Day_Start, I_CLASS.Selected_Day_End, I_CLASS.Selected_Day_End, Nothing)

                Case Enum_Period_Type.PERIOD
                    CurSirInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, I_CLASS.Selected_Day_Start, I_CLASS.Selected_Day_End, I_CLASS.Selected_Day_End, Nothing)

            End Select
            '-------------    FILTIRANJE PO PLACANJIMA ILI PO SKLADIŠNOJ IZDATNICI
            If I_CLASS.SviSkladisniDokumenti = True Then
                ' Filter order: SviSkladisniDokumenti True takes all outgoing warehouse movements;
                ' otherwise a PayType_ID other than -1 takes only that payment type's consumption;
                ' otherwise a PayType_Exclude_ID other than -1 takes all but that type; with both
                ' IDs at -1 only consumption through invoices counts.
                CurSir_Kolicina = CurSirInfo.v_kartica_Izlaz_KOLICINA
                CurSir_Value = CurSirInfo.v_kartica_Izlaz_UKUPNO
            ElseIf Not I_CLASS.PayType_ID = -1 Then
                CurSir_Kolicina = CurSirInfo.Get_Utrosak_KOLICINA_By_PayType_ID(I_CLASS.PayType_ID)
                CurSir_Value = CurSirInfo.Get_Utrosak_FINANCIJSKI_By_PayType_ID(I_CLASS.PayType_ID)
            ElseIf Not I_CLASS.PayType_Exclude_ID = -1 Then
                CurSir_Kolicina = CurSirInfo.Get_Utrosak_KOLICINA_By_PayType_ID_Excluded(I_CLASS.PayType_Exclude_ID)
                CurSir_Value = CurSirInfo.Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded(I_CLASS.PayType_Exclude_ID)
            Else
                CurSir_Kolicina = CurSirInfo.v_kartica_Izlaz_Racuni_KOLICINA
                CurSir_Value = CurSirInfo.v_kartica_Izlaz_Racuni_UKUPNO
            End If

            '---------------
            If Not CurSir_Kolicina = 0 Then
                '-----------------    AKO IMA KOLICINA RAZLICITA OD 0 DODAJ U DTABLE
                I_CLASS.ResultDTable.Rows.Add(CurSirInfo.SirovinaObj.ID, CurSirInfo.SirovinaObj.Sifra, CurSirInfo.SirovinaObj.Naziv, CurSirInfo.SirovinaObj.JMJ, CurSirInfo.SirovinaObj.Kategorija_ID, CurSirInfo.SirovinaObj.GrupaSir_ID, CurSirInfo.SirovinaObj.Kategorija_Naziv, CurSirInfo.SirovinaObj.GrupaSir_Naziv, CurSir_Kolicina, CurSirInfo.v_kartica_CIJENA_PROSJECNA, CurSir_Value)

                '-----------------    INCREMENT TOTALE
                Select Case CurSirInfo.SirovinaObj.Kategorija_ID

                    ' Rows.Add is positional, so the eleven values must follow the column order of
                    ' the table from mod_datatables_empty_Get_UTROSAK_SIROVINA. Only category IDs
                    ' 1 to 4 have their own total; any other category adds to Total alone.
                    ' Example: a value of 12.50 in category 2 raises Total_HRANA and Total by
                    ' 12.50, in category 7 only Total.
                    Case 1 '============   PICE
                        I_CLASS.Total_PICE += CurSir_Value
                    Case 2 '============   HRANA
                        I_CLASS.Total_HRANA += CurSir_Value
                    Case 3 '============   OSTALO
                        I_CLASS.Total_OSTALO += CurSir_Value
                    Case 4 '============   TRGOVINA
                        I_CLASS.Total_TRGOVINA += CurSir_Value
                End Select
                I_CLASS.Total += CurSir_Value
            End If

        Next

        ' The view is taken from the filled table, and ResObj is the same object the caller passed
        ' in.
        I_CLASS.ResultDView = I_CLASS.ResultDTable.DefaultView

        ResObj = I_CLASS
    End Sub


    ''' <summary>
    ''' Write-off variant of the consumption report over active goods items and the same range. Rows
    ''' and totals come from each item's write-off figures for the period (var_Period_Otpis_KOLICINA
    ''' and var_Period_Otpis_UKUPNO), and an item is listed only when its write-off quantity is not
    ''' zero. The result table, sort and totals are reset first and the caller's object is returned.
    ''' </summary>
    Public Sub bw_main_Subwork_UTROSAK_SIROVINE_OTPISI_CALVATEC(InObj As cls_izvj_Mat_UTROSAK_SIROVINE)
        Dim I_CLASS = InObj
        '--------------
        '-------------- POSTAVLJANJE DEFAULTA ZA NESORTIRANO
        I_CLASS.SortBy_Index = 0 'UNIQUE SORT INDEX
        I_CLASS.SortBy_Description = "" 'UNIQUE SORT DESCRIPTION
        '--------------- PRIPREMA DATATABLEa U KOJI CE SE SPREMATI SVE SIROVINE
        I_CLASS.ResultDTable = mod_datatables_empty_Get_UTROSAK_SIROVINA()
        '--------------- PRIPREMANJE OSNOVNE LISTE SIROVINA
        Dim SirovineList As New cls_osn_SIROVINA_List
        SirovineList.Query_IS_ACTIVE = 1
        SirovineList.Query_ONLY_ROBA = True
        SirovineList = cur_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovineList)
        '----
        Dim NumberOfRows As Integer = SirovineList.Lista_DTable.Rows.Count
        Dim j As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_Ime As String
        Dim CurSirInfo As cls_sklad_REPORT_Sirovina_Info_Full = Nothing
        '---------------    RESET TOTAL

        I_CLASS.Total_PICE = 0
        I_CLASS.Total_HRANA = 0
        I_CLASS.Total_OSTALO = 0
        I_CLASS.Total_TRGOVINA = 0
        I_CLASS.Total = 0

        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '------------------------  GLAVNI LOOP PO SIROVINAMA
        Dim CurSir_Kolicina As Double
        Dim CurSir_Value As Double
        For j = 0 To NumberOfRows - 1
            'DOBAVLJANJE PODATAKA O SIROVINI
            CurSir_ID = SirovineList.Lista_DTable.Rows(j).Item("si_id_pk")
            CurSir_Ime = SirovineList.Lista_DTable.Rows(j).Item("si_ime")
            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   
            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = j + 1
            oRes.Main_Counter_MAX = NumberOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ
            '-------------    RACUNANJE INFA O SIROVINI

            Select Case InObj.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    CurSirInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, I_CLASS.Selected_Day_Start, I_CLASS.Selected_Day_End, I_CLASS.Selected_Day_End, Nothing)

                Case Enum_Period_Type.PERIOD
                    CurSirInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, I_CLASS.Selected_Day_Start, I_CLASS.Selected_Day_End, I_CLASS.Selected_Day_End, Nothing)

            End Select
            '-------------    FILTIRANJE PO PLACANJIMA ILI PO SKLADIŠNOJ IZDATNICI
            If I_CLASS.SviSkladisniDokumenti = True Then
                CurSir_Kolicina = CurSirInfo.v_kartica_Izlaz_KOLICINA
                CurSir_Value = CurSirInfo.v_kartica_Izlaz_UKUPNO
            ElseIf Not I_CLASS.PayType_ID = -1 Then
                CurSir_Kolicina = CurSirInfo.Get_Utrosak_KOLICINA_By_PayType_ID(I_CLASS.PayType_ID)
                CurSir_Value = CurSirInfo.Get_Utrosak_FINANCIJSKI_By_PayType_ID(I_CLASS.PayType_ID)
            ElseIf Not I_CLASS.PayType_Exclude_ID = -1 Then
                CurSir_Kolicina = CurSirInfo.Get_Utrosak_KOLICINA_By_PayType_ID_Excluded(I_CLASS.PayType_Exclude_ID)
                CurSir_Value = CurSirInfo.Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded(I_CLASS.PayType_Exclude_ID)
            Else
                CurSir_Kolicina = CurSirInfo.v_kartica_Izlaz_Racuni_KOLICINA
                CurSir_Value = CurSirInfo.v_kartica_Izlaz_Racuni_UKUPNO
            End If

            '---------------
            If Not CurSirInfo.var_Period_Otpis_KOLICINA = 0 Then
                '-----------------    AKO IMA KOLICINA OTPISA RAZLICITA OD 0 DODAJ U DTABLE
                I_CLASS.ResultDTable.Rows.Add(CurSirInfo.SirovinaObj.ID, CurSirInfo.SirovinaObj.Sifra, CurSirInfo.SirovinaObj.Naziv, CurSirInfo.SirovinaObj.JMJ, CurSirInfo.SirovinaObj.Kategorija_ID, CurSirInfo.SirovinaObj.GrupaSir_ID, CurSirInfo.SirovinaObj.Kategorija_Naziv, CurSirInfo.SirovinaObj.GrupaSir_Naziv, CurSirInfo.var_Period_Otpis_KOLICINA, CurSirInfo.var_Period_Otpis_UKUPNO / CurSirInfo.var_Period_Otpis_KOLICINA, CurSirInfo.var_Period_Otpis_UKUPNO)
                '-----------------    INCREMENT TOTALE
                Select Case CurSirInfo.SirovinaObj.Kategorija_ID

                    ' The unit price in the row is write-off value divided by write-off quantity;
                    ' the non-zero check above keeps that divisor away from 0. Example: 30.00 over
                    ' 4 units gives 7.50. Totals follow the same category split as the consumption
                    ' report, summing write-off values.
                    Case 1 '============   PICE
                        I_CLASS.Total_PICE += CurSirInfo.var_Period_Otpis_UKUPNO
                    Case 2 '============   HRANA
                        I_CLASS.Total_HRANA += CurSirInfo.var_Period_Otpis_UKUPNO
                    Case 3 '============   OSTALO
                        I_CLASS.Total_OSTALO += CurSirInfo.var_Period_Otpis_UKUPNO
                    Case 4 '============   TRGOVINA
                        I_CLASS.Total_TRGOVINA += CurSirInfo.var_Period_Otpis_UKUPNO
                End Select
                I_CLASS.Total += CurSirInfo.var_Period_Otpis_UKUPNO
            End If

        Next

        I_CLASS.ResultDView = I_CLASS.ResultDTable.DefaultView

        ResObj = I_CLASS
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_NEUSKLADENE_SIROVINE(InObj As cls_sklad_SERVIS_Neuskladene_Sirovine)
        ' Checks every active goods item over a fixed, very wide date range, passing the range end
        ' both third and fourth. Each item's info goes to Insert_New_SirovinaInfo on the caller's
        ' object, which decides what it keeps; the view is set and totals recalculated after the
        ' loop, and the same object is returned.
        Dim I_CLASS = InObj
        '--------------
        '-------------- POSTAVLJANJE DEFAULTA ZA NESORTIRANO
        I_CLASS.SortBy_Index = 0 'UNIQUE SORT INDEX
        I_CLASS.SortBy_Description = "" 'UNIQUE SORT DESCRIPTION
        '--------------- PRIPREMANJE OSNOVNE LISTE SIROVINA
        Dim SirovineList As New cls_osn_SIROVINA_List
        SirovineList.Query_IS_ACTIVE = 1
        SirovineList.Query_ONLY_ROBA = True
        SirovineList = cur_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovineList)
        '----
        Dim NumberOfRows As Integer = SirovineList.Lista_DTable.Rows.Count
        Dim j As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_Ime As String
        Dim CurSirInfo As cls_sklad_REPORT_Sirovina_Info_Full = Nothing
        ' The same two bounds are used for every item, so each query covers the same span no
        ' matter when the job runs.
        Dim QueryStartDate As Date = New Date(2000, 1, 1, 0, 0, 0)
        Dim QueryEndDate As Date = New Date(2100, 1, 1, 0, 0, 0)
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '------------------------  GLAVNI LOOP PO SIROVINAMA
        For j = 0 To NumberOfRows - 1
            'DOBAVLJANJE PODATAKA O SIROVINI
            CurSir_ID = SirovineList.Lista_DTable.Rows(j).Item("si_id_pk")
            CurSir_Ime = SirovineList.Lista_DTable.Rows(j).Item("si_ime")
            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   
            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = j + 1
            oRes.Main_Counter_MAX = NumberOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ
            '-------------    RACUNANJE INFA O SIROVINI

            CurSirInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, QueryStartDate, QueryEndDate, QueryEndDate, Nothing)
            '-------------    INSERT U DTABLE
            I_CLASS.Insert_New_SirovinaInfo(CurSirInfo)
            '----
        Next
        ' The view must be taken after all inserts, and Recalculate_TOTALS runs last so it sees
        ' every row.
        I_CLASS.Result_DView = I_CLASS.Result_DTable.DefaultView
        I_CLASS.Recalculate_TOTALS()
        ResObj = I_CLASS
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_NABAVA_UTROSAK_SIROVINA(inDateStart As Date, inDateEnd As Date, inSirovineDTable As DataTable)
        'OVO ĆE TRAJATI PRILIČNO DUGO
        '-------------- PRIPREMANJE OSNOVNE LISTE SIROVINA

        Dim NumberOfRows As Integer = inSirovineDTable.Rows.Count

        ' Purchase versus consumption report for the items in the caller's table rather than a
        ' fresh database list. Each item's info for the range goes into a new
        ' cls_sklad_REPORT_Nabava_Utrosak_Sirovine through AddItem, and both financial totals are
        ' then summed from the result table. The table is expected to have si_id_pk and si_ime
        ' columns.
        Dim i As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_Ime As String
        Dim CurInfoObj As cls_sklad_REPORT_Sirovina_Info_Full
        ' The result object is created with the range, and ResObj returns it once its totals are
        ' filled.
        Dim ResultObj As New cls_sklad_REPORT_Nabava_Utrosak_Sirovine(inDateStart, inDateEnd)
        '------------------------
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        For i = 0 To NumberOfRows - 1
            '-----------------------    DOBAVLJANJE PODATAKA O SIROVINI
            CurSir_ID = inSirovineDTable.Rows(i).Item("si_id_pk")
            CurSir_Ime = inSirovineDTable.Rows(i).Item("si_ime")
            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   
            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = i + 1
            oRes.Main_Counter_MAX = NumberOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ
            '-------------    INFO O SIROVINI KONTINUIRANI INFO
            CurInfoObj = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, inDateStart, inDateEnd, inDateEnd, Nothing)
            '-------------    REFACTORING ZA DTABLE
            ResultObj.AddItem(CurInfoObj)
        Next

        ResultObj.ResultDataView = ResultObj.ResultDataTable.DefaultView

        ' The totals are reset and summed after the loop from the rows AddItem produced, so they
        ' always match the table. Example: rows with vrijednost_nabavljeno 40 and 60 give a
        ' Total_FinVrijednostNabave of 100.
        ResultObj.Total_FinVrijednostNabave = 0
        ResultObj.Total_UtrosenaFinVrijednost = 0

        Dim xRow As DataRow
        For Each xRow In ResultObj.ResultDataTable.Rows

            ResultObj.Total_FinVrijednostNabave += mod_convert_data_DB_To_APP_Get_DOUBLE(xRow.Item("vrijednost_nabavljeno"))
            ResultObj.Total_UtrosenaFinVrijednost += mod_convert_data_DB_To_APP_Get_DOUBLE(xRow.Item("vrijednost_utroseno"))
        Next
        '--------------    SEND RESULT
        ResObj = ResultObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_STANJE_SKLADISTA_NABAVNI_NALOG_AUTO(inDateStart As Date, inDateEnd As Date, Kategorija_ID As Integer, Filter_ID As Integer)
        ' Stock state report for automatic purchase orders. Active goods items are queried for the
        ' range and kept only when both the category filter and the quantity filter pass. The info
        ' is fetched for every item before filtering, because the quantity filters need its end
        ' quantity.
        Dim SirovineList As New cls_osn_SIROVINA_List
        SirovineList.Query_IS_ACTIVE = 1
        SirovineList.Query_ONLY_ROBA = True

        SirovineList = cur_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovineList)
        '---------------------------
        Dim NumberOfRows As Integer = SirovineList.Lista_DTable.Rows.Count
        Dim j As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_KategorijaID As Integer
        Dim CurSir_Ime As String
        Dim CurSir_MinKolicina As Double
        Dim SirovinaInfo As cls_sklad_REPORT_Sirovina_Info_Full
        '-----------------------
        Dim InfoObj As New cls_sklad_REPORT_Stanje_Detaljno
        InfoObj.DateStart = inDateStart
        InfoObj.DateEnd = inDateEnd

        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '------------------------  GLAVNI LOOP PO SIROVINAMA
        Dim CurState_Filter_ID As Boolean 'FILTER ZA STANJA I MINIMALNE KOLIČINE
        Dim CurState_Kategorija_ID As Boolean 'FILTER KATEGORIJE

        For j = 0 To NumberOfRows - 1
            'DOBAVLJANJE PODATAKA O SIROVINI
            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SirovineList.Lista_DTable.Rows(j).Item("si_id_pk"))
            ' Unlike the plain stock report, the row values pass through the conversion helpers,
            ' and si_kategorija_fk and si_min_kolicina are read for the filters below.
            CurSir_KategorijaID = mod_convert_data_DB_To_APP_Get_INTEGER(SirovineList.Lista_DTable.Rows(j).Item("si_kategorija_fk"))
            CurSir_Ime = mod_convert_data_DB_To_APP_Get_TEXT(SirovineList.Lista_DTable.Rows(j).Item("si_ime"))
            CurSir_MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(SirovineList.Lista_DTable.Rows(j).Item("si_min_kolicina"))

            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = j + 1
            oRes.Main_Counter_MAX = NumberOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '-------------    RACUNANJE INFA O SIROVINI

            SirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, InfoObj.DateStart, InfoObj.DateEnd, Nothing, InfoObj.DateEnd)
            'UKOLIKO JE VRIJEDNOST -1 FILTER PROPUSTA SVE

            If Kategorija_ID = -1 Then              '---PROVJERA FILTERA IN_Kategorija_ID
                ' A Kategorija_ID of -1 lets every category through; any other value must equal
                ' the item's si_kategorija_fk.
                CurState_Kategorija_ID = True
            ElseIf Kategorija_ID = CurSir_KategorijaID Then
                CurState_Kategorija_ID = True
            Else
                CurState_Kategorija_ID = False
            End If

            If Filter_ID = -1 Then '-----------------------  ZA BILO KOJE STANJE
                ' Filter_ID -1 accepts any stock. A value of 1 keeps items whose end quantity is
                ' strictly below si_min_kolicina: minimum 10 with 4 in stock is kept, with 10 in
                ' stock it is not. A value of 2 keeps items with a negative end quantity: -0.5 is
                ' kept, 0 is not.
                CurState_Filter_ID = True
            ElseIf Filter_ID = 1 Then '-------------------  STANJE ISPOD MIN KOLICINE
                If CurSir_MinKolicina > SirovinaInfo.v_kartica_End_KOLICINA Then
                    CurState_Filter_ID = True
                Else
                    CurState_Filter_ID = False
                End If
            ElseIf Filter_ID = 2 Then
                If 0 > SirovinaInfo.v_kartica_End_KOLICINA Then
                    CurState_Filter_ID = True
                Else
                    CurState_Filter_ID = False
                End If
            End If

            ' VB And evaluates both sides; both flags must be True for the item to be inserted
            ' into the report.
            If CurState_Kategorija_ID = True And CurState_Filter_ID = True Then
                InfoObj.InsertSirovina(SirovinaInfo)
            End If
        Next

        InfoObj.ResultListDView_STANJE_SKLADISTA = InfoObj.ResultList_STANJE_SKLADISTA.DefaultView
        InfoObj.Recalculate_TOTAL()

        ResObj = InfoObj

    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_STANJE_SKLADISTA_NABAVNI_NALOG_SELECT(inDateStart As Date, inDateEnd As Date, inSirovineDTable As DataTable)
        '-------------- PRIPREMANJE OSNOVNE LISTE SIROVINA
        Dim NumberOfRows As Integer = inSirovineDTable.Rows.Count
        ' The same stock state report for the items in the caller's table, with no filtering:
        ' every row is queried for the range and inserted, and the view and totals are set at the
        ' end.
        Dim j As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_Ime As String
        Dim CurSir_MinKolicina As Double
        Dim CurInfoObj As cls_sklad_REPORT_Sirovina_Info_Full
        Dim InfoObj As New cls_sklad_REPORT_Stanje_Detaljno
        InfoObj.DateStart = inDateStart
        InfoObj.DateEnd = inDateEnd
        '------------------------
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        For j = 0 To NumberOfRows - 1
            '-----------------------    DOBAVLJANJE PODATAKA O SIROVINI
            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inSirovineDTable.Rows(j).Item("si_id_pk"))
            CurSir_Ime = mod_convert_data_DB_To_APP_Get_TEXT(inSirovineDTable.Rows(j).Item("si_ime"))
            CurSir_MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(inSirovineDTable.Rows(j).Item("si_min_kolicina"))
            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------
            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = j + 1
            oRes.Main_Counter_MAX = NumberOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ
            '-------------    INFO O SIROVINI KONTINUIRANI INFO
            CurInfoObj = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, InfoObj.DateStart, InfoObj.DateEnd, Nothing, InfoObj.DateEnd)
            '-------------    REFACTORING ZA DTABLE
            InfoObj.InsertSirovina(CurInfoObj)
        Next

        InfoObj.ResultListDView_STANJE_SKLADISTA = InfoObj.ResultList_STANJE_SKLADISTA.DefaultView
        InfoObj.Recalculate_TOTAL()

        ResObj = InfoObj

    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_GALERIJA_SLIKA_OPTIMIZACIJA()

        ' Deletes extracted icon and image files that no article maps to. Each file in the icon
        ' folder, then in the image folder, is compared case-insensitively with the file name
        ' mod_IMAGES_ARTIKLI_Get_Image_FileName makes from each article's ar_naziv, and a file
        ' with no match is deleted and counted. ResObj gets the icon count and ResObj2 the image
        ' count.
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = 0
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        '=================================PROVJERI FILEOVE ICONS=======================================================
        'PUNJENJE ARTIKALA U TABLICU
        '----------------------------------------------------------------------
        Dim artikliList As New cls_osn_ARTIKAL_List
        ' The article list is queried with a new cls_osn_ARTIKAL_List and no filters set here, so
        ' matching uses every article that query returns.
        artikliList = cur_DatabaseObject.DBase_Get_ARTIKLI_LISTA(artikliList)
        '----------------------------------------------------------------------
        Dim FileExtracted_Images As DataTable = Nothing
        Dim FileExtracted_Icons As DataTable = Nothing
        ' The counts stay 0 when a folder does not exist, because that folder's whole branch is
        ' skipped.
        Dim ObsoleteFiles_Icons As Integer = 0
        Dim ObsoleteFiles_Images As Integer = 0

        '-------------------     FILTER PO IMENU
        Dim CurImage_ArtName As String
        Dim FILE_Image_Name As String
        Dim FILE_Image_NameFull As String
        Dim FILE_Image_Path As String
        Dim CurImage_IsFound As Boolean
        '---
        Dim CountOfRows As Integer
        Dim i As Integer
        '--------------------------------------------------------------    PROVJERA SA IKONICAMA
        If mod_FILESYSTEM.modFile_DirectoryExist(PubVar_ImagesActive_EXTRACT_FOLDER_ICONS_FULL_PATH) = False Then

        Else
            ' The files are listed into a DataTable with FileNameFull and FileFullPath columns,
            ' limited to the icon extension; the progress maximum is the number of files found.
            FileExtracted_Icons = mod_FILESYSTEM.modFile_GetFilesFromDirectory(PubVar_ImagesActive_EXTRACT_FOLDER_ICONS_FULL_PATH, PubVar_ImageActive_Extension_ICON)

            CountOfRows = FileExtracted_Icons.Rows.Count
            '-----------------    GUI
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = CountOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            For i = 0 To (CountOfRows - 1)
                '---------------------
                FILE_Image_NameFull = mod_convert_data_DB_To_APP_Get_TEXT(FileExtracted_Icons.Rows(i).Item("FileNameFull"))
                FILE_Image_Path = mod_convert_data_DB_To_APP_Get_TEXT(FileExtracted_Icons.Rows(i).Item("FileFullPath"))
                CurImage_IsFound = False

                '-----------------    GUI
                oRes.Main_NAME = FILE_Image_NameFull
                oRes.Main_Counter_CURRENT = i + 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                '----------------
                For Each xRow As DataRow In artikliList.Lista_DTable.Rows
                    ' Linear search over every article for each file, so the work grows with files
                    ' times articles; Exit For stops at the first match. Example: if the generated
                    ' name for an article is KAVA.PNG, a file named kava.png matches, because both
                    ' sides are lower-cased.
                    CurImage_ArtName = mod_convert_data_DB_To_APP_Get_TEXT(xRow.Item("ar_naziv"))
                    FILE_Image_Name = mod_IMAGES_ARTIKLI_Get_Image_FileName(CurImage_ArtName, Enum_IMAGE_TYPE.ICONS)
                    '-----------------
                    If FILE_Image_Name.ToLower = FILE_Image_NameFull.ToLower Then
                        CurImage_IsFound = True
                        Exit For
                    End If
                Next
                '--------------
                If CurImage_IsFound = False Then
                    ' Only an unmatched file is deleted, by its full path, and only then is it
                    ' counted; a 50 ms pause follows every file, matched or not.
                    mod_FILESYSTEM.modFile_FileDelete(FILE_Image_Path)
                    ObsoleteFiles_Icons += 1
                End If
                '----------------------
                Threading.Thread.Sleep(50)
            Next
        End If
        '-----------------------------------------------------------------------    PROVJERA SA IMAGE
        If mod_FILESYSTEM.modFile_DirectoryExist(PubVar_ImagesActive_EXTRACT_FOLDER_IMAGES_FULL_PATH) = False Then

        Else
            ' The image folder repeats the same steps with the image extension and
            ' Enum_IMAGE_TYPE.IMAGES, resetting CountOfRows and the progress counters for its own
            ' list.
            FileExtracted_Images = mod_FILESYSTEM.modFile_GetFilesFromDirectory(PubVar_ImagesActive_EXTRACT_FOLDER_IMAGES_FULL_PATH, PubVar_ImageActive_Extension_IMAGE)

            CountOfRows = FileExtracted_Images.Rows.Count
            '-----------------    GUI
            oRes.Main_NAME = ""
            oRes.Main_Counter_CURRENT = 0
            oRes.Main_Counter_MAX = CountOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            For i = 0 To (CountOfRows - 1)
                '---------------------
                FILE_Image_NameFull = mod_convert_data_DB_To_APP_Get_TEXT(FileExtracted_Images.Rows(i).Item("FileNameFull"))
                FILE_Image_Path = mod_convert_data_DB_To_APP_Get_TEXT(FileExtracted_Images.Rows(i).Item("FileFullPath"))
                CurImage_IsFound = False

                '-----------------    GUI
                oRes.Main_NAME = FILE_Image_NameFull
                oRes.Main_Counter_CURRENT = i + 1
                bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
                '----------------
                For Each xRow As DataRow In artikliList.Lista_DTable.Rows
                    CurImage_ArtName = mod_convert_data_DB_To_APP_Get_TEXT(xRow.Item("ar_naziv"))
                    FILE_Image_Name = mod_IMAGES_ARTIKLI_Get_Image_FileName(CurImage_ArtName, Enum_IMAGE_TYPE.IMAGES)
                    '-----------------
                    If FILE_Image_Name.ToLower = FILE_Image_NameFull.ToLower Then
                        CurImage_IsFound = True
                        Exit For
                    End If
                Next
                '--------------
                If CurImage_IsFound = False Then
                    mod_FILESYSTEM.modFile_FileDelete(FILE_Image_Path)
                    ObsoleteFiles_Images += 1
                End If
                '----------------------
                Threading.Thread.Sleep(50)
            Next
        End If
        '-----------------------------------------------------------------------

        ResObj = ObsoleteFiles_Icons
        ResObj2 = ObsoleteFiles_Images

    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_STOLOVI_AUTO_UNOS(in_ZadnjiBrojStola As Integer, in_BrojStolovaZaUnos As Integer)

        ' Inserts in_BrojStolovaZaUnos tables numbered on from in_ZadnjiBrojStola, each named
        ' "Stol " plus its number and marked active with 1. Example: a last number of 12 and 3
        ' tables to add insert 13, 14 and 15 as Stol 13, Stol 14 and Stol 15.
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = in_BrojStolovaZaUnos
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        '----------- UPDATE PROCES
        Dim i, TaBroStola As Integer
        Dim TaImeStola As String
        Dim TaAktivan As Integer
        Dim SQLQueryResult As Integer
        Dim CountOfInsertedRows As Integer = 0
        Dim CountOfFailedInsertedRows As Integer = 0

        TaBroStola = in_ZadnjiBrojStola

        For i = 0 To in_BrojStolovaZaUnos - 1

            ' The number moves on before the insert and is not rolled back on failure, so a failed
            ' number is skipped, not retried, and the next table gets the following number.
            TaBroStola += 1
            TaImeStola = "Stol " & TaBroStola.ToString
            TaAktivan = 1
            ' Each insert has its own Try, so a failure is counted in CountOfFailedInsertedRows
            ' and the loop goes on; this is the only job where a database error does not end the
            ' whole job.
            Try
                '====================   UNOS STOLA U DATABASE
                SQLQueryResult = cur_DatabaseObject.DBase_Insert_STOLOVI(TaBroStola, TaImeStola, TaAktivan)
                CountOfInsertedRows += 1
            Catch ex As Exception
                CountOfFailedInsertedRows += 1
            End Try

            oRes.Main_NAME = TaImeStola
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            ' A 100 ms pause after every insert, success or failure, before the next table.
            Threading.Thread.Sleep(100)
        Next
        '----------------------

        ResObj = CountOfInsertedRows
        ' ResObj gets the successful inserts and ResObj2 the failed ones; their sum equals the
        ' requested count, and a count of 0 or less runs no loop and returns 0 and 0.
        ResObj2 = CountOfFailedInsertedRows
    End Sub
    '============================================================================================================================================================

    Public Sub bw_main_Subwork_INVENTURA_SELECT_SIROVINE_ZA_GRUPNI_UNOS(inObj As cls_sklad_INVENTURA_LISTA_SIROVINA_Param)
        ' Builds the list offered for group entry: each row of Var_SIROVINE_List_Full whose
        ' si_id_pk is not yet in the inventory item is copied into CropList, which is returned
        ' sorted by name. The input lists are read but not changed.
        Dim CountOfRows As Integer = inObj.Var_SIROVINE_List_Full.Lista_DTable.Rows.Count
        '--------------    GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = CountOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------  GUI KRAJ
        Dim CropList As New cls_osn_SIROVINA_List
        ' Clone copies only the schema, so CropList starts empty with the same columns, and
        ' ImportRow can then copy whole rows into it.
        CropList.Lista_DTable = inObj.Var_SIROVINE_List_Full.Lista_DTable.Clone
        '-----------------    GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = CountOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        Dim i As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_Name As String
        Dim CurSir_IsSelected As Boolean
        For i = 0 To CountOfRows - 1
            '--------------------------------
            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_List_Full.Lista_DTable.Rows(i).Item("si_id_pk"))
            CurSir_Name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_List_Full.Lista_DTable.Rows(i).Item("si_ime"))
            '-----------------    GUI
            oRes.Main_NAME = CurSir_Name
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            CurSir_IsSelected = inObj.Var_sklad_INVENTURA_Item.SirovinaExistsIn_List(CurSir_ID)
            '------------------------
            If CurSir_IsSelected = False Then
                '-------------------
                CropList.Lista_DTable.ImportRow(inObj.Var_SIROVINE_List_Full.Lista_DTable.Rows(i))
                '-------------------
            Else
            End If
            '-------------------------------
        Next
        ' IsSelected is added after the import, so every imported row starts with DBNull in that
        ' column.
        CropList.Lista_DTable.Columns.Add("IsSelected", Type.GetType("System.String"))
        CropList.Lista_DView = CropList.Lista_DTable.DefaultView
        ' The sort is set on the view, not the table; ResObj is CropList, a new object.
        CropList.Lista_DView.Sort = "si_ime"
        ResObj = CropList

    End Sub

    ''' <summary>
    ''' Adds one inventory line to the inventory item's view for each row of
    ''' Var_SIROVINE_DataTable_Za_Unos. Book and counted stock are both set to the item's closing
    ''' quantity and value as of Nadnevak, so every difference starts at 0. The item fields come
    ''' from the row's columns, which must all be present.
    ''' </summary>
    Public Sub bw_main_Subwork_INVENTURA_UNOS_SIROVINA_GRUPNO(inObj As cls_sklad_INVENTURA_LISTA_SIROVINA_Param)
        Dim CountOfRows As Integer = inObj.Var_SIROVINE_DataTable_Za_Unos.Rows.Count
        Dim CurStavka As cls_sklad_INVENTURA_Stavka
        Dim CurSirovinaInfo As cls_sklad_REPORT_Sirovina_Info_Full
        Dim i As Integer
        ' The book state is computed from this fixed start up to Nadnevak, which is passed as both
        ' the third and the fourth query argument.
        Dim QueryDateStart As Date = New Date(2000, 1, 1, 0, 0, 0)
        Dim QueryDateEnd As Date = inObj.Var_sklad_INVENTURA_Item.Nadnevak
        '----------------------------    GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = CountOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        For i = 0 To CountOfRows - 1

            ' A new stavka per row gathers the item's fields from the row before they are written
            ' into the view.
            CurStavka = New cls_sklad_INVENTURA_Stavka
            CurStavka.Nadnevak = inObj.Var_sklad_INVENTURA_Item.Nadnevak
            '-----------------------    GET CUR DATA
            CurStavka.SirObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_id_pk"))
            CurStavka.SirObj.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_type"))
            CurStavka.SirObj.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_type_string"))
            CurStavka.SirObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_ime"))
            CurStavka.SirObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_jmj"))
            CurStavka.SirObj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("sysk_name"))
            CurStavka.SirObj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_kategorija_fk"))
            CurStavka.SirObj.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_pdv_id_fk"))
            CurStavka.SirObj.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("gpdv_name"))
            CurStavka.SirObj.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("gpdv_postotak"))
            CurStavka.SirObj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("gs_name"))
            CurStavka.SirObj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_grupa_fk"))
            CurStavka.SirObj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.Var_SIROVINE_DataTable_Za_Unos.Rows(i).Item("si_povratna_naknada"))
            '----------------    GUI
            oRes.Main_NAME = CurStavka.SirObj.Naziv
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------   INFO O SIROVINI KONTINUIRANI INFO 
            CurSirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurStavka.SirObj.ID, QueryDateStart, QueryDateEnd, QueryDateEnd, Nothing)
            '--------------      SET CUR DATA
            CurStavka.Kolicina_Blagajna = CurSirovinaInfo.v_kartica_End_KOLICINA
            ' Counted quantity and value start equal to the book figures, so the differences are 0
            ' until counts are entered. Example: a closing quantity of 12 worth 30.00 gives kasa
            ' 12 and 30.00, zateceno 12 and 30.00, razlika 0 and 0.
            CurStavka.Kolicina_Zatecena = CurSirovinaInfo.v_kartica_End_KOLICINA
            CurStavka.Kolicina_Razlika = 0

            CurStavka.Fin_Stanje_Kasa = CurSirovinaInfo.v_kartica_End_UKUPNO
            CurStavka.Fin_Stanje_Zateceno = CurSirovinaInfo.v_kartica_End_UKUPNO
            CurStavka.Fin_Stanje_Razlika = 0

            CurStavka.Razlika_PovNak = 0
            CurStavka.ProsNabCijena = CurSirovinaInfo.v_kartica_CIJENA_PROSJECNA
            '-----------------------------------------------------------------------------
            'INSERT RETURN 
            Dim newRow As DataRowView = inObj.Var_sklad_INVENTURA_Item.SirovineList_DView.AddNew
            ' AddNew on the item's SirovineList_DView starts a new row that becomes part of the
            ' table when EndEdit runs at the end of this pass; ins_id_pk takes a value from
            ' RandomClass.Next(0, 1000000) and ins_in_id_fk is set to -1.
            Dim InsertedID As Integer = RandomClass.Next(0, 1000000)
            '=============   VREĆANJE VRIJEDNOSTI U ROW
            newRow("ins_id_pk") = InsertedID
            newRow("ins_in_id_fk") = -1
            ' Item fields pass through the APP_To_DB helpers, while si_povratna_naknada and the
            ' eight ins_* amounts are assigned directly.
            newRow("ins_sir_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirObj.ID)
            newRow("si_sifra") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.Sifra)
            newRow("si_ime") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.Naziv)
            newRow("si_jmj") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.JMJ)
            newRow("si_kategorija_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirObj.Kategorija_ID)
            newRow("sysk_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.Kategorija_Naziv)
            newRow("si_grupa_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirObj.GrupaSir_ID)
            newRow("gs_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.GrupaSir_Naziv)
            newRow("si_povratna_naknada") = CurStavka.SirObj.PovratnaNaknada
            '----------------------------------------------------
            'DODAVANJE VRIJEDNOSTI TABLE
            newRow("ins_sir_stanje_zateceno") = (CurStavka.Kolicina_Zatecena)
            newRow("ins_sir_stanje_kasa") = (CurStavka.Kolicina_Blagajna)
            newRow("ins_sir_stanje_razlika") = (CurStavka.Kolicina_Razlika)
            newRow("ins_sir_prosj_nab_cijena") = (CurStavka.ProsNabCijena)
            newRow("ins_fin_stanje_zateceno") = (CurStavka.Fin_Stanje_Zateceno)
            newRow("ins_fin_stanje_kasa") = (CurStavka.Fin_Stanje_Kasa)
            newRow("ins_fin_stanje_razlika") = (CurStavka.Fin_Stanje_Razlika)
            newRow("ins_pov_nak_razlika") = (CurStavka.Razlika_PovNak)
            '----------------------------
            newRow.EndEdit()
        Next

        ' ResObj is the inventory item itself, which now holds the added rows in its view's table.
        ResObj = inObj.Var_sklad_INVENTURA_Item
    End Sub

    ''' <summary>
    ''' Same line creation as the group insert, but the source is
    ''' Var_SIROVINE_List_Full.Lista_DView, so its current filter and sort decide which rows are
    ''' seen and in what order. A line is added only when the item is not yet in the inventory and
    ''' its si_kategorija_fk equals sel_SirKategorija_ID.
    ''' </summary>
    Public Sub bw_main_Subwork_INVENTURA_UNOS_SIROVINA_GRUPA(inObj As cls_sklad_INVENTURA_LISTA_SIROVINA_Param)
        Dim CurStavka As cls_sklad_INVENTURA_Stavka
        Dim CurSirovinaInfo As cls_sklad_REPORT_Sirovina_Info_Full
        Dim i As Integer
        Dim QueryDateStart As Date = New Date(2000, 1, 1, 0, 0, 0)
        Dim QueryDateEnd As Date = inObj.Var_sklad_INVENTURA_Item.Nadnevak
        ' The count comes from the view, not the table, so rows hidden by the view's filter are
        ' never visited.
        Dim NumberOfRows As Integer = inObj.Var_SIROVINE_List_Full.Lista_DView.Count
        '----------------------------    GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI KRAJ
        Dim CurSir_ID As Integer
        Dim CurSir_KategorijaID As Integer
        Dim CurSir_Name As String
        Dim CurSir_IsSelected As Boolean
        Dim InsertedID As Integer
        '---------------------------------------
        For i = 0 To NumberOfRows - 1

            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_id_pk"))
            CurSir_KategorijaID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_kategorija_fk"))
            CurSir_Name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_ime"))

            '----------------    GUI
            oRes.Main_NAME = CurSir_Name
            oRes.Main_Counter_CURRENT = i + 1
            ' Progress is reported for every visited row, including rows the two checks below
            ' skip.
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '---
            CurSir_IsSelected = inObj.Var_sklad_INVENTURA_Item.SirovinaExistsIn_List(CurSir_ID)

            If CurSir_IsSelected = False Then

                If CurSir_KategorijaID = inObj.sel_SirKategorija_ID Then

                    CurStavka = New cls_sklad_INVENTURA_Stavka
                    CurStavka.Nadnevak = inObj.Var_sklad_INVENTURA_Item.Nadnevak
                    '-----------------------    GET CUR DATA
                    CurStavka.SirObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_id_pk"))
                    CurStavka.SirObj.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_type"))
                    CurStavka.SirObj.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_type_string"))
                    CurStavka.SirObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_ime"))
                    CurStavka.SirObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_jmj"))

                    CurStavka.SirObj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("sysk_name"))
                    CurStavka.SirObj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_kategorija_fk"))
                    CurStavka.SirObj.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_pdv_id_fk"))
                    CurStavka.SirObj.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("gpdv_name"))
                    CurStavka.SirObj.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("gpdv_postotak"))
                    CurStavka.SirObj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("gs_name"))
                    CurStavka.SirObj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_grupa_fk"))

                    CurStavka.SirObj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.Var_SIROVINE_List_Full.Lista_DView(i).Item("si_povratna_naknada"))

                    '----------------   INFO O SIROVINI KONTINUIRANI INFO 
                    CurSirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurStavka.SirObj.ID, QueryDateStart, QueryDateEnd, QueryDateEnd, Nothing)
                    '--------------      SET CUR DATA
                    CurStavka.Kolicina_Blagajna = CurSirovinaInfo.v_kartica_End_KOLICINA
                    ' As in the group insert, counted figures start equal to book figures, giving
                    ' zero differences.
                    CurStavka.Kolicina_Zatecena = CurSirovinaInfo.v_kartica_End_KOLICINA
                    CurStavka.Kolicina_Razlika = 0

                    CurStavka.Fin_Stanje_Kasa = CurSirovinaInfo.v_kartica_End_UKUPNO
                    CurStavka.Fin_Stanje_Zateceno = CurSirovinaInfo.v_kartica_End_UKUPNO
                    CurStavka.Fin_Stanje_Razlika = 0

                    CurStavka.Razlika_PovNak = 0
                    CurStavka.ProsNabCijena = CurSirovinaInfo.v_kartica_CIJENA_PROSJECNA
                    '-----------------------------------------------------------------------------
                    'INSERT RETURN 
                    Dim newRow As DataRowView = inObj.Var_sklad_INVENTURA_Item.SirovineList_DView.AddNew
                    ' The random key and the -1 inventory key are set the same way as in the group
                    ' insert, and EndEdit commits each row.
                    InsertedID = RandomClass.Next(0, 1000000)
                    '=============   VREĆANJE VRIJEDNOSTI U ROW
                    newRow("ins_id_pk") = InsertedID
                    newRow("ins_in_id_fk") = -1
                    newRow("ins_sir_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirObj.ID)
                    newRow("si_sifra") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.Sifra)
                    newRow("si_ime") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.Naziv)
                    newRow("si_jmj") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.JMJ)
                    newRow("si_kategorija_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirObj.Kategorija_ID)
                    newRow("sysk_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.Kategorija_Naziv)
                    newRow("si_grupa_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirObj.GrupaSir_ID)
                    newRow("gs_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirObj.GrupaSir_Naziv)
                    newRow("si_povratna_naknada") = CurStavka.SirObj.PovratnaNaknada
                    '----------------------------------------------------
                    'DODAVANJE VRIJEDNOSTI TABLE
                    newRow("ins_sir_stanje_zateceno") = (CurStavka.Kolicina_Zatecena)
                    newRow("ins_sir_stanje_kasa") = (CurStavka.Kolicina_Blagajna)
                    newRow("ins_sir_stanje_razlika") = (CurStavka.Kolicina_Razlika)
                    newRow("ins_sir_prosj_nab_cijena") = (CurStavka.ProsNabCijena)
                    newRow("ins_fin_stanje_zateceno") = (CurStavka.Fin_Stanje_Zateceno)
                    newRow("ins_fin_stanje_kasa") = (CurStavka.Fin_Stanje_Kasa)
                    newRow("ins_fin_stanje_razlika") = (CurStavka.Fin_Stanje_Razlika)
                    newRow("ins_pov_nak_razlika") = (CurStavka.Razlika_PovNak)
                    '----------------------------
                    newRow.EndEdit()
                    '-------------------------------------------
                End If
            End If
        Next

        ResObj = inObj.Var_sklad_INVENTURA_Item
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_AUTO_KOREKCIJA_INVENTURA(inObj As cls_sklad_INVENTURA_Item)
        ' Recalculates an inventory's values at the average purchase price as of the end of the
        ' day before its date. The inventory is turned into a correction object, and each row of
        ' its SirovineList_DTable gets _NEW values and _DIFF columns equal to the stored value
        ' minus the new value; totals are recalculated at the end and the correction object is
        ' returned.
        Dim OutObj As cls_sklad_INVENTURA_AutoKorekcija_Item = mod_object_to_object_Get_INVENTURA_AUTOKOREKCIJA_From_INVENTURA(inObj)
        '============================================================================================================================================================
        Dim CountOfRows As Integer = OutObj.SirovineList_DTable.Rows.Count
        Dim i As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_BrojFaktura As Double
        Dim CurSir_StanjeKasa As Double
        Dim CurSir_StanjeZateceno As Double
        Dim CurSir_ImeArtikla As String
        Dim QueryDateStart As Date = New Date(2000, 1, 1, 0, 0, 0)
        Dim QueryDateEnd As Date
        Dim CurSirovinaInfo As cls_sklad_REPORT_Sirovina_Info_Full
        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------   
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = CountOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        For i = 0 To CountOfRows - 1
            '-----------------                                    :: DOBAVJANJE IMENA ARTIKLA
            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(OutObj.SirovineList_DTable.Rows(i).Item("ins_sir_id_fk"))
            CurSir_BrojFaktura = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_sir_stanje_razlika"))
            CurSir_StanjeZateceno = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_sir_stanje_zateceno"))
            CurSir_StanjeKasa = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_sir_stanje_kasa"))
            CurSir_ImeArtikla = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.SirovineList_DTable.Rows(i).Item("si_ime"))
            '-----------------    GUI
            oRes.Main_NAME = CurSir_ImeArtikla
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------- DOBAVLJANJE PODATAKA ZA IZRAČUN FIN VRIJEDNOSTI
            QueryDateEnd = New Date(OutObj.Nadnevak.Year, OutObj.Nadnevak.Month, OutObj.Nadnevak.Day, 0, 0, 0)
            ' Midnight of the inventory date minus one second: a Nadnevak at 14:30 on day D gives
            ' 23:59:59 on day D-1, so movements on the inventory day itself are not part of the
            ' price.
            QueryDateEnd = QueryDateEnd.AddSeconds(-1)
            ' Price info covers the fixed start up to that second, passed as both the third and
            ' the fourth argument.
            CurSirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, QueryDateStart, QueryDateEnd, QueryDateEnd, Nothing)
            '-----------------       SIROVINA INFO
            OutObj.SirovineList_DTable.Rows(i).Item("ins_sir_prosj_nab_cijena_NEW") = mod_public_ROUND_DOUBLE(CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA, 2)
            ' The new price is stored rounded to 2 places, but the values use the unrounded price
            ' and round only their own result. Example: a price of 1.234 is stored as 1.23, while
            ' 10 counted units are valued at 12.34, not 12.30.
            OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_zateceno_NEW") = mod_public_ROUND_DOUBLE(CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA * CurSir_StanjeZateceno, 2)
            OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_kasa_NEW") = mod_public_ROUND_DOUBLE(CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA * CurSir_StanjeKasa, 2)
            ' The new difference is counted value minus book value at the new price. Example:
            ' price 1.5 with 8 counted and 10 in the books gives 12.00 - 15.00 = -3.00.
            OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_razlika_NEW") = mod_public_ROUND_DOUBLE((CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA * CurSir_StanjeZateceno) - (CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA * CurSir_StanjeKasa), 2)
            ' The return fee difference is carried over unchanged, so its _DIFF column comes out
            ' as 0.
            OutObj.SirovineList_DTable.Rows(i).Item("ins_pov_nak_razlika_NEW") = OutObj.SirovineList_DTable.Rows(i).Item("ins_pov_nak_razlika")
            '--------------------------
            OutObj.SirovineList_DTable.Rows(i).Item("ins_sir_prosj_nab_cijena_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_sir_prosj_nab_cijena")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_sir_prosj_nab_cijena_NEW"))
            ' Each _DIFF is the stored value minus the new value, read back through the conversion
            ' helper; a positive result means the stored figure was higher than the recalculated
            ' one.
            OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_zateceno_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_zateceno")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_zateceno_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_kasa_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_kasa")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_kasa_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_razlika_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_razlika")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_fin_stanje_razlika_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("ins_pov_nak_razlika_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_pov_nak_razlika")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("ins_pov_nak_razlika_NEW"))
            '----------------------------
        Next
        OutObj.SirovineList_DView = OutObj.SirovineList_DTable.DefaultView
        ' Totals are recalculated only after every row has its _NEW and _DIFF values.
        OutObj.Recalculate_TOTALS()
        '=====================================================
        ResObj = OutObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_AUTO_KOREKCIJA_IZDATNICA(inObj As cls_sklad_IZDATNICA_Item)
        ' Recalculates an issue note's lines at the average purchase price as of the end of the
        ' day before its Time, writing _NEW amounts and _DIFF columns (stored minus new) into each
        ' row of the correction object's table, then setting its view and totals.
        Dim OutObj As cls_sklad_IZDATNICA_AutoKorekcija_Item = mod_object_to_object_Get_IZDATNICA_AUTOKOREKCIJA_From_IZDATNICA(inObj)
        '============================================================================================================================================================
        Dim CountOfRows As Integer = OutObj.SirovineList_DTable.Rows.Count
        Dim i As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_isColicina As Double
        Dim CurSir_isColicinaPDV As Double
        Dim CurSir_ImeArtikla As String
        Dim QueryDateStart As Date = New Date(2000, 1, 1, 0, 0, 0)
        Dim QueryDateEnd As Date
        Dim CurSirovinaInfo As cls_sklad_REPORT_Sirovina_Info_Full
        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------   
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = CountOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        For i = 0 To CountOfRows - 1
            '-----------------                                    :: DOBAVJANJE IMENA ARTIKLA
            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(OutObj.SirovineList_DTable.Rows(i).Item("is_si_id_fk"))
            CurSir_isColicina = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_kolicina"))
            CurSir_isColicinaPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("gpdv_postotak"))
            CurSir_ImeArtikla = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.SirovineList_DTable.Rows(i).Item("si_ime"))
            '-----------------    GUI
            oRes.Main_NAME = CurSir_ImeArtikla
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------- DOBAVLJANJE PODATAKA ZA IZRAČUN FIN VRIJEDNOSTI
            QueryDateEnd = New Date(OutObj.Time.Year, OutObj.Time.Month, OutObj.Time.Day, 0, 0, 0)
            ' Same cut-off as the inventory correction: midnight of Time minus one second, so the
            ' issue day's own movements are left out.
            QueryDateEnd = QueryDateEnd.AddSeconds(-1)
            CurSirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, QueryDateStart, QueryDateEnd, QueryDateEnd, Nothing)
            '-----------------       SIROVINA INFO
            OutObj.SirovineList_DTable.Rows(i).Item("is_cijena_NEW") = CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA
            ' The return fee is carried over, so its difference is 0; the new unit price is stored
            ' without rounding.
            OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pov_nak_NEW") = OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pov_nak")
            OutObj.SirovineList_DTable.Rows(i).Item("is_tot_osnovica_NEW") = mod_public_ROUND_DOUBLE(CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA * CurSir_isColicina, 2)
            ' Gross is rounded from price times quantity times (100 + VAT%) / 100, and VAT is then
            ' gross minus base read back from the row, so this order of lines must stay. Example:
            ' price 4, quantity 2.5 and VAT 25 give base 10.00, gross 12.50 and VAT 2.50.
            OutObj.SirovineList_DTable.Rows(i).Item("is_tot_ukupno_NEW") = mod_public_ROUND_DOUBLE(CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA * CurSir_isColicina * (100 + CurSir_isColicinaPDV) / 100, 2)
            OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pdv_NEW") = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_ukupno_NEW")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_osnovica_NEW")), 2)
            '--------------------------
            OutObj.SirovineList_DTable.Rows(i).Item("is_cijena_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_cijena")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_cijena_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pov_nak_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pov_nak")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pov_nak_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("is_tot_osnovica_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_osnovica")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_osnovica_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pdv_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pdv")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_pdv_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("is_tot_ukupno_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_ukupno")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("is_tot_ukupno_NEW"))
            '----------------------------
        Next
        OutObj.SirovineList_DView = OutObj.SirovineList_DTable.DefaultView
        OutObj.Recalculate_TOTALS()
        '=====================================================
        ResObj = OutObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_AUTO_KOREKCIJA_OTPIS(inObj As cls_sklad_OTPIS_Item)
        ' The same recalculation for a write-off, using the os_* columns: os_si_kolicina as
        ' quantity, gpdv_postotak as VAT rate, and midnight of Time minus one second as the price
        ' cut-off.
        Dim OutObj As cls_sklad_OTPIS_AutoKorekcija_Item = mod_object_to_object_Get_OTPIS_AUTOKOREKCIJA_From_OTPIS(inObj)
        '============================================================================================================================================================
        Dim CountOfRows As Integer = OutObj.SirovineList_DTable.Rows.Count
        Dim i As Integer
        Dim CurSir_ID As Integer
        Dim CurSir_isColicina As Double
        Dim CurSir_isColicinaPDV As Double
        Dim CurSir_ImeArtikla As String
        Dim QueryDateStart As Date = New Date(2000, 1, 1, 0, 0, 0)
        Dim QueryDateEnd As Date
        Dim CurSirovinaInfo As cls_sklad_REPORT_Sirovina_Info_Full
        '-----------------------------------------------------------------------
        '----------------------------    GUI
        '-----------------------------------------------------------------------   
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = CountOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        For i = 0 To CountOfRows - 1
            '-----------------                                    :: DOBAVJANJE IMENA ARTIKLA
            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(OutObj.SirovineList_DTable.Rows(i).Item("os_si_id_fk"))
            CurSir_isColicina = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_si_kolicina"))
            CurSir_isColicinaPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("gpdv_postotak"))
            CurSir_ImeArtikla = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.SirovineList_DTable.Rows(i).Item("si_ime"))
            '-----------------    GUI
            oRes.Main_NAME = CurSir_ImeArtikla
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------- DOBAVLJANJE PODATAKA ZA IZRAČUN FIN VRIJEDNOSTI
            QueryDateEnd = New Date(OutObj.Time.Year, OutObj.Time.Month, OutObj.Time.Day, 0, 0, 0)
            QueryDateEnd = QueryDateEnd.AddSeconds(-1)
            CurSirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, QueryDateStart, QueryDateEnd, QueryDateEnd, Nothing)
            '-----------------       SIROVINA INFO
            OutObj.SirovineList_DTable.Rows(i).Item("os_si_cijena_NEW") = CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA
            OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pov_nak_NEW") = OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pov_nak")
            OutObj.SirovineList_DTable.Rows(i).Item("os_tot_osnovica_NEW") = mod_public_ROUND_DOUBLE(CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA * CurSir_isColicina, 2)
            ' Example: price 2, quantity 3 and VAT 13 give base 6.00, gross 2 * 3 * 113 / 100 =
            ' 6.78 and VAT 0.78; the VAT line reads the two _NEW values just written.
            OutObj.SirovineList_DTable.Rows(i).Item("os_tot_ukupno_NEW") = mod_public_ROUND_DOUBLE(CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA * CurSir_isColicina * (100 + CurSir_isColicinaPDV) / 100, 2)
            OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pdv_NEW") = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_ukupno_NEW")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_osnovica_NEW")), 2)
            '--------------------------
            OutObj.SirovineList_DTable.Rows(i).Item("os_si_cijena_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_si_cijena")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_si_cijena_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pov_nak_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pov_nak")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pov_nak_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("os_tot_osnovica_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_osnovica")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_osnovica_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pdv_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pdv")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_pdv_NEW"))
            OutObj.SirovineList_DTable.Rows(i).Item("os_tot_ukupno_DIFF") = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_ukupno")) - mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.SirovineList_DTable.Rows(i).Item("os_tot_ukupno_NEW"))
            '----------------------------
        Next
        OutObj.SirovineList_DView = OutObj.SirovineList_DTable.DefaultView
        OutObj.Recalculate_TOTALS()
        '=====================================================
        ResObj = OutObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_KNJIGA_IZLAZNIH_RACUNA(inObj As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA)
        ' Builds the outgoing invoice book. For each day in the range a tax recap that excludes
        ' system payment type 3 becomes a day row, and every invoice in the day's VIRMANSKI list
        ' is reloaded by ID and added. Afterwards three recaps over the whole range fill the
        ' turnover, transaction-invoice and overall totals, and the same object is returned.
        Dim current_day As Date
        Dim StringArray_Of_DAYS As New List(Of Date)
        '--------------------------------------------------------------
        '--------------------------------------------------------------    IZRADA LISTE DANA ZA GENERIRATI PROMET U RACUNIMA KOJI SU IZDANI
        '--------------------------------------------------------------
        current_day = inObj.Selected_Day_Start
        ' The same day list as the turnover books: start inclusive, end exclusive, one entry per
        ' day.
        While current_day < inObj.Selected_Day_End
            StringArray_Of_DAYS.Add(current_day)
            current_day = current_day.AddDays(1)

        End While

        '-------------------------------------
        '------------------------------------- PRIPREMA TABLEA I DOBAVLJANJE PODATAKA
        '-----------------------------------------------------------------------------------------------
        Dim yCount As Integer
        Dim i As Integer = 0
        '----------------
        Dim RacunID As Integer
        Dim RacunObj As cls_main_RACUN
        Dim RekapitulacijaPoreza_DnevniPromet As cls_izvj_Rest_REKAPITULACIJA_POREZA
        Dim RekapitulacijaPoreza_VirmanskiRacun As cls_izvj_Rest_REKAPITULACIJA_POREZA
        Dim RekapitulacijaPoreza_Sum As cls_izvj_Rest_REKAPITULACIJA_POREZA
        Dim RekapitulacijaPoreza_Ukupno As cls_izvj_Rest_REKAPITULACIJA_POREZA
        Dim FiskaliziraniRacunList_Virmanski As cls_preg_Racuni_VIRMANSKI_List
        '-----------------------------------------------------------------------------
        yCount = StringArray_Of_DAYS.Count

        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = yCount
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        For i = 0 To yCount - 1

            '-----------------------------------------------------------------------
            '----------------------------    GUI
            '-----------------------------------------------------------------------   
            oRes.Main_NAME = StringArray_Of_DAYS.Item(i).ToString("dd.MM.yyyy")
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------------------    GUI  KRAJ
            '---------------------------------------------    PRIPREMA I PUNJENJE REKAPITULACIJE PROMETA U DANU
            RekapitulacijaPoreza_DnevniPromet = New cls_izvj_Rest_REKAPITULACIJA_POREZA
            RekapitulacijaPoreza_DnevniPromet.Selected_Day_Start = StringArray_Of_DAYS.Item(i)
            RekapitulacijaPoreza_DnevniPromet.Selected_Day_End = StringArray_Of_DAYS.Item(i)
            ' Each day gets a new recap object with both bounds set to that day and payment type 3
            ' excluded; the database call returns the filled object that is added as the day row.
            RekapitulacijaPoreza_DnevniPromet.Query_sys_placanja_exclude = 3
            RekapitulacijaPoreza_DnevniPromet = cur_DatabaseObject.DBase_Izvjesca_Get_REKAPITULACIJA_POREZA(RekapitulacijaPoreza_DnevniPromet)


            FiskaliziraniRacunList_Virmanski = cur_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_VIRMANSKI(StringArray_Of_DAYS.Item(i), StringArray_Of_DAYS.Item(i))
            '----------------
            '---------------------------------------------------     SPREMANJE U GLAVNU TABLICU

            inObj.Add_Item_DNEVNI_PROMET(RekapitulacijaPoreza_DnevniPromet)
            '---------
            For Each xRowTRA As DataRow In FiskaliziraniRacunList_Virmanski.ListaRacuna_DTable.Rows

                ' Each listed invoice is reloaded in full by rz_id_pk, and a Nothing result is
                ' skipped instead of being added.
                RacunID = mod_convert_data_DB_To_APP_Get_INTEGER(xRowTRA("rz_id_pk"))
                RacunObj = cur_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(RacunID)
                If RacunObj Is Nothing Then
                Else
                    inObj.Add_Item_VIRMANSKI_RACUN(RacunObj)
                End If
            Next
            '----------------------------------------------------
        Next

        ' Both views are set only after all days are processed, so they show every added row.
        inObj.Result_DView_FULL = inObj.Result_DTable_FULL.DefaultView
        inObj.Result_DView = inObj.Result_DTable.DefaultView
        '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

        RekapitulacijaPoreza_Sum = New cls_izvj_Rest_REKAPITULACIJA_POREZA
        ' The three recaps over the range differ only in the payment filter: Sum excludes type 3
        ' like the daily rows, VirmanskiRacun includes only type 3, and Ukupno sets neither.
        RekapitulacijaPoreza_Sum.Selected_Day_Start = inObj.Selected_Day_Start
        RekapitulacijaPoreza_Sum.Selected_Day_End = inObj.Selected_Day_End
        RekapitulacijaPoreza_Sum.Query_sys_placanja_exclude = 3
        RekapitulacijaPoreza_Sum = cur_DatabaseObject.DBase_Izvjesca_Get_REKAPITULACIJA_POREZA(RekapitulacijaPoreza_Sum)

        inObj.Rekap_Poreza_PROMETI = RekapitulacijaPoreza_Sum.Rekap_Poreza_SUM
        inObj.Count_Tot_Promet_OSNOVICA = RekapitulacijaPoreza_Sum.Tot_OSNOVICA
        inObj.Count_Tot_Promet_PDV = RekapitulacijaPoreza_Sum.Tot_PDV
        inObj.Count_Tot_Promet_PNP = RekapitulacijaPoreza_Sum.Tot_PNP
        inObj.Count_Tot_Promet_UKUPNO = RekapitulacijaPoreza_Sum.Tot_UKUPNO

        RekapitulacijaPoreza_VirmanskiRacun = New cls_izvj_Rest_REKAPITULACIJA_POREZA
        RekapitulacijaPoreza_VirmanskiRacun.Selected_Day_Start = inObj.Selected_Day_Start
        RekapitulacijaPoreza_VirmanskiRacun.Selected_Day_End = inObj.Selected_Day_End
        ' Including only type 3 limits this recap to the type the daily rows and the Sum recap
        ' leave out.
        RekapitulacijaPoreza_VirmanskiRacun.Query_sys_placanja_include = 3
        RekapitulacijaPoreza_VirmanskiRacun = cur_DatabaseObject.DBase_Izvjesca_Get_REKAPITULACIJA_POREZA(RekapitulacijaPoreza_VirmanskiRacun)

        inObj.Rekap_Poreza_TRANSAKCIJSKI_RACUNI = RekapitulacijaPoreza_VirmanskiRacun.Rekap_Poreza_SUM
        inObj.Count_Tot_Trans_OSNOVICA = RekapitulacijaPoreza_VirmanskiRacun.Tot_OSNOVICA
        inObj.Count_Tot_Trans_PDV = RekapitulacijaPoreza_VirmanskiRacun.Tot_PDV
        inObj.Count_Tot_Trans_PNP = RekapitulacijaPoreza_VirmanskiRacun.Tot_PNP
        inObj.Count_Tot_Trans_UKUPNO = RekapitulacijaPoreza_VirmanskiRacun.Tot_UKUPNO

        RekapitulacijaPoreza_Ukupno = New cls_izvj_Rest_REKAPITULACIJA_POREZA
        RekapitulacijaPoreza_Ukupno.Selected_Day_Start = inObj.Selected_Day_Start
        RekapitulacijaPoreza_Ukupno.Selected_Day_End = inObj.Selected_Day_End
        RekapitulacijaPoreza_Ukupno = cur_DatabaseObject.DBase_Izvjesca_Get_REKAPITULACIJA_POREZA(RekapitulacijaPoreza_Ukupno)

        inObj.Rekap_Poreza_UKUPNO = RekapitulacijaPoreza_Ukupno.Rekap_Poreza_SUM
        inObj.Count_Tot_Ukupno_OSNOVICA = RekapitulacijaPoreza_Ukupno.Tot_OSNOVICA
        inObj.Count_Tot_Ukupno_PDV = RekapitulacijaPoreza_Ukupno.Tot_PDV
        inObj.Count_Tot_Ukupno_PNP = RekapitulacijaPoreza_Ukupno.Tot_PNP
        inObj.Count_Tot_Ukupno_UKUPNO = RekapitulacijaPoreza_Ukupno.Tot_UKUPNO

        ResObj = inObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_MATERIJALNA_KARTICA_SIROVINA_MULTI_PDF(inObj As cls_sklad_REPORT_Sirovina_Info_Full_Auto_PDF)
        ' Writes one material card PDF per row of SirovineDTable into DestinationFolderPath, each
        ' built from the item's info for Selected_Day_Start to Selected_Day_End. inObj is returned
        ' unchanged.
        Dim i As Integer
        Dim CountOfRows As Integer = inObj.SirovineDTable.Rows.Count
        '-----------------    GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = CountOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        Dim CurSir_ID As Integer
        Dim CurSir_Ime As String
        Dim SirovinaInfo As cls_sklad_REPORT_Sirovina_Info_Full
        '----------------
        For i = 0 To CountOfRows - 1
            CurSir_ID = inObj.SirovineDTable.Rows(i).Item("si_id_pk")
            CurSir_Ime = inObj.SirovineDTable.Rows(i).Item("si_ime")
            '-----------------    GUI
            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = i + 1
            oRes.Main_Counter_MAX = CountOfRows
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            SirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, inObj.Selected_Day_Start, inObj.Selected_Day_End, inObj.Selected_Day_End, Nothing)
            '========================
            Dim CurReportFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_KARTICA_SIROVINE & " " & CurSir_Ime & " " & inObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & inObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' The file name is the trimmed v_PoslProstor, an underscore, the trimmed v_NapUredaj,
            ' then the report title, the item name and the range as dd.MM.yyyy-dd.MM.yyyy,
            ' separated by spaces; two rows with the same si_ime give the same file name.
            mod_print_pdf_CREATE_PDF_WITH_FOLDER_PATH(Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE, CurReportFileName, SirovinaInfo, inObj.DestinationFolderPath)
        Next
        '-----------------------------------------
        ResObj = inObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_DoWork_ANALIZA_SKLADISTA()
        ' Warehouse consistency check that gathers problem rows (ID, Objekt, Name, Description,
        ' Note) into one table: active category 1 articles without a normative, active type 0
        ' items used in no normative, inactive type 0 items still found in warehouse documents,
        ' and receipts, issue notes, write-offs and inventories dated outside
        ' CurrentBussinessYear. Each phase resets the progress counter for its own list.
        Dim OutObj As New cls_sklad_SERVIS_Analiza_Skladista
        '------------------------    PRIPREMA GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = 0
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))

        '----------------    PROVJERA AKTIVNIH ARTIKALA I NJIHOVIH NORMATIVA
        '----------------------------------------------------------------------------------------------------------------------------
        '-----------     PRIPREMANJE LISTI ARTIKALA I SIROVINA ZA PROVJERU
        '-----------------------------------------------------------------
        Dim SirovineList As New cls_osn_SIROVINA_List
        ' Query_IS_ACTIVE is not set here, unlike the other jobs, and the item loop below branches
        ' on si_active, so both active and inactive items are handled.
        SirovineList.Query_ONLY_ROBA = True
        SirovineList = cur_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovineList)
        '----------------
        Dim ArtikliList As New cls_osn_ARTIKAL_List
        ArtikliList = cur_DatabaseObject.DBase_Get_ARTIKLI_LISTA(ArtikliList)
        '----------------------------------
        Dim CurDatumOd As Date = New Date(2000, 1, 1)
        ' A fixed wide range used for the inactive-item check and for loading all receipts, issue
        ' notes and write-offs.
        Dim CurDatumDo As Date = New Date(2100, 1, 1)

        '----------------------------------
        Dim i, UkupnoStavaka, CurArtikl_ID As Integer
        Dim CurArtikl_Sifra, CurArtikl_Ime As String
        UkupnoStavaka = ArtikliList.Lista_DTable.Rows.Count
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = UkupnoStavaka
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '=================================================================================
        For i = 0 To UkupnoStavaka - 1
            '--------    GET CUR DATA
            CurArtikl_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ArtikliList.Lista_DTable.Rows(i).Item("ar_id_pk"))
            CurArtikl_Sifra = mod_convert_data_DB_To_APP_Get_TEXT(ArtikliList.Lista_DTable.Rows(i).Item("ar_sifra"))
            CurArtikl_Ime = mod_convert_data_DB_To_APP_Get_TEXT(ArtikliList.Lista_DTable.Rows(i).Item("ar_naziv"))

            Dim CurArtikl_IsActive As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(ArtikliList.Lista_DTable.Rows(i).Item("ar_is_active"))
            Dim CurArtikl_KategorijaId As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(ArtikliList.Lista_DTable.Rows(i).Item("ar_kategorija_fk"))

            oRes.Main_NAME = "ARTIKAL: " & CurArtikl_Ime
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '-----------------     ZA ROBU KOJA JE AKTIVNA DOHVATITI I VIDJETI IMA LI ARTIKAL PRIPADAJUĆI NORMATIV
            If CurArtikl_IsActive = True And CurArtikl_KategorijaId = 1 Then
                ' Only active articles in category 1 are checked; an empty normative list adds an
                ' ARTIKAL row whose name is "(code) name".
                Dim CurrentNormativi_List As DataTable = cur_DatabaseObject.DBase_Get_NORMATIVI_LISTA(CurArtikl_ID)
                If CurrentNormativi_List.Rows.Count = 0 Then
                    Dim NewRow As DataRow = OutObj.ResultList_Dtable.NewRow
                    NewRow("ID") = mod_convert_data_APP_To_DB_Get_INTEGER(CurArtikl_ID)
                    NewRow("Objekt") = mod_convert_data_APP_To_DB_Get_TEXT("ARTIKAL")
                    NewRow("Name") = mod_convert_data_APP_To_DB_Get_TEXT("(" & CurArtikl_Sifra & ") " & CurArtikl_Ime)
                    NewRow("Description") = mod_convert_data_APP_To_DB_Get_TEXT("ARTIKAL BEZ NORMATIVA")
                    NewRow("Note") = mod_convert_data_APP_To_DB_Get_TEXT("Artikal aktivan, kategorija ROBA i nema definirani normativ.")
                    OutObj.ResultList_Dtable.Rows.Add(NewRow)
                End If
            End If
        Next
        ' Thread.Sleep receives the string "100", which VB converts implicitly to 100
        ' milliseconds; the same pause follows each phase.
        Threading.Thread.Sleep("100")
        '----------------------------------------------------------------------------------------------------------------------------
        '-------------     PROVJERA AKTIVNIH SIROVINA I NJIHOVIH USPOREDBA S AKTIVNIM ARTIKLIMA U NORMATIVIMA
        '----------------------------------------------------------------------------------------------------------------------------
        Dim CurSir_ID As Integer
        Dim CurSir_Sifra, CurSir_Ime As String
        UkupnoStavaka = SirovineList.Lista_DTable.Rows.Count
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = UkupnoStavaka
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '=================================================================================
        '================ OBA IZVJEŠTAJA : UNUTRAŠNJI KALO U PICIMA ILI U HRANI MORAJU IMATI NORMATIV
        '================                  NARUDZBENICA ILI VP RACUN MOGU BITI BEZ ARTIKALA U NORMATIVU

        For i = 0 To UkupnoStavaka - 1
            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SirovineList.Lista_DTable.Rows(i).Item("si_id_pk"))
            CurSir_Sifra = mod_convert_data_DB_To_APP_Get_TEXT(SirovineList.Lista_DTable.Rows(i).Item("si_sifra"))
            CurSir_Ime = mod_convert_data_DB_To_APP_Get_TEXT(SirovineList.Lista_DTable.Rows(i).Item("si_ime"))
            Dim CurSir_IsActive As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(SirovineList.Lista_DTable.Rows(i).Item("si_active"))
            Dim CurSir_Tip As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(SirovineList.Lista_DTable.Rows(i).Item("si_type")) '----===0 SIROVINA 1 UNUTRNJI KALO, 2 NARUDZBENICA, 3 VELEPRODAJANI RACUN
            oRes.Main_NAME = "SIROVINA: " & CurSir_Ime
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '-----------------     ZA AKTIVNE SIROVINE
            '================  SVAKA SIROVINA KOJA NE MA ARTIKAL U NORMATIVU NE MOŽE BITI
            If CurSir_IsActive = True Then
                ' An active type 0 item counts as unused when the second table of its share report
                ' has no rows, which adds a SIROVINA row.
                If CurSir_Tip = 0 Then
                    Dim CurUdioSirovina As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA = cur_DatabaseObject.DBase_Izvjesca_Get_UDIO_SIROVINA_NORMATIVI(CurSir_ID)
                    If CurUdioSirovina.ArtOdrSir_DSet.Tables(1).Rows.Count = 0 Then
                        Dim NewRow As DataRow = OutObj.ResultList_Dtable.NewRow
                        NewRow("ID") = mod_convert_data_APP_To_DB_Get_INTEGER(CurSir_ID)
                        NewRow("Objekt") = mod_convert_data_APP_To_DB_Get_TEXT("SIROVINA")
                        NewRow("Name") = mod_convert_data_APP_To_DB_Get_TEXT("(" & CurSir_Sifra & ") " & CurSir_Ime)
                        NewRow("Description") = mod_convert_data_APP_To_DB_Get_TEXT("SIROVINA NIJE U NORMATIVU")
                        NewRow("Note") = mod_convert_data_APP_To_DB_Get_TEXT("Sirovina nije povezana ni sa jednim artiklom u normativima.")
                        OutObj.ResultList_Dtable.Rows.Add(NewRow)
                    End If
                End If
                '------------------------------------------------------
            End If
            '===============     ZA NEAKTIVNE SIROVINE PROVJERA JESU LI ZAKLJUČANE U SPORADIČNIM SKLAD.DOKUMENTIM
            If CurSir_IsActive = False Then
                If CurSir_Tip = 0 Then
                    ' Inactive type 0 items are queried over the fixed range; a non-zero document
                    ' count adds a row whose note holds the count and the description text from
                    ' the same info object.
                    Dim Sirovina_Full As cls_sklad_REPORT_Sirovina_Info_Full = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, CurDatumOd, CurDatumDo, CurDatumDo, Nothing)
                    '-------------------- PROMJENA
                    Dim SkladDokCount As Integer = Sirovina_Full.Get_Skladisni_Dokumenti_COUNT()
                    Dim SkladDokNames As String = Sirovina_Full.Get_Skladisni_Dokumenti_COUNT_With_DESCRIPTION()
                    If Not SkladDokCount = 0 Then
                        Dim NewRow As DataRow = OutObj.ResultList_Dtable.NewRow
                        NewRow("ID") = mod_convert_data_APP_To_DB_Get_INTEGER(CurSir_ID)
                        NewRow("Objekt") = mod_convert_data_APP_To_DB_Get_TEXT("SIROVINA")
                        NewRow("Name") = mod_convert_data_APP_To_DB_Get_TEXT("(" & CurSir_Sifra & ") " & CurSir_Ime)
                        NewRow("Description") = mod_convert_data_APP_To_DB_Get_TEXT("NEAKTIVNA SIROVINA U SKLAD. DOK.")
                        NewRow("Note") = mod_convert_data_APP_To_DB_Get_TEXT("Br.sklad.dok.: " & SkladDokCount.ToString & ".   " & SkladDokNames & ".")
                        OutObj.ResultList_Dtable.Rows.Add(NewRow)
                    End If

                End If
            End If
        Next
        Threading.Thread.Sleep("100")
        '----------------------------------------------------------------------------------------------------------------------------
        '-------------     PROVJERA DATUMA GODINE AKTIVNIH IZDATNICA I PRIMKI 
        '----------------------------------------------------------------------------------------------------------------------------
        '-----------------   LOADING PRIMKI
        Dim PrimkeList As cls_sklad_PRIMKA_MAIN_List
        ' Receipts are loaded for the fixed range with Is_All set and the supplier and number
        ' filters cleared to -1 and empty strings.
        Dim PrimkaQuery As New cls_sklad_PRIMKA_MAIN_Query With {.DateStart = CurDatumOd, .DateEnd = CurDatumDo, .Is_All = True}
        '---
        Dim CurPrim_ID As Integer
        Dim CurPrim_Sys_Broj As Integer
        Dim CurPrim_Broj As String
        Dim CurPrim_Dobavljac As String
        Dim CurPrim_Datum As Date
        '---
        PrimkaQuery.Dobavljac_ID = -1
        PrimkaQuery.Dobavljac_Name = ""
        PrimkaQuery.Broj = ""
        PrimkeList = cur_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI(PrimkaQuery)
        UkupnoStavaka = PrimkeList.PrimkeDTable.Rows.Count
        '-----------------    GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = UkupnoStavaka
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        For i = 0 To UkupnoStavaka - 1
            CurPrim_ID = mod_convert_data_DB_To_APP_Get_INTEGER(PrimkeList.PrimkeDTable.Rows(i).Item("pr_id_pk"))
            CurPrim_Sys_Broj = mod_convert_data_DB_To_APP_Get_INTEGER(PrimkeList.PrimkeDTable.Rows(i).Item("pr_sys_broj"))
            CurPrim_Broj = mod_convert_data_DB_To_APP_Get_TEXT(PrimkeList.PrimkeDTable.Rows(i).Item("pr_broj"))
            CurPrim_Dobavljac = mod_convert_data_DB_To_APP_Get_TEXT(PrimkeList.PrimkeDTable.Rows(i).Item("do_name"))
            CurPrim_Datum = mod_convert_data_DB_To_APP_Get_DATE(PrimkeList.PrimkeDTable.Rows(i).Item("pr_datum_knjizenja"))
            '-----------------
            oRes.Main_NAME = "PRIMKA: " & CurPrim_Broj
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            If Not var_Config_DBASE.CurrentBussinessYear = CurPrim_Datum.Year Then
                ' A receipt is flagged when the year of pr_datum_knjizenja differs from
                ' CurrentBussinessYear, earlier or later alike.
                Dim NewRow As DataRow = OutObj.ResultList_Dtable.NewRow
                NewRow("ID") = mod_convert_data_APP_To_DB_Get_INTEGER(CurPrim_ID)
                NewRow("Objekt") = mod_convert_data_APP_To_DB_Get_TEXT("PRIMKA")
                NewRow("Name") = mod_convert_data_APP_To_DB_Get_TEXT("Primka: " & CurPrim_Broj)
                NewRow("Description") = mod_convert_data_APP_To_DB_Get_TEXT("PRIMKA NIJE U POSL. GODINI")
                NewRow("Note") = mod_convert_data_APP_To_DB_Get_TEXT(CurPrim_Dobavljac & "    Nadnevak: " & CurPrim_Datum.ToString("dd.MM.yyyy") & ".")
                OutObj.ResultList_Dtable.Rows.Add(NewRow)
            End If
        Next
        Threading.Thread.Sleep("100")
        '----------------------------------------------------------------------------------------------------------------------------
        '----------------    LOADING IZDATNICA
        Dim IzdatniceList As cls_sklad_IZDATNICA_List
        Dim CurIzd_ID As Integer
        Dim CurIzd_Broj As String
        Dim CurIzd_Datum As Date
        '---
        IzdatniceList = cur_DatabaseObject.DBase_Skladiste_Get_LISTA_IZDATNICA(CurDatumOd, CurDatumDo, True)
        UkupnoStavaka = IzdatniceList.IzdatnicaDTable.Rows.Count
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = UkupnoStavaka
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        For i = 0 To UkupnoStavaka - 1
            CurIzd_ID = mod_convert_data_DB_To_APP_Get_INTEGER(IzdatniceList.IzdatnicaDTable.Rows(i).Item("iz_id_pk"))
            CurIzd_Broj = mod_convert_data_DB_To_APP_Get_TEXT(IzdatniceList.IzdatnicaDTable.Rows(i).Item("iz_broj"))
            CurIzd_Datum = mod_convert_data_DB_To_APP_Get_DATE(IzdatniceList.IzdatnicaDTable.Rows(i).Item("iz_datum"))
            '-----------------
            oRes.Main_NAME = "IZDATNICA: " & CurIzd_Broj
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            If Not var_Config_DBASE.CurrentBussinessYear = CurIzd_Datum.Year Then
                Dim NewRow As DataRow = OutObj.ResultList_Dtable.NewRow
                NewRow("ID") = mod_convert_data_APP_To_DB_Get_INTEGER(CurIzd_ID)
                NewRow("Objekt") = mod_convert_data_APP_To_DB_Get_TEXT("IZDATNICA")
                NewRow("Name") = mod_convert_data_APP_To_DB_Get_TEXT("Izdatnica: " & CurIzd_Broj)
                NewRow("Description") = mod_convert_data_APP_To_DB_Get_TEXT("IZDATNICA NIJE U POSL. GODINI")
                NewRow("Note") = mod_convert_data_APP_To_DB_Get_TEXT("Nadnevak: " & CurIzd_Datum.ToString("dd.MM.yyyy") & ".")
                OutObj.ResultList_Dtable.Rows.Add(NewRow)
            End If
        Next
        Threading.Thread.Sleep("100")
        '----------------------------------------------------------------------------------------------------------------------------
        '----------------    LOADING OTPISA
        Dim OtpisList As cls_sklad_OTPIS_List
        Dim CurOtp_ID As Integer
        Dim CurOtp_Broj As String
        Dim CurOtp_Datum As Date
        '---
        OtpisList = cur_DatabaseObject.DBase_Skladiste_Get_LISTA_OTPISA(CurDatumOd, CurDatumDo, True)
        UkupnoStavaka = OtpisList.OtpisDTable.Rows.Count
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = UkupnoStavaka
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        For i = 0 To UkupnoStavaka - 1
            CurOtp_ID = mod_convert_data_DB_To_APP_Get_INTEGER(OtpisList.OtpisDTable.Rows(i).Item("ot_id_pk"))
            CurOtp_Broj = mod_convert_data_DB_To_APP_Get_TEXT(OtpisList.OtpisDTable.Rows(i).Item("ot_broj"))
            CurOtp_Datum = mod_convert_data_DB_To_APP_Get_DATE(OtpisList.OtpisDTable.Rows(i).Item("ot_datum"))
            '-----------------
            oRes.Main_NAME = "OTPIS: " & CurOtp_Broj
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            If Not var_Config_DBASE.CurrentBussinessYear = CurOtp_Datum.Year Then
                Dim NewRow As DataRow = OutObj.ResultList_Dtable.NewRow
                NewRow("ID") = mod_convert_data_APP_To_DB_Get_INTEGER(CurOtp_ID)
                NewRow("Objekt") = mod_convert_data_APP_To_DB_Get_TEXT("OTPIS")
                NewRow("Name") = mod_convert_data_APP_To_DB_Get_TEXT("Otpis: " & CurOtp_Broj)
                NewRow("Description") = mod_convert_data_APP_To_DB_Get_TEXT("OTPIS NIJE U POSL. GODINI")
                NewRow("Note") = mod_convert_data_APP_To_DB_Get_TEXT("Nadnevak: " & CurOtp_Datum.ToString("dd.MM.yyyy") & ".")
                OutObj.ResultList_Dtable.Rows.Add(NewRow)
            End If
        Next
        Threading.Thread.Sleep("100")
        '----------------------------------------------------------------------------------------------------------------------------
        '----------------    LOADING INVENTURE
        Dim InventureList As cls_sklad_INVENTURA_List = cur_DatabaseObject.DBase_Skladiste_Get_LISTA_INVENTURA
        Dim CurInv_ID As Integer
        Dim CurInv_Broj As String
        Dim CurInv_Datum As Date
        '---
        UkupnoStavaka = InventureList.InventuraList_DTable.Rows.Count
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = UkupnoStavaka
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        For i = 0 To UkupnoStavaka - 1
            CurInv_ID = mod_convert_data_DB_To_APP_Get_INTEGER(InventureList.InventuraList_DTable.Rows(i).Item("in_id_pk"))
            CurInv_Broj = mod_convert_data_DB_To_APP_Get_TEXT(InventureList.InventuraList_DTable.Rows(i).Item("in_broj"))
            CurInv_Datum = mod_convert_data_DB_To_APP_Get_DATE(InventureList.InventuraList_DTable.Rows(i).Item("in_nadnevak"))
            '-----------------
            oRes.Main_NAME = "INVENTURA: " & CurInv_Broj
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            If Not var_Config_DBASE.CurrentBussinessYear = CurInv_Datum.Year Then
                Dim NewRow As DataRow = OutObj.ResultList_Dtable.NewRow
                NewRow("ID") = mod_convert_data_APP_To_DB_Get_INTEGER(CurInv_ID)
                NewRow("Objekt") = mod_convert_data_APP_To_DB_Get_TEXT("INVENTURA")
                NewRow("Name") = mod_convert_data_APP_To_DB_Get_TEXT("Inventura: " & CurInv_Broj)
                NewRow("Description") = mod_convert_data_APP_To_DB_Get_TEXT("INVENTURA NIJE U POSL. GODINI")
                NewRow("Note") = mod_convert_data_APP_To_DB_Get_TEXT("Nadnevak: " & CurInv_Datum.ToString("dd.MM.yyyy") & ".")
                OutObj.ResultList_Dtable.Rows.Add(NewRow)
            End If
        Next
        OutObj.ResultList_DView = OutObj.ResultList_Dtable.DefaultView
        ' Sorting the view, not the table, orders the rows by object kind and then by name for
        ' display; ResObj is the new analysis object.
        OutObj.ResultList_DView.Sort = "Objekt, Name"

        ResObj = OutObj
    End Sub
    '============================================================================================================================================================
    Public Sub bw_main_Subwork_AUTO_OTPIS(InObj As cls_sklad_OTPIS_Item_Auto)
        '=================================================================================================================================================================================================================================================
        '=================================================================================================================================================================================================================================================
        oRes.Main_NAME = ""
        ' Prepares an automatic shrinkage write-off. It first builds a consumption list over
        ' active goods items for DateStart to DateEnd into OutObj.UtrosSirovine_List, the same way
        ' as the consumption report, then asks OutObj for items with a shrinkage percentage and
        ' adds a write-off line for each one whose shrinkage quantity is not zero. CurOtpis is
        ' created on the first such line, and its totals and header are filled at the end.
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = 0
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------
        Dim OutObj As cls_sklad_OTPIS_Item_Auto = InObj
        '======================================== UTROSAK SIROVINA
        Dim KalkUtrosak As New cls_izvj_Mat_UTROSAK_SIROVINE
        ' KalkUtrosak only carries the period type and dates into UtrosSirovine_List below.
        KalkUtrosak.enum_PeriodType = Enum_Period_Type.PERIOD
        KalkUtrosak.Selected_Day_Start = OutObj.DateStart
        KalkUtrosak.Selected_Day_End = OutObj.DateEnd
        '------------------------------------------------
        '======================================== PRIPREMA LISTE SIROVINA
        '------------------------------------------------
        Dim SirovineList As New cls_osn_SIROVINA_List
        SirovineList.Query_IS_ACTIVE = 1
        SirovineList.Query_ONLY_ROBA = True
        SirovineList = cur_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovineList)
        '=================================    PRIPREMA LISTE SVIH PDV GRUPA
        OutObj.GRUPE_PDV_dtable = cur_DatabaseObject.DBase_Get_PDV_GRUPA
        '=================================    PRIPREMA LISTE SIROVINA
        OutObj.Sirovine_List = SirovineList
        '=================================    PRIPREMA LISTE UTROŠAKA SIROVINA
        OutObj.UtrosSirovine_List = New cls_izvj_Mat_UTROSAK_SIROVINE
        OutObj.UtrosSirovine_List.SortBy_Index = 0
        OutObj.UtrosSirovine_List.SortBy_Description = ""
        OutObj.UtrosSirovine_List.enum_PeriodType = KalkUtrosak.enum_PeriodType
        OutObj.UtrosSirovine_List.Selected_Day_Start = KalkUtrosak.Selected_Day_Start
        OutObj.UtrosSirovine_List.Selected_Day_End = KalkUtrosak.Selected_Day_End
        '----------------
        OutObj.UtrosSirovine_List.ResultDTable = New DataTable
        ' Rows.Add in the loop is positional, so these eleven columns fix the order of its values;
        ' this table is built here rather than taken from
        ' mod_datatables_empty_Get_UTROSAK_SIROVINA.
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("si_id_pk", Type.GetType("System.Int32"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("si_sifra", Type.GetType("System.String"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("si_ime", Type.GetType("System.String"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("si_jmj", Type.GetType("System.String"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("sysk_name", Type.GetType("System.String"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("gs_name", Type.GetType("System.String"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("KOLICINA", Type.GetType("System.Double"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("ProsNabCijena_VPC", Type.GetType("System.Double"))
        OutObj.UtrosSirovine_List.ResultDTable.Columns.Add("Ukupno_VPC", Type.GetType("System.Double"))

        '------------    LOOP VARIJABLE
        Dim j As Integer
        Dim NumberOfRows As Integer = SirovineList.Lista_DTable.Rows.Count
        Dim CurSir_ID As Integer
        Dim CurSir_Ime As String
        Dim CurSirInfo As cls_sklad_REPORT_Sirovina_Info_Full
        Dim CurSir_Kolicina As Double
        Dim CurSir_Value As Double
        '---------------    RESET TOTAL
        OutObj.UtrosSirovine_List.Total_PICE = 0
        OutObj.UtrosSirovine_List.Total_HRANA = 0
        OutObj.UtrosSirovine_List.Total_OSTALO = 0
        OutObj.UtrosSirovine_List.Total_TRGOVINA = 0
        OutObj.UtrosSirovine_List.Total = 0
        '----------------------------    GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = NumberOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI KRAJ


        '------------------------  GLAVNI LOOP PO SIROVINAMA
        For j = 0 To NumberOfRows - 1
            'DOBAVLJANJE PODATAKA O SIROVINI
            CurSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SirovineList.Lista_DTable.Rows(j).Item("si_id_pk"))
            CurSir_Ime = mod_convert_data_DB_To_APP_Get_TEXT(SirovineList.Lista_DTable.Rows(j).Item("si_ime"))

            '-----------------    GUI
            oRes.Main_NAME = CurSir_Ime
            oRes.Main_Counter_CURRENT = j + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------
            '-------------    RACUNANJE INFA O SIROVINI

            CurSirInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSir_ID, OutObj.UtrosSirovine_List.Selected_Day_Start, (OutObj.UtrosSirovine_List.Selected_Day_End), OutObj.UtrosSirovine_List.Selected_Day_End, Nothing)
            '-------------    FILTIRANJE PO PLACANJIMA ILI PO SKLADIŠNOJ IZDATNICI
            If OutObj.UtrosSirovine_List.SviSkladisniDokumenti = True Then
                ' Same filter order as the consumption report, read from the newly created
                ' UtrosSirovine_List, so its starting flag and ID values decide which branch runs.
                CurSir_Kolicina = CurSirInfo.v_kartica_Izlaz_KOLICINA
                CurSir_Value = CurSirInfo.v_kartica_Izlaz_UKUPNO
            ElseIf Not OutObj.UtrosSirovine_List.PayType_ID = -1 Then
                CurSir_Kolicina = CurSirInfo.Get_Utrosak_KOLICINA_By_PayType_ID(OutObj.UtrosSirovine_List.PayType_ID)
                CurSir_Value = CurSirInfo.Get_Utrosak_FINANCIJSKI_By_PayType_ID(OutObj.UtrosSirovine_List.PayType_ID)
            ElseIf Not OutObj.UtrosSirovine_List.PayType_Exclude_ID = -1 Then
                CurSir_Kolicina = CurSirInfo.Get_Utrosak_KOLICINA_By_PayType_ID_Excluded(OutObj.UtrosSirovine_List.PayType_Exclude_ID)
                CurSir_Value = CurSirInfo.Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded(OutObj.UtrosSirovine_List.PayType_Exclude_ID)
            Else
                CurSir_Kolicina = CurSirInfo.v_kartica_Izlaz_Racuni_KOLICINA
                CurSir_Value = CurSirInfo.v_kartica_Izlaz_Racuni_UKUPNO
            End If

            '---------------
            If Not CurSir_Kolicina = 0 Then
                '-----------------    AKO IMA KOLICINA RAZLICITA OD 0 DODAJ U DTABLE
                OutObj.UtrosSirovine_List.ResultDTable.Rows.Add(CurSirInfo.SirovinaObj.ID, CurSirInfo.SirovinaObj.Sifra, CurSirInfo.SirovinaObj.Naziv, CurSirInfo.SirovinaObj.JMJ, CurSirInfo.SirovinaObj.Kategorija_ID, CurSirInfo.SirovinaObj.GrupaSir_ID, CurSirInfo.SirovinaObj.Kategorija_Naziv, CurSirInfo.SirovinaObj.GrupaSir_Naziv, CurSir_Kolicina, CurSirInfo.v_kartica_End_CIJENA_PROSJECNA, CurSir_Value)
                '-----------------    INCREMENT TOTALE
                Select Case CurSirInfo.SirovinaObj.Kategorija_ID

                    ' Unlike the consumption report, the price column here is the end-of-period
                    ' average price; the totals follow the same category split, with categories
                    ' outside 1 to 4 counted only in Total.
                    Case 1 '============   PICE
                        OutObj.UtrosSirovine_List.Total_PICE += CurSir_Value
                    Case 2 '============   HRANA
                        OutObj.UtrosSirovine_List.Total_HRANA += CurSir_Value
                    Case 3 '============   OSTALO
                        OutObj.UtrosSirovine_List.Total_OSTALO += CurSir_Value
                    Case 4 '============   TRGOVINA
                        OutObj.UtrosSirovine_List.Total_TRGOVINA += CurSir_Value
                End Select
                OutObj.UtrosSirovine_List.Total += CurSir_Value
            End If

        Next
        '
        OutObj.UtrosSirovine_List.ResultDView = OutObj.UtrosSirovine_List.ResultDTable.DefaultView
        '=====================================================================================================================================================
        '=====================================================================================================================================================
        '=============       DOBAVLJANJE STAVKI KOJE ZAHTJEVAJU OTPIS KALA

        OutObj.Get_Sirovine_With_Kalo()
        '------------

        Dim QueryDateStart As New Date(var_Config_DBASE.CurrentBussinessYear, 1, 1, 0, 0, 0)
        '---
        Dim i As Integer
        ' The write-off pass follows the consumption pass, and each line's consumed quantity comes
        ' from OutObj.GetSirovina_Utrosak_Kolicina. One CurSirovinaObj instance is refilled on
        ' every pass; every row value it feeds is written before the next pass overwrites it.
        Dim CurSirovinaObj As New cls_osn_SIROVINA_Item
        Dim CurStavka As cls_sklad_OTPIS_Stavka
        Dim CountOfRows As Integer
        '======================================  PRIPREMA GLAVNOG OBJEKTA      ===============================================================================
        '-------------------------    GET DATA IN SIROVINE List
        CountOfRows = OutObj.Sirovine_With_Kalo.Rows.Count
        '----------------------------    GUI
        oRes.Main_NAME = ""
        oRes.Main_Counter_CURRENT = 0
        oRes.Main_Counter_MAX = CountOfRows
        bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
        '----------------------------    GUI  KRAJ

        For i = 0 To (CountOfRows - 1)
            'GET SIROVINA
            CurSirovinaObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_id_pk"))
            CurSirovinaObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_ime"))
            CurSirovinaObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_jmj"))
            CurSirovinaObj.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_type"))
            CurSirovinaObj.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_type_string"))
            CurSirovinaObj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.Sirovine_With_Kalo.Rows(i).Item("sysk_name"))

            CurSirovinaObj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_kategorija_fk"))
            CurSirovinaObj.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_pdv_id_fk"))
            CurSirovinaObj.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.Sirovine_With_Kalo.Rows(i).Item("gpdv_name"))
            CurSirovinaObj.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.Sirovine_With_Kalo.Rows(i).Item("gpdv_postotak"))
            CurSirovinaObj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(OutObj.Sirovine_With_Kalo.Rows(i).Item("gs_name"))
            CurSirovinaObj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_grupa_fk"))
            CurSirovinaObj.MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_min_kolicina"))
            CurSirovinaObj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_povratna_naknada"))
            CurSirovinaObj.Kalo = mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.Sirovine_With_Kalo.Rows(i).Item("si_kalo"))
            '----------------    GUI
            oRes.Main_NAME = CurSirovinaObj.Naziv
            oRes.Main_Counter_CURRENT = i + 1
            bw_main.ReportProgress(0, New cls_rest_PROGRESS_INFO(oRes))
            '----------------   INFO O SIROVINI KONTINUIRANI INFO 
            Dim CurSirovinaInfo = cur_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurSirovinaObj.ID, QueryDateStart, OutObj.DateEnd, OutObj.DateEnd, Nothing)
            '----------------    PRIPREMA I PUNJENJE OBJEKTA
            CurStavka = New cls_sklad_OTPIS_Stavka((CurSirovinaObj))
            ' Price info for each line runs from 1 January of CurrentBussinessYear through
            ' DateEnd, and both price fields of the line take that end average price.
            CurStavka.PDV_Grupa_Name = CurSirovinaObj.GrupaPDV_Naziv
            CurStavka.PDV_Grupa_Postotak = CurSirovinaObj.GrupaPDV_Postotak
            CurStavka.PDV_Grupa_ID = CurSirovinaObj.GrupaPDV_ID

            CurStavka.NabInfo_Cijena_Prosjecna_Po_JMJ = CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA
            CurStavka.NabInfo_Cijena_Zadnja = CurSirovinaInfo.v_kartica_End_CIJENA_PROSJECNA
            '----------------   PUNJENJE SIROVINA U OTPIS

            Dim v_Utrosak As Double = OutObj.GetSirovina_Utrosak_Kolicina(CurSirovinaObj.ID)
            ' Shrinkage quantity is consumption times the si_kalo percentage, rounded to 4 places.
            ' Example: 120 consumed at 2.5 gives 3.0; 7 consumed at 1.5 gives 0.105.
            Dim v_Kalo_Kolicina As Double = v_Utrosak * CurSirovinaObj.Kalo / 100
            v_Kalo_Kolicina = mod_public_ROUND_DOUBLE(v_Kalo_Kolicina, 4)

            CurStavka.Cijena = CurStavka.NabInfo_Cijena_Prosjecna_Po_JMJ
            CurStavka.Kolicina = v_Kalo_Kolicina
            CurStavka.Ukupno_POV_NAK = 0
            ' Base is price times quantity rounded to 2, VAT is base times rate / 100 rounded to
            ' 2, and gross is base + VAT + return fee, which is always 0 here. Example: price
            ' 1.20, quantity 3 and rate 25 give 3.60, 0.90 and 4.50.
            CurStavka.Ukupno_OSNOVICA = CurStavka.Cijena * CurStavka.Kolicina
            CurStavka.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(CurStavka.Ukupno_OSNOVICA, 2)

            CurStavka.Ukupno_PDV = mod_public_ROUND_DOUBLE(CurStavka.Ukupno_OSNOVICA * CurStavka.PDV_Grupa_Postotak / 100, 2)
            CurStavka.Ukupno_BRUTO = CurStavka.Ukupno_OSNOVICA + CurStavka.Ukupno_PDV + CurStavka.Ukupno_POV_NAK

            '------------------    SPREMANJE REDA U MAIN TABELU OTPISA
            If Not v_Kalo_Kolicina = 0 Then
                ' CurOtpis is created from DBase_Skladiste_Get_OTPIS_INIT only when the first
                ' non-zero line appears; if no line qualifies and it was Nothing on entry, it
                ' stays Nothing and no totals or header are filled.
                If OutObj.CurOtpis Is Nothing Then
                    OutObj.CurOtpis = cur_DatabaseObject.DBase_Skladiste_Get_OTPIS_INIT
                    '-------------------
                End If
                Dim newRow As DataRowView = OutObj.CurOtpis.SirovineList_DView.AddNew
                '=============   VREĆANJE VRIJEDNOSTI U ROW
                newRow("os_id_pk") = -1
                newRow("os_ot_id_fk") = -1
                newRow("os_si_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirovinaObj.ID)
                newRow("si_ime") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirovinaObj.Naziv)
                newRow("si_jmj") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirovinaObj.JMJ)
                newRow("si_grupa_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirovinaObj.GrupaSir_ID)
                newRow("si_kategorija_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirovinaObj.Kategorija_ID)
                newRow("si_povratna_naknada") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.SirovinaObj.PovratnaNaknada)
                newRow("sysk_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirovinaObj.Kategorija_Naziv)
                newRow("gs_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.SirovinaObj.GrupaSir_Naziv)

                newRow("os_pdv_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.PDV_Grupa_ID)
                newRow("gpdv_name") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CurStavka.PDV_Grupa_Name)
                newRow("gpdv_postotak") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.PDV_Grupa_Postotak)

                newRow("os_si_cijena") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.Cijena)
                newRow("os_si_kolicina") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.Kolicina)
                newRow("os_tot_osnovica") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.Ukupno_OSNOVICA)
                newRow("os_tot_pdv") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.Ukupno_PDV)
                newRow("os_tot_ukupno") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.Ukupno_BRUTO)
                newRow("os_tot_pov_nak") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CurStavka.Ukupno_POV_NAK)
                '----------------
                newRow.EndEdit()
                '----------------

            End If

        Next

        If Not OutObj.CurOtpis Is Nothing Then
            '-------------------    TOTALI
            CountOfRows = OutObj.CurOtpis.SirovineList_DView.Count
            ' Totals are summed from the view after all lines are added; Count_OSNOVICA is rounded
            ' to 2 places after each addition, while the other three are plain sums.
            OutObj.CurOtpis.Count_POV_NAK = 0
            OutObj.CurOtpis.Count_OSNOVICA = 0
            OutObj.CurOtpis.Count_PDV = 0
            OutObj.CurOtpis.Count_TOTAL = 0
            For i = 0 To CountOfRows - 1
                OutObj.CurOtpis.Count_POV_NAK += mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.CurOtpis.SirovineList_DView(i).Item("os_tot_pov_nak"))
                OutObj.CurOtpis.Count_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.CurOtpis.SirovineList_DView(i).Item("os_tot_osnovica"))
                '----===
                OutObj.CurOtpis.Count_OSNOVICA = mod_public_ROUND_DOUBLE(OutObj.CurOtpis.Count_OSNOVICA, 2)
                OutObj.CurOtpis.Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.CurOtpis.SirovineList_DView(i).Item("os_tot_pdv"))
                OutObj.CurOtpis.Count_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(OutObj.CurOtpis.SirovineList_DView(i).Item("os_tot_ukupno"))
            Next
            '----------------------------------------------------------------------------------    SVE POTREBNE VARIJABLE ZA UNOS
            OutObj.CurOtpis.Time = New Date(OutObj.DateEnd.Year, OutObj.DateEnd.Month, OutObj.DateEnd.Day, 0, 0, 0)
            ' Header: Time is midnight of DateEnd, Opis is the range as dd.MM.yyyy - dd.MM.yyyy,
            ' the write-off is left unposted and marked as allowed, and CreationTime is the
            ' current time.
            OutObj.CurOtpis.Opis = OutObj.DateStart.ToString("dd.MM.yyyy") & " - " & OutObj.DateEnd.ToString("dd.MM.yyyy")
            OutObj.CurOtpis.Napomena = frm_Otpis_AutoOtpis_Napomena
            '----
            OutObj.CurOtpis.Proknjizeno = False
            OutObj.CurOtpis.CreationTime = Now
            OutObj.CurOtpis.DozvoljeniOtpis = True


        End If
        '=======================================================================================================================
        '=======================================================================================================================
        '=======================================================================================================================

        ResObj = OutObj

    End Sub
    '============================================================================================================================================================

End Class
