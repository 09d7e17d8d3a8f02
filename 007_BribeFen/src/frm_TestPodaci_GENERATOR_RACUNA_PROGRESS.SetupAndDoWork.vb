' Shows the settings of a test invoice generator and runs the generation one day at a time on the
' bw_main BackgroundWorker, reporting progress back to the form. SetData stores the settings
' object and renders it as labels. It has to be called before bw_main is started, because DoWork
' reads the same CurrentGenerRacSettings_Obj. For each date from start to end inclusive, DoWork
' draws the day's expected and generated turnover, runs the warehouse step and then the
' daily-turnover step, and sends an opening and a closing text report. Errors on the UI thread
' appear in message boxes, while an error in the worker is stored in m_bw_ErrMess.
Partial Public Class frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While this is False, FormClosing cancels every attempt to close the form, whatever the close
    ''' reason.
    ''' </summary>
    Dim FormCloseOK As Boolean = True

    ''' <summary>
    ''' DoWork's catch writes the exception message here instead of showing a dialog. It keeps its
    ''' last value otherwise, which is "" for a form whose worker has not failed.
    ''' </summary>
    Public m_bw_ErrMess As String = ""
    ''' <summary>
    ''' DoWork resets this to False when it starts and checks it only after a whole day has
    ''' finished. Setting it to True therefore ends the run after the current day, not in the middle
    ''' of one.
    ''' </summary>
    Public UserAbortFlag As Boolean = False

    Public RandomClass As New Random()
    Dim ThreadWait_MiliSec As Integer = 100

    ' OBJEKTI U FORMI

    Public oRes As New cls_temp_generator_racuna_progress

    ''' <summary>
    ''' If InitializeComponent or the cls_db constructor throws, the error is only shown in a
    ''' message box, so the form is still created but DBobj may be left unset.
    ''' </summary>
    Public Sub New()

        Try
            InitializeComponent()

            DBobj = New cls_db(var_Pub_DB_Settings)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form into its idle view and blanks every progress field before the first run.
    ''' </summary>
    Private Sub frm_generator_racuna_progress_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            SetView_DONT_WORK()
            ClearAllProgressData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_generator_racuna_progress_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not FormCloseOK Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the current-day group (tn), the totals group (uk), both progress bars and the
    ''' document counters (nr) to empty text or 0. The settings labels filled by SetData are left as
    ''' they are.
    ''' </summary>
    Public Sub ClearAllProgressData()
        Try
            Me.lbl_tn_nadnevak.Text = ""
            Me.lbl_tn_generirani_promet.Text = ""
            Me.lbl_tn_ocekivani_promet.Text = ""
            Me.lbl_tn_br_generiranih_racuna.Text = ""
            Me.lbl_tn_ukupan_iznos.Text = ""
            Me.lbl_tn_progress_percent.Text = ""
            Me.lbl_tn_progress_current.Text = ""
            Me.ProgressBar_TrenutniNadnevak.Value = 0

            Me.lbl_uk_broj_racuna.Text = ""
            Me.lbl_uk_iznos.Text = ""
            Me.lbl_uk_progress_percent.Text = ""
            Me.lbl_uk_progress_current.Text = ""
            Me.ProgressBar_UkupniPodaci.Value = 0

            Me.lbl_sub_description2.Text = ""

            Me.lbl_nr_primke.Text = ""
            Me.lbl_nr_inventure.Text = ""
            Me.lbl_nr_izdatnica.Text = ""
            Me.lbl_nr_zpc.Text = ""

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The stored object is kept in CurrentGenerRacSettings_Obj, and bw_main_DoWork reads its
    ''' dates, average turnover and deviation from there.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_temp_generator_racuna_settings)
        Try
            CurrentGenerRacSettings_Obj = InObj

            Me.lbl_period.Text = CurrentGenerRacSettings_Obj.Nadnevak_START.ToString("dd.MM.yyyy") & "-" & CurrentGenerRacSettings_Obj.Nadnevak_END.ToString("dd.MM.yyyy")
            ' The format "####,##0.00" gives two decimals with group separators, so 1234567.5
            ' shows as 1,234,567.50 under a culture that uses comma grouping and a dot decimal
            ' point.
            Me.lbl_dnevni_promet_prosjecni.Text = CurrentGenerRacSettings_Obj.Calc_ProsjecniDnevniPromet.ToString("####,##0.00")
            Me.lbl_ukupni_period_promet.Text = CurrentGenerRacSettings_Obj.Calc_UkupniPromet.ToString("####,##0.00")
            Me.lbl_max_odstupanje_iznosa.Text = CurrentGenerRacSettings_Obj.MaxOdstupanje.ToString("####,##0.00")
            Me.lbl_broj_dana.Text = CurrentGenerRacSettings_Obj.Calc_BrojDana

            ' Each Boolean option is shown the same way: DA in SeaGreen when it is set, NE in Red
            ' when it is not.
            If CurrentGenerRacSettings_Obj.Use_NaciniPlacanja Then
                Me.lbl_use_nacin_placanja.Text = "DA"
                Me.lbl_use_nacin_placanja.ForeColor = Color.SeaGreen
            Else
                Me.lbl_use_nacin_placanja.Text = "NE"
                Me.lbl_use_nacin_placanja.ForeColor = Color.Red
            End If
            If CurrentGenerRacSettings_Obj.Use_KombPlacanja Then
                Me.lbl_use_komb_placanje.Text = "DA"
                Me.lbl_use_komb_placanje.ForeColor = Color.SeaGreen
            Else
                Me.lbl_use_komb_placanje.Text = "NE"
                Me.lbl_use_komb_placanje.ForeColor = Color.Red
            End If

            If CurrentGenerRacSettings_Obj.Use_Djelatnici Then
                Me.lbl_use_djelatnik.Text = "DA"
                Me.lbl_use_djelatnik.ForeColor = Color.SeaGreen
            Else
                Me.lbl_use_djelatnik.Text = "NE"
                Me.lbl_use_djelatnik.ForeColor = Color.Red
            End If

            If CurrentGenerRacSettings_Obj.Use_Kase Then
                Me.lbl_use_kasa.Text = "DA"
                Me.lbl_use_kasa.ForeColor = Color.SeaGreen
            Else
                Me.lbl_use_kasa.Text = "NE"
                Me.lbl_use_kasa.ForeColor = Color.Red
            End If

            If CurrentGenerRacSettings_Obj.Use_R1R2 Then
                Me.lbl_use_R1R2.Text = "DA"
                Me.lbl_use_R1R2.ForeColor = Color.SeaGreen
            Else
                Me.lbl_use_R1R2.Text = "NE"
                Me.lbl_use_R1R2.ForeColor = Color.Red
            End If

            If CurrentGenerRacSettings_Obj.Use_Narucitelj Then
                Me.lbl_use_narucitelj.Text = "DA"
                Me.lbl_use_narucitelj.ForeColor = Color.SeaGreen
            Else
                Me.lbl_use_narucitelj.Text = "NE"
                Me.lbl_use_narucitelj.ForeColor = Color.Red
            End If

            If CurrentGenerRacSettings_Obj.Use_Popust Then
                Me.lbl_use_popust.Text = "DA"
                Me.lbl_use_popust.ForeColor = Color.SeaGreen
            Else
                Me.lbl_use_popust.Text = "NE"
                Me.lbl_use_popust.ForeColor = Color.Red
            End If

            ' The percentages are assigned straight to Text through VB's implicit conversion, with
            ' no format string.
            Me.lbl_nakn_prijavljenih_racuna.Text = CurrentGenerRacSettings_Obj.PostotakNaknadnoPrijavljenihRacuna
            Me.lbl_prijavljenih_paragon_racuna.Text = CurrentGenerRacSettings_Obj.PostotakPrijavljenihParagonRacuna

            Me.lbl_naziv_prostora.Text = CurrentGenerRacSettings_Obj.NazivPoslovnogProstora
            Me.lbl_paragon_prefix.Text = CurrentGenerRacSettings_Obj.ParagonRacunPrefix

            ' These document options are compared with -1, the numeric value of VB True. Only
            ' exactly -1 shows DA, and any other value, 1 included, shows NE.
            If CurrentGenerRacSettings_Obj.Use_PRIMKE = -1 Then
                Me.lbl_settings_nr_primke.Text = "DA"
                Me.lbl_settings_nr_primke.ForeColor = Color.SeaGreen
            Else
                Me.lbl_settings_nr_primke.Text = "NE"
                Me.lbl_settings_nr_primke.ForeColor = Color.Red
            End If


            If CurrentGenerRacSettings_Obj.Use_INVENTURA = -1 Then
                ' Inventory, issue slips and ZPC also show their counter in brackets, so a
                ' Counter_INVENTURA of 5 reads "DA (5)". The PRIMKE option shows no counter.
                Me.lbl_settings_nr_inventure.Text = "DA (" & CurrentGenerRacSettings_Obj.Counter_INVENTURA.ToString & ")"
                Me.lbl_settings_nr_inventure.ForeColor = Color.SeaGreen
            Else
                Me.lbl_settings_nr_inventure.Text = "NE"
                Me.lbl_settings_nr_inventure.ForeColor = Color.Red
            End If

            If CurrentGenerRacSettings_Obj.Use_IZDATNICA = -1 Then
                Me.lbl_settings_nr_izdatnica.Text = "DA (" & CurrentGenerRacSettings_Obj.Counter_IZDATNICA.ToString & ")"
                Me.lbl_settings_nr_izdatnica.ForeColor = Color.SeaGreen
            Else
                Me.lbl_settings_nr_izdatnica.Text = "NE"
                Me.lbl_settings_nr_izdatnica.ForeColor = Color.Red
            End If

            If CurrentGenerRacSettings_Obj.Use_ZPC = -1 Then
                Me.lbl_settings_nr_zpc.Text = "DA (" & CurrentGenerRacSettings_Obj.Counter_ZPC1.ToString & ")"
                Me.lbl_settings_nr_zpc.ForeColor = Color.SeaGreen
            Else
                Me.lbl_settings_nr_zpc.Text = "NE"
                Me.lbl_settings_nr_zpc.ForeColor = Color.Red
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Generator racuna
    Private Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' ReportProgress throws InvalidOperationException when WorkerReportsProgress is False,
            ' so this is set before the first report further down.
            bw_main.WorkerReportsProgress = True

            Me.UserAbortFlag = False
            ' The paragon invoice numbering restarts at 1 on every run, not once per day.
            Me.ParagonRacunCounter = 1

            Dim PronadjiDobavljaca_DBobj As New cls_db(var_Pub_DB_Settings)

            ' The end date is inclusive. If START equals END, the loop runs once, and if END is
            ' before START, it runs zero times and no progress is reported.
            Dim currentNadnevak_StartDate As DateTime = CurrentGenerRacSettings_Obj.Nadnevak_START
            Dim currentNadnevak_EndDate As DateTime = CurrentGenerRacSettings_Obj.Nadnevak_END
            Dim TMP_MESSAGE As String = ""
            Dim MAIN_RACUNI_ProgressFinMessage As String = ""
            ' Each run starts with a new progress object, published through oRes, so totals from
            ' an earlier run are not carried over.
            oRes = New cls_temp_generator_racuna_progress
            Dim Res_obj As cls_temp_generator_racuna_progress = oRes
            Res_obj.RACUNI_period_count_BrojDana = CurrentGenerRacSettings_Obj.Calc_BrojDana

            While currentNadnevak_StartDate <= currentNadnevak_EndDate

                ' The expected and generated turnover are two separate calls with the same inputs,
                ' so the two values can differ. CInt rounds to the nearest integer with ties to
                ' even, so an average of 2.5 is passed as 2 and 3.5 as 4.
                Res_obj.RACUNI_dnev_OcekivaniPromet = Api_Function_REST_Get_Random_Promet_Value(CInt(CurrentGenerRacSettings_Obj.Calc_ProsjecniDnevniPromet), CInt(CurrentGenerRacSettings_Obj.MaxOdstupanje))
                Res_obj.RACUNI_dnev_GeneriraniPromet = Api_Function_REST_Get_Random_Promet_Value(CInt(CurrentGenerRacSettings_Obj.Calc_ProsjecniDnevniPromet), CInt(CurrentGenerRacSettings_Obj.MaxOdstupanje))
                MAIN_RACUNI_ProgressFinMessage = ""
                MAIN_RACUNI_ProgressFinMessage = "------------------------------------------------------------------------------" & vbNewLine
                MAIN_RACUNI_ProgressFinMessage = MAIN_RACUNI_ProgressFinMessage & "---------  Početak dnevnog generiranja računa za nadnevak: " & currentNadnevak_StartDate.ToString("dd.MM.yyyy") & vbNewLine
                MAIN_RACUNI_ProgressFinMessage = MAIN_RACUNI_ProgressFinMessage & "---------  Generirani promet: " & Res_obj.RACUNI_dnev_GeneriraniPromet.ToString("####,##0.00") & vbNewLine
                MAIN_RACUNI_ProgressFinMessage = MAIN_RACUNI_ProgressFinMessage & "---------  Ukupan očekivani promet: " & Res_obj.RACUNI_dnev_OcekivaniPromet.ToString("####,##0.00") & vbNewLine
                MAIN_RACUNI_ProgressFinMessage = MAIN_RACUNI_ProgressFinMessage & "---------  Akcija je pokrenuta: " & Now().ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                MAIN_RACUNI_ProgressFinMessage = MAIN_RACUNI_ProgressFinMessage & ("------------------------------------------------------------------------------") & vbNewLine

                Res_obj.MAIN_ProgressMessage = MAIN_RACUNI_ProgressFinMessage
                Res_obj.RACUNI_ProgressMessage = ""
                Res_obj.DOCUMENT_ProgressMessage = ""
                ' The percentage argument is always 0 in this method. The day's data travel in the
                ' user state, as a new object built from Res_obj rather than Res_obj itself.
                bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(Res_obj))


                'MAIN GENERIRANJE RACUNA
                bw_main_DoWork_SKLADISTE(currentNadnevak_StartDate)
                ' Runs after the warehouse step for the same date, and both steps receive the date
                ' currently being generated.
                bw_main_DoWork_DNEVNI_PROMET(currentNadnevak_StartDate)


                TMP_MESSAGE = ""
                TMP_MESSAGE = "------------------------------------------------------------------------------" & vbNewLine
                TMP_MESSAGE = TMP_MESSAGE & "---------  Dnevno generiranje računa završeno: " & Now().ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                ' These totals are read back after both day steps have run, so the closing report
                ' can be compared with the expected turnover sent in the opening report.
                TMP_MESSAGE = TMP_MESSAGE & "---------  Dnevni broj generiranih računa: " & Res_obj.RACUNI_dnev_count_UkupanBrojRacuna & vbNewLine
                TMP_MESSAGE = TMP_MESSAGE & "---------  Stvarna generirana financijska vrijednost: " & Res_obj.RACUNI_dnev_count_UkupnaFinVrijednost.ToString("####,##0.00") & vbNewLine
                TMP_MESSAGE = TMP_MESSAGE & "---------  Vrijeme završetka: " & Now().ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                TMP_MESSAGE = TMP_MESSAGE & ("------------------------------------------------------------------------------") & vbNewLine

                Res_obj.MAIN_ProgressMessage = TMP_MESSAGE
                Res_obj.RACUNI_ProgressMessage = ""
                Res_obj.DOCUMENT_ProgressMessage = ""
                bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(Res_obj))

                ' The abort check comes after the closing report, so a stopped run still reports
                ' the day it finished.
                If Me.UserAbortFlag Then Exit While

                ' AddDays returns a new value, which is assigned back, and the loop ends once the
                ' date passes Nadnevak_END.
                currentNadnevak_StartDate = currentNadnevak_StartDate.AddDays(1)
            End While


        Catch ex As Exception
            ' Because the exception is caught here, the worker ends normally and
            ' RunWorkerCompleted sees no Error. The message can then be found only in
            ' m_bw_ErrMess.
            m_bw_ErrMess = ex.Message
        End Try

    End Sub


End Class
