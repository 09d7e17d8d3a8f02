''' <summary>
''' Fills the database with generated receipts for every day of a date range taken from a settings
''' object, and shows those settings and live progress. SetData must supply the settings and
''' Frm_Parent must be set before btn_MAIN starts a run. Starting a run switches the form to its
''' working view, logs a header through the parent and launches bw_main. DoWork walks the range day
''' by day through bw_main_DoWork_DNEVNI_PROMET, which builds, randomises and inserts receipts with
''' their related records until the day's drawn target is passed. Results reach the UI through
''' ReportProgress, and the shared UserAbortFlag ends both loops and decides the form's
''' DialogResult.
''' </summary>
Public Class frm_TestPodaci_GENERATOR_RACUNA_PROGRESS

  ''' <summary>
  ''' Parent form that receives every log block through LogMessage_Clear and InsertLogMessage. It
  ''' must be set before a run, because btn_MAIN, the progress handler and the completion handler
  ''' call it without a check.
  ''' </summary>
  Public Frm_Parent As frm_pub_M_A_I_N
  ''' <summary>
  ''' Settings for the run, assigned by SetData. All random targets, JIR, late-delivery and paragon
  ''' draws, and all article lists are read from here, so it must be assigned before the start
  ''' button is clicked.
  ''' </summary>
  Public CurrentGenerRacSettings_Obj As cls_temp_generator_racuna_settings

#Region "HELPERS"

  ''' <summary>
  ''' Running progress state shared by every day of a run. Day fields are overwritten for each day,
  ''' while the per_ counters keep growing. The completion handler therefore reads the period totals
  ''' from here after the worker ends.
  ''' </summary>
  Private ProgObj As New cls_temp_generator_racuna_progress

  ''' <summary>
  ''' Holds 1 while the form is idle and 2 while a run is going. The two SetView methods set it, and
  ''' both buttons branch on it.
  ''' </summary>
  Private CurrentMode As Integer
  ''' <summary>
  ''' While False, FormClosing cancels any close, so the window cannot be shut during a run.
  ''' SetView_WORK clears it and RunWorkerCompleted sets it back.
  ''' </summary>
  Private FormCloseOK As Boolean = True
  ''' <summary>
  ''' Receives the exception text when DoWork's day loop fails outside the day routine's own
  ''' handler.
  ''' </summary>
  Public m_bw_ErrMess As String
  ''' <summary>
  ''' Stop signal shared between the UI and the worker. The stop button and a failure inside the day
  ''' routine set it. The receipt loop, the day loop and RunWorkerCompleted read it, and DoWork
  ''' resets it when a run begins.
  ''' </summary>
  Public UserAbortFlag As Boolean = False
  ''' <summary>
  ''' A single generator instance serves every random draw in the form: daily targets, JIR, hex
  ''' digits, late delivery and paragon choice.
  ''' </summary>
  Public RandomClass As New System.Random
  ''' <summary>
  ''' Running number appended to the paragon prefix. DoWork sets it to 1 for each run. It grows only
  ''' when a prefix is actually assigned and is not reset between days, so paragon numbers run on
  ''' across the whole period.
  ''' </summary>
  Private ParagonRacunCounter As Integer
  ''' <summary>
  ''' Pause in milliseconds after each receipt attempt in the daily loop, including attempts that
  ''' produced no rows.
  ''' </summary>
  Private ThreadWait_MiliSec As Integer = 100

#End Region

#Region "FORM_LOAD AND CLOSE"
  ''' <summary>
  ''' The form opens in the idle view with blank progress labels. The settings labels are filled
  ''' separately by SetData.
  ''' </summary>
  Private Sub frm_generator_racuna_progress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    Try
      SetView_DONT_WORK()
      ClearAllProgressData()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
  Private Sub frm_generator_racuna_progress_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    Try
      ' Cancelling here covers closing from the title bar as well as a DialogResult set while a
      ' run is active.
      If FormCloseOK = False Then e.Cancel = True
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
#End Region

#Region "FORM INIT"
  ''' <summary>
  ''' Blanks every daily and period progress label and sets both bars to 0. The settings labels
  ''' filled by SetData are left as they are.
  ''' </summary>
  Public Sub ClearAllProgressData()

    Try

      lbl_tn_nadnevak.Text = ""
      lbl_tn_generirani_promet.Text = ""
      lbl_tn_ocekivani_promet.Text = ""
      lbl_tn_br_generiranih_racuna.Text = ""
      lbl_tn_ukupan_iznos.Text = ""
      lbl_tn_progress_percent.Text = ""
      lbl_tn_progress_current.Text = ""
      ProgressBar_TrenutniNadnevak.Value = 0

      lbl_uk_broj_racuna.Text = ""
      lbl_uk_iznos.Text = ""
      lbl_uk_progress_percent.Text = ""
      lbl_uk_progress_current.Text = ""
      ProgressBar_UukpniPodaci.Value = 0

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
  ''' <summary>
  ''' Stores the settings and displays them: the period, average daily and total revenue, the
  ''' maximum deviation, the six article lists, eight DA/NE flags, and the stored percentages and
  ''' names. The run reads this same object, so this method must be called before the start button
  ''' is used.
  ''' </summary>
  Public Sub SetData(ByVal InObj As cls_temp_generator_racuna_settings)

    Try

      CurrentGenerRacSettings_Obj = InObj

      lbl_period.Text = CurrentGenerRacSettings_Obj.Nadnevak_START.ToString("dd.MM.yyyy") & "-" & CurrentGenerRacSettings_Obj.Nadnevak_END.ToString("dd.MM.yyyy")

      lbl_dnevni_promet_prosjecni.Text = CurrentGenerRacSettings_Obj.Calc_ProsjecniDnevniPromet.ToString("####,##0.00")
      lbl_ukupni_period_promet.Text = CurrentGenerRacSettings_Obj.Calc_UkupniPromet.ToString("####,##0.00")
      lbl_max_odstupanje_iznosa.Text = CurrentGenerRacSettings_Obj.MaxOdstupanje.ToString("####,##0.00")
      ' The day count and the three percentages further down reach Text through implicit
      ' conversion to String.
      lbl_broj_dana.Text = CurrentGenerRacSettings_Obj.Calc_BrojDana

      ' Example: a list holding Kava and Sok shows "2  (Kava, Sok)", and an empty list shows "0".
      lbl_artikal_1.Text = GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_1)
      lbl_artikal_2.Text = GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_2)
      lbl_artikal_3.Text = GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_3)
      lbl_artikal_4.Text = GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_4)
      lbl_artikal_5.Text = GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_5)
      lbl_artikal_6.Text = GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_6)

      ' All eight flags follow one pattern: DA in SeaGreen when the option is on, NE in Red when
      ' it is off.
      If CurrentGenerRacSettings_Obj.Use_NaciniPlacanja = True Then
        lbl_use_nacin_placanja.Text = "DA"
        lbl_use_nacin_placanja.ForeColor = Color.SeaGreen
      Else
        lbl_use_nacin_placanja.Text = "NE"
        lbl_use_nacin_placanja.ForeColor = Color.Red
      End If

      If CurrentGenerRacSettings_Obj.Use_KombPlacanja = True Then
        lbl_use_komb_placanje.Text = "DA"
        lbl_use_komb_placanje.ForeColor = Color.SeaGreen
      Else
        lbl_use_komb_placanje.Text = "NE"
        lbl_use_komb_placanje.ForeColor = Color.Red
      End If

      If CurrentGenerRacSettings_Obj.Use_Konobari = True Then
        lbl_use_konobar.Text = "DA"
        lbl_use_konobar.ForeColor = Color.SeaGreen
      Else
        lbl_use_konobar.Text = "NE"
        lbl_use_konobar.ForeColor = Color.Red
      End If

      If CurrentGenerRacSettings_Obj.Use_Stolovi = True Then
        lbl_use_stol.Text = "DA"
        lbl_use_stol.ForeColor = Color.SeaGreen
      Else
        lbl_use_stol.Text = "NE"
        lbl_use_stol.ForeColor = Color.Red
      End If

      If CurrentGenerRacSettings_Obj.Use_Kase = True Then
        lbl_use_kasa.Text = "DA"
        lbl_use_kasa.ForeColor = Color.SeaGreen
      Else
        lbl_use_kasa.Text = "NE"
        lbl_use_kasa.ForeColor = Color.Red
      End If

      If CurrentGenerRacSettings_Obj.Use_R1R2 = True Then
        lbl_use_R1R2.Text = "DA"
        lbl_use_R1R2.ForeColor = Color.SeaGreen
      Else
        lbl_use_R1R2.Text = "NE"
        lbl_use_R1R2.ForeColor = Color.Red
      End If

      If CurrentGenerRacSettings_Obj.Use_Narucitelj = True Then
        lbl_use_narucitelj.Text = "DA"
        lbl_use_narucitelj.ForeColor = Color.SeaGreen
      Else
        lbl_use_narucitelj.Text = "NE"
        lbl_use_narucitelj.ForeColor = Color.Red
      End If

      If CurrentGenerRacSettings_Obj.Use_Popust = True Then
        lbl_use_popust.Text = "DA"
        lbl_use_popust.ForeColor = Color.SeaGreen
      Else
        lbl_use_popust.Text = "NE"
        lbl_use_popust.ForeColor = Color.Red
      End If

      ' The three percentages shown here are the thresholds used later by GetDEMO_JIR,
      ' IsnaknadnaDostava and GetParagonPrefix.
      lbl_post_neprijavljenih_racuna.Text = CurrentGenerRacSettings_Obj.PostotakNeprijavljenihRacuna
      lbl_nakn_prijavljenih_racuna.Text = CurrentGenerRacSettings_Obj.PostotakNaknadnoPrijavljenihRacuna
      lbl_prijavljenih_paragon_racuna.Text = CurrentGenerRacSettings_Obj.PostotakPrijavljenihParagonRacuna
      lbl_naziv_prostora.Text = CurrentGenerRacSettings_Obj.NazivPoslovnogProstora
      lbl_paragon_prefix.Text = CurrentGenerRacSettings_Obj.ParagonRacunPrefix

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
  ''' <summary>
  ''' Builds "count  (name, name, ...)" from the ar_naziv column of each row, with no comma after
  ''' the last name. A view with no rows returns "0". Any failure, such as a missing column, shows a
  ''' message box and returns an empty string.
  ''' </summary>
  Public Function GetArticleListString(ByVal inDView As DataView) As String
    Dim RetString As String
    Dim ArticleCount As Integer
    Dim tmpString As String
    Dim tmpIndex As Integer

    Try

      RetString = ""
      ArticleCount = inDView.Count
      If ArticleCount = 0 Then
        Return "0"
      End If
      ' Two spaces separate the count from the opening bracket.
      RetString = ArticleCount & "  ("

      For tmpIndex = 0 To ArticleCount - 1
        tmpString = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(inDView(tmpIndex)("ar_naziv"))
        RetString = RetString & tmpString
        ' The separator is skipped only after the final row.
        If tmpIndex <> ArticleCount - 1 Then
          RetString = RetString & ", "
        End If
      Next

      RetString = RetString & ")"
      Return RetString

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
      Return ""
    End Try

  End Function
  ''' <summary>
  ''' Returns a random integer from DefinedValue - Offset up to DefinedValue + Offset - 1, because
  ''' Random.Next excludes its upper bound. An Offset of 0 returns DefinedValue itself. A negative
  ''' Offset makes the lower bound exceed the upper one, so Next throws. A message box is then shown
  ''' and the function falls through to return 0, the Integer default.
  ''' </summary>
  Public Function GetRandomIntegerValue(ByVal DefinedValue As Integer, ByVal Offset As Integer) As Integer

    Dim ReturnValue As Integer
    Try

      ReturnValue = RandomClass.Next(DefinedValue - Offset, DefinedValue + Offset)
      Return ReturnValue

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Function
  ''' <summary>
  ''' Builds the multi-line settings block logged at the start of a run. Most values come from
  ''' inObj, but the six article lines read the form's CurrentGenerRacSettings_Obj. btn_MAIN passes
  ''' that same object, so both sources match there. The last line has no trailing newline; the
  ''' caller adds one.
  ''' </summary>
  Public Function Get_AutoRacuniSettings_DebugString(ByVal inObj As cls_temp_generator_racuna_settings) As String
    Dim RetString As String

    Try

      RetString = ""

      RetString = RetString & "******  IZNOS: " & inObj.IZNOS.ToString("####,##0.00") & vbNewLine
      RetString = RetString & "******  Maksimalno odstupanje od definiranog dnevnog iznosa: " & inObj.MaxOdstupanje.ToString("####,##0.00") & vbNewLine
      RetString = RetString & "******  Broj dana: " & inObj.Calc_BrojDana & "   Vremenski period: " & inObj.Nadnevak_START.ToString("dd.MM.yyyy") & " - " & inObj.Nadnevak_END.ToString("dd.MM.yyyy") & vbNewLine

      RetString = RetString & "******  Artikal 1: " & GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_1) & vbNewLine
      RetString = RetString & "******  Artikal 2: " & GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_2) & vbNewLine
      RetString = RetString & "******  Artikal 3: " & GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_3) & vbNewLine
      RetString = RetString & "******  Artikal 4: " & GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_4) & vbNewLine
      RetString = RetString & "******  Artikal 5: " & GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_5) & vbNewLine
      RetString = RetString & "******  Artikal 6: " & GetArticleListString(CurrentGenerRacSettings_Obj.ListaArtikalaDView_6) & vbNewLine

      ' Only six of the eight options appear in this dump; combined payment and discount are not
      ' listed.
      If inObj.Use_NaciniPlacanja = True Then
        RetString = RetString & "******  Uključeni načini plaćanja: DA" & vbNewLine
      Else
        RetString = RetString & "******  Uključeni načini plaćanja: NE" & vbNewLine
      End If

      If inObj.Use_Konobari = True Then
        RetString = RetString & "******  Uključeni konobari: DA" & vbNewLine
      Else
        RetString = RetString & "******  Uključeni konobari: NE" & vbNewLine
      End If

      If inObj.Use_Stolovi = True Then
        RetString = RetString & "******  Uključeni stolovi: DA" & vbNewLine
      Else
        RetString = RetString & "******  Uključeni stolovi: NE" & vbNewLine
      End If

      If inObj.Use_Kase = True Then
        RetString = RetString & "******  Uključene kase: DA" & vbNewLine
      Else
        RetString = RetString & "******  Uključene kase: NE" & vbNewLine
      End If

      If inObj.Use_R1R2 = True Then
        RetString = RetString & "******  Uključeni R1/R2 računi: DA" & vbNewLine
      Else
        RetString = RetString & "******  Uključeni R1/R2 računi: NE" & vbNewLine
      End If

      If inObj.Use_Narucitelj = True Then
        RetString = RetString & "******  Uključeni naručitelji: DA" & vbNewLine
      Else
        RetString = RetString & "******  Uključeni naručitelji: NE" & vbNewLine
      End If

      RetString = RetString & "******  Izračunati ukupni promet: " & inObj.Calc_UkupniPromet.ToString("####,##0.00") & vbNewLine
      RetString = RetString & "******  Izračunati prosječni dnevni promet: " & inObj.Calc_ProsjecniDnevniPromet.ToString("####,##0.00")
      Return RetString

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
      Return ""
    End Try

  End Function
#End Region

#Region "PRIVATES"
  ''' <summary>
  ''' Chooses a receipt's fiscalization type from its main payment category. Categories 1, 2, 5 and
  ''' 7 give FISKALIZACIJA_1. Category 3 gives FISKALIZACIJA_2 when a company with an OIB is
  ''' attached, BEZ_FISKALIZACIJE when the company has no OIB, and FISKALIZACIJA_1 otherwise. Any
  ''' other category, such as 4 or 6, gives BEZ_FISKALIZACIJE. On an exception the enum's default
  ''' value is returned.
  ''' </summary>
  Private Function mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(ByVal InObj As cls_temp_racun) As Enum_TIP_FISKALIZACIJE

    Dim RetValue As Enum_TIP_FISKALIZACIJE

    Try

      Select Case InObj.Racun_Placanje_MainCategory_ID

        Case 1 'GOTOVINA
          RetValue = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1
        Case 2 'KARTICA
          RetValue = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1
        Case 3 'TRANSAKCIJSKI
          ' Example: a category 3 receipt with company ID 12 and a non-empty OIB takes this
          ' branch. The same company with an empty OIB falls to the next branch.
          If InObj.Racun_Tvrtka_OIB <> "" And InObj.Racun_Tvrtka_ID <> -1 Then
            RetValue = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_2
          ElseIf InObj.Racun_Tvrtka_OIB = "" And InObj.Racun_Tvrtka_ID <> -1 Then
            RetValue = Enum_TIP_FISKALIZACIJE.BEZ_FISKALIZACIJE
          ElseIf InObj.Racun_Narucitelj_ID <> -1 Then
            RetValue = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1
          Else
            RetValue = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1
          End If

        Case 5 'KUPON
          RetValue = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1
        Case 7 'KOMBINIRANO PLACANJE
          RetValue = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1

        Case Else
          RetValue = Enum_TIP_FISKALIZACIJE.BEZ_FISKALIZACIJE

      End Select

      ' The generator stores this value in Fisk_Type and also branches on it to fill ZKI, UUID,
      ' JIR or the Fisk2 fields.
      Return RetValue


    Catch ex As Exception
      Return Nothing
    End Try

  End Function
#End Region

#Region "FORM VIEW CONTROL"
  ''' <summary>
  ''' Idle view: mode 1, closing allowed, progress boxes and main label hidden, the exit button
  ''' reads Odustani and the start button is shown. The form height is reduced to match.
  ''' </summary>
  Public Sub SetView_DONT_WORK()

    Try

      CurrentMode = 1
      FormCloseOK = True

      lbl_main.Visible = False
      GroupBox_TrenutniNadnevak.Visible = False
      GroupBox_UkupniPodaci.Visible = False
      btn_EXIT.Text = "Odustani"
      btn_MAIN.Visible = True
      Me.Height = 390

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
  ''' <summary>
  ''' Working view: mode 2 and closing blocked through FormCloseOK. The progress boxes appear, and
  ''' the exit button becomes the stop button Zaustavi. The start button is hidden so a second run
  ''' cannot be launched while one is active.
  ''' </summary>
  Public Sub SetView_WORK()

    Try

      CurrentMode = 2
      FormCloseOK = False

      lbl_main.Visible = True
      GroupBox_TrenutniNadnevak.Visible = True
      GroupBox_UkupniPodaci.Visible = True
      btn_EXIT.Text = "Zaustavi"
      btn_MAIN.Visible = False
      Me.Height = 710

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
#End Region

#Region "MAIN ACTIVATION STUFF"
  ''' <summary>
  ''' Starts a run only from the idle view and only after confirmation. The order of steps matters:
  ''' the parent log is cleared, the view switches so that closing is blocked, the header with the
  ''' settings dump is logged, and only then does the worker start.
  ''' </summary>
  Private Sub btn_MAIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_MAIN.Click

    Dim tmpMessage As String

    Try

      If CurrentMode = 1 Then
        If MessageBox.Show("Pokretanje postupka generiranja računa?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then

          Frm_Parent.LogMessage_Clear()
          SetView_WORK()
          tmpMessage = ""
          tmpMessage = tmpMessage & "**********************************************************" & vbNewLine
          tmpMessage = tmpMessage & "***********    POČETAK AUTOMATSKOG GENERIRANJA RAČUNA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
          tmpMessage = tmpMessage & "**********************************************************" & vbNewLine
          tmpMessage = tmpMessage & Get_AutoRacuniSettings_DebugString(CurrentGenerRacSettings_Obj) & vbNewLine
          tmpMessage = tmpMessage & "**********************************************************" & vbNewLine

          ' The header is logged on the UI thread before the worker exists, so it always precedes
          ' the first day's messages.
          Frm_Parent.InsertLogMessage(tmpMessage)

          ' A new worker is created for each run. The handlers are bound with Handles, so
          ' assigning to bw_main attaches DoWork, ProgressChanged and RunWorkerCompleted to the
          ' new instance before RunWorkerAsync is called.
          bw_main = New System.ComponentModel.BackgroundWorker()
          bw_main.RunWorkerAsync()

        End If
      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
  ''' <summary>
  ''' In the idle view, confirming closes the form with DialogResult Cancel. During a run it only
  ''' raises UserAbortFlag. The worker notices the flag after its current receipt, and
  ''' RunWorkerCompleted then sets DialogResult Abort.
  ''' </summary>
  Private Sub btn_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EXIT.Click

    Try

      If CurrentMode = 1 Then
        If MessageBox.Show("Izlaz iz opcije generiranja računa?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
          Me.DialogResult = Windows.Forms.DialogResult.Cancel
          Exit Sub
        End If
      Else
        If MessageBox.Show("Prekid postupka generiranja računa?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
          UserAbortFlag = True
        End If
      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
#End Region

#Region "_BW_"
  '----------------------------------------------------------------------------------------------------
  '------------------------------- BACKGROUND WORKER ------------------------------------------------
  '----------------------------------------------------------------------------------------------------
  Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork

    Try

      ' ReportProgress throws InvalidOperationException unless WorkerReportsProgress is True. It
      ' is therefore set here, before the day routine makes its first report.
      bw_main.WorkerReportsProgress = True

      ' Cleared at the start of each run, so only a stop raised during this run ends it.
      UserAbortFlag = False
      ' Paragon numbering restarts at 1 for each run and then continues across all days.
      ParagonRacunCounter = 1

      '-----------------------------------------------------------------------------
      Dim db As New cls_db(mod_public_variables.var_Pub_DB_Settings)
      ' Both ends of the range are inclusive: a range of three calendar days gives three passes of
      ' the loop below.
      Dim iterDate As DateTime = CurrentGenerRacSettings_Obj.Nadnevak_START
      Dim TargetDate As DateTime = CurrentGenerRacSettings_Obj.Nadnevak_END


      '-----------------------------------------------------------------------------
      Dim ukupniProgress As New cls_temp_generator_racuna_progress
      ukupniProgress.per_count_BrojDana = CurrentGenerRacSettings_Obj.Calc_BrojDana

      ' One call per day. The day routine checks the stop flag between receipts, so a stop ends
      ' the current day early, and the check below then ends this loop.
      Do While iterDate <= TargetDate
        '-----------------------------------------------------------------------------
        '--------- DOSTAVA_PROMETA
        '-----------------------------------------------------------------------------
        bw_main_DoWork_DNEVNI_PROMET(iterDate)

        If UserAbortFlag = True Then
          Exit Sub
        End If

        iterDate = iterDate.AddDays(1)
      Loop

    Catch ex As Exception
      ' Failures that reach this handler are kept in m_bw_ErrMess instead of being shown.
      m_bw_ErrMess = ex.Message
    End Try

  End Sub

  ''' <summary>
  ''' Generates one day's receipts. It draws the day's target and logs a start block. It then builds
  ''' receipts one at a time with random payment, waiter, table, till, company, customer and
  ''' articles, decides their fiscal data, places them in time, and inserts each with its order and
  ''' any consumption or offer record. The loop ends once the day's total passes the target, when no
  ''' article list holds an article, or on a stop. Any exception shows a message and raises
  ''' UserAbortFlag.
  ''' </summary>
  Public Sub bw_main_DoWork_DNEVNI_PROMET(ByVal inDate As DateTime)

    Dim NewRacun As cls_temp_racun
    Dim ItemObj As cls_man_KONZUMACIJA_Item
    Dim NalogObj As cls_man_NARUDZBA_Full
    Dim PonudaObj As cls_man_PONUDA_Item
    Dim ResultObj As cls_temp_get_result

    Try

      ' Each day opens its own database object, which is used for every insert below.
      Dim db As New cls_db(mod_public_variables.var_Pub_DB_Settings)
      ProgObj.per_CurrentItem = inDate.ToString("dd.MM.yyyy")
      ProgObj.per_current_Day = inDate

      ProgObj.per_count_BrojDana = CurrentGenerRacSettings_Obj.Calc_BrojDana
      ' The day counter is advanced before the negative-target check, so skipped days still
      ' advance the period bar.
      ProgObj.per_count_TrenutniDan += 1

      ProgObj.dnev_TrenutniDan = inDate
      ' Both daily targets are drawn separately from the same range. With an average of 1000 and
      ' MaxOdstupanje 200, Next(800, 1200) gives 800 to 1199, since the upper bound of Random.Next
      ' is exclusive. The receipt loop and the negative check below go by dnev_OcekivaniPromet,
      ' while the daily progress bar uses dnev_GeneriraniPromet.
      ProgObj.dnev_OcekivaniPromet = GetRandomIntegerValue(CInt(CurrentGenerRacSettings_Obj.Calc_ProsjecniDnevniPromet), CInt(CurrentGenerRacSettings_Obj.MaxOdstupanje))
      ProgObj.dnev_GeneriraniPromet = GetRandomIntegerValue(CInt(CurrentGenerRacSettings_Obj.Calc_ProsjecniDnevniPromet), CInt(CurrentGenerRacSettings_Obj.MaxOdstupanje))

      ' Example: an average of 100 with a MaxOdstupanje of 200 draws from -100 to 299, so a
      ' negative target is possible. Such a day inserts nothing, logs the reason and returns after
      ' a single report.
      If ProgObj.dnev_OcekivaniPromet < 0 Then
        Dim tmpMessage As String
        tmpMessage = ""
        tmpMessage = tmpMessage & "--------------------------------------------------------------------------" & vbNewLine
        tmpMessage = tmpMessage & "----------  Nadnevak: " & inDate.ToString("dd.MM.yyyy") & vbNewLine
        tmpMessage = tmpMessage & "----------  Za trenutni nadnevak nije potrebno dodavati račune " & vbNewLine
        tmpMessage = tmpMessage & "----------  jer je očekivani promet manji od 0 (promet već postoji u sistemu) " & vbNewLine
        tmpMessage = tmpMessage & "--------------------------------------------------------------------------" & vbNewLine

        ProgObj.ProgressMessage = tmpMessage
        bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(ProgObj))
        Exit Sub
      End If

      ' Day counters are reset only after the negative check, so the receipt loop starts from zero
      ' for each generated day.
      ProgObj.dnev_count_UkupanBrojRacuna = 0
      ProgObj.dnev_count_UkupnaFinVrijednost = 0

      '----------------------------------------------------------------
      '-------------- SEND BEGIN MESSAGE ------------------------------
      '----------------------------------------------------------------
      Dim tmpMessage2 As String = ""
      tmpMessage2 = ""
      tmpMessage2 = tmpMessage2 & "------------------------------------------------------------------------------" & vbNewLine
      tmpMessage2 = tmpMessage2 & "---------  Početak dnevnog generiranja računa za nadnevak: " & ProgObj.dnev_TrenutniDan.ToString("dd.MM.yyyy") & vbNewLine
      tmpMessage2 = tmpMessage2 & "---------  Generirani promet: " & ProgObj.dnev_GeneriraniPromet.ToString("####,##0.00") & vbNewLine
      tmpMessage2 = tmpMessage2 & "---------  Ukupan očekivani promet: " & ProgObj.dnev_OcekivaniPromet.ToString("####,##0.00") & vbNewLine
      tmpMessage2 = tmpMessage2 & "---------  Akcija je pokrenuta: " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
      tmpMessage2 = tmpMessage2 & "------------------------------------------------------------------------------" & vbNewLine

      ProgObj.ProgressMessage = tmpMessage2
      bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(ProgObj))

      '----------------------------------------------------------------
      '-------------- START DO WHILE ------------------------------
      '----------------------------------------------------------------
      Do
        ' A fresh receipt object is created for each attempt. Only ParagonRacunCounter and the day
        ' totals carry over from earlier receipts.
        NewRacun = New cls_temp_racun

        '------------------ NACIN PLACANJA ----------------------------
        If CurrentGenerRacSettings_Obj.Use_NaciniPlacanja = True Then
          ResultObj = mod_main_object.mod_main_object_Get_NACIN_PLACANJA()
        Else
          ResultObj = mod_main_object.mod_main_object_Get_NACIN_PLACANJA_DEFAULT()
        End If
        NewRacun.Racun_Placanje_ID = ResultObj.ResultID
        NewRacun.Racun_Placanje_Name = ResultObj.ResultName
        NewRacun.Racun_Placanje_MainCategory_ID = ResultObj.Result_SubID


        ' With R1/R2 off, 0 is stored. The company branch below tests for -1, the value CInt gives
        ' for True.
        If CurrentGenerRacSettings_Obj.Use_R1R2 = True Then
          NewRacun.Racun_R1_included = CInt(mod_public.mod_public_Use_R1_R2())
        Else
          NewRacun.Racun_R1_included = 0
        End If

        '-----------------  KONOBAR ------------------------------------
        If CurrentGenerRacSettings_Obj.Use_Konobari = True Then
          Dim RetObjKonobar As cls_temp_get_result = mod_main_object.mod_main_object_Get_KONOBAR()
          NewRacun.Konobar_ID = RetObjKonobar.ResultID
          NewRacun.Konobar_Name = RetObjKonobar.ResultName
        Else
          NewRacun.Konobar_ID = -1
          NewRacun.Konobar_Name = ""
        End If

        '-----------------  STOL ------------------------------------
        If CurrentGenerRacSettings_Obj.Use_Stolovi = True Then
          Dim RetObjStol As cls_temp_get_result = mod_main_object.mod_main_object_Get_STOL()
          NewRacun.Stol_ID = RetObjStol.ResultID
          ' The table's ResultName is parsed as its number. CInt throws if the name is not
          ' numeric, which ends the day through the catch below.
          NewRacun.Stol_Number = CInt(RetObjStol.ResultName)
        Else
          NewRacun.Stol_ID = -1
          NewRacun.Stol_Number = -1
        End If

        '-----------------  KASA ------------------------------------
        If CurrentGenerRacSettings_Obj.Use_Kase = True Then
          Dim RetObjKasa As cls_temp_get_result = mod_main_object.mod_main_object_Get_KASA()
          NewRacun.Kasa_ID = RetObjKasa.ResultID
          NewRacun.Kasa_Name = RetObjKasa.ResultName
        Else
          NewRacun.Kasa_ID = -1
          NewRacun.Kasa_Name = ""
        End If

        '----------------------------------------------------------------
        '------------------ TVRTKA --------------------------------------
        '----------------------------------------------------------------
        If NewRacun.Racun_Placanje_MainCategory_ID = 3 Or NewRacun.Racun_R1_included = -1 Then
          Dim RetObjTvrtka As cls_temp_get_result = mod_main_object.mod_main_object_Get_TVRTKA()
          NewRacun.Racun_Tvrtka_ID = RetObjTvrtka.ResultID
          NewRacun.Racun_Tvrtka_Name = RetObjTvrtka.ResultName
          NewRacun.Racun_Tvrtka_OIB = RetObjTvrtka.ResultSubName
        Else
          NewRacun.Racun_Tvrtka_ID = -1
          NewRacun.Racun_Tvrtka_Name = ""
          NewRacun.Racun_Tvrtka_OIB = ""
        End If

        '------------------ NARUCITELJ -----------------------------------------
        If NewRacun.Racun_Placanje_MainCategory_ID = 3 Then
          If CurrentGenerRacSettings_Obj.Use_Narucitelj = True Then
            Dim RetObjOsoba As cls_temp_get_result = mod_main_object.mod_main_object_Get_OSOBA(NewRacun.Racun_Tvrtka_ID)
            NewRacun.Racun_Narucitelj_ID = RetObjOsoba.ResultID
            NewRacun.Racun_Narucitelj_Name = RetObjOsoba.ResultName
          Else
            NewRacun.Racun_Narucitelj_ID = -1
            NewRacun.Racun_Narucitelj_Name = ""
          End If
        Else
          NewRacun.Racun_Narucitelj_ID = -1
          NewRacun.Racun_Narucitelj_Name = ""
        End If

        NewRacun.Popust = 0
        NewRacun.Napomena = ""
        ' These two dates are reassigned after the row check: transaction receipts then get real
        ' dates, and all other receipts keep Nothing.
        NewRacun.DatumDospijeca = Nothing
        NewRacun.DatumIsporuke = Nothing

        '------------------------------------------------------------------------
        NewRacun.StavkeRacunaDTable = CurrentGenerRacSettings_Obj.GetArticleList()
        NewRacun.StavkeRacunaDView = NewRacun.StavkeRacunaDTable.DefaultView

        ' Both checks run before any of the receipt's totals are read below.
        NewRacun.Check_Stavke()
        NewRacun.Check_Zaglavlje()

        '------------------------------------------------------------------------
        NewRacun.Racun_Sufix = "-" & CurrentGenerRacSettings_Obj.NazivPoslovnogProstora & "-" & NewRacun.Kasa_Name
        '------------------------------------------------------------------------

        '----------- KOMBINIRANA PLACANJA CHECK -------------------------------
        If NewRacun.Racun_Placanje_MainCategory_ID = 7 Then
          Dim mDView As DataTable = mod_main_object.mod_main_object_Get_NACINI_PLACANJA_TOTAL(NewRacun.Total)
          Dim DataCount As Integer = mDView.Rows.Count

          Select Case DataCount
            Case 2
              NewRacun.np_1_ID = CInt(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(0)("Placanje_ID")))
              NewRacun.np_1_Name = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(mDView.Rows(0)("Placanje_Name"))
              NewRacun.np_1_TOTAL = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(0)("Placanje_Total")))

              NewRacun.np_2_ID = CInt(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(1)("Placanje_ID")))
              NewRacun.np_2_Name = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(mDView.Rows(1)("Placanje_Name"))
              NewRacun.np_2_TOTAL = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(1)("Placanje_Total")))

            Case 3
              NewRacun.np_1_ID = CInt(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(0)("Placanje_ID")))
              NewRacun.np_1_Name = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(mDView.Rows(0)("Placanje_Name"))
              NewRacun.np_1_TOTAL = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(0)("Placanje_Total")))

              NewRacun.np_2_ID = CInt(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(1)("Placanje_ID")))
              NewRacun.np_2_Name = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(mDView.Rows(1)("Placanje_Name"))
              NewRacun.np_2_TOTAL = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(1)("Placanje_Total")))

              NewRacun.np_3_ID = CInt(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(2)("Placanje_ID")))
              NewRacun.np_3_Name = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(mDView.Rows(2)("Placanje_Name"))
              NewRacun.np_3_TOTAL = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(mDView.Rows(2)("Placanje_Total")))
          End Select

        Else
          NewRacun.np_1_ID = NewRacun.Racun_Placanje_ID
          NewRacun.np_1_Name = NewRacun.Racun_Placanje_Name
          NewRacun.np_1_TOTAL = NewRacun.Total
          NewRacun.np_2_ID = -1
          NewRacun.np_2_Name = ""
          NewRacun.np_2_TOTAL = 0
          NewRacun.np_3_ID = -1
          NewRacun.np_3_Name = ""
          NewRacun.np_3_TOTAL = 0

        End If

        '----------- ALGRITAM ZA FISKALIZACIJU PROSTOR ------------------------
        Dim tmp As Enum_TIP_FISKALIZACIJE = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(NewRacun)
        NewRacun.Fisk_Type = tmp

        '-------------------------------------------------------------
        NewRacun.fis_ozn_pos_pros = CurrentGenerRacSettings_Obj.NazivPoslovnogProstora
        ' The fiscal premises and device labels reuse the premises name and the till name from the
        ' suffix above.
        NewRacun.fis_ozn_nap_uredaja = NewRacun.Kasa_Name
        '-------------------------------------------------------------

        If tmp = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
          NewRacun.fis_zastitni_kod = GetRandom_ZKI()
          NewRacun.fis_uuid = GetRandom_UUID()
          NewRacun.fis_jir = GetDEMO_JIR()
          NewRacun.Fisk2_ID = ""
          NewRacun.Fisk2_POSREDNIK = ""
        ElseIf tmp = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_2 Then
          NewRacun.fis_zastitni_kod = ""
          NewRacun.fis_uuid = ""
          NewRacun.fis_jir = ""
          NewRacun.Fisk2_ID = Module1.GetRandom_Fisk2ID()
          NewRacun.Fisk2_POSREDNIK = "E-POSLOVANJE"
        Else
          NewRacun.fis_zastitni_kod = ""
          NewRacun.fis_uuid = ""
          NewRacun.fis_jir = ""
          NewRacun.Fisk2_ID = ""
          NewRacun.Fisk2_POSREDNIK = ""
        End If

        NewRacun.fis_storno_sign = ""
        NewRacun.fis_racun_source_id = -1

        ' The fiscal payment code is derived from the main category through
        ' GetFiskalizacija_NacinPlacanja.
        NewRacun.fis_np = GetFiskalizacija_NacinPlacanja(NewRacun.Racun_Placanje_MainCategory_ID)

        '------------------------------------------------------------------------------
        If tmp = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then

          ' Send time, processing time and the late-delivery draw are only set for receipts that
          ' got a JIR. The two times are set below, once the receipt time is known.
          If NewRacun.fis_jir <> "" Then
            NewRacun.fis_naknadna_dostava = IsnaknadnaDostava()
          Else
            NewRacun.fis_naknadna_dostava = False
            NewRacun.fis_vrijeme_slanja = Nothing
            NewRacun.fis_vrijeme_obrade = Nothing
          End If

        Else
          NewRacun.fis_naknadna_dostava = False
          NewRacun.fis_vrijeme_slanja = Nothing
          NewRacun.fis_vrijeme_obrade = Nothing
        End If

        '---------------------------------------------------------
        If NewRacun.StavkeRacunaDTable.Rows.Count <> 0 Then

          'THIS WIIL HAPPEN ONLY FOR FISKALIZACIJA_1
          If tmp = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
            NewRacun.fis_paragon_broj = GetParagonPrefix()
            If NewRacun.fis_paragon_broj <> "" Then
              NewRacun.fis_paragon_broj = NewRacun.fis_paragon_broj & ParagonRacunCounter.ToString()
              ParagonRacunCounter += 1
            End If
          Else
            NewRacun.fis_paragon_broj = ""
          End If

          '------------------------------------------------------------------------------
          NewRacun.Racun_Dan = ProgObj.dnev_TrenutniDan
          Dim tmpPostot As Double

          ' tmpPostot is the share of the day's target reached once this receipt is added.
          ' Example: with a target of 1000, 500 already generated and a receipt of 100, it is 0.6.
          ' A zero target gives 0 for every receipt.
          If (ProgObj.dnev_OcekivaniPromet) <> 0 Then
            tmpPostot = (ProgObj.dnev_count_UkupnaFinVrijednost + NewRacun.calc_Total) / ProgObj.dnev_OcekivaniPromet
          Else
            tmpPostot = 0
          End If

          ' Receipts are placed in time in the order they fill the target, so each receipt gets a
          ' later time than the previous one.
          NewRacun.Racun_Vrijeme = Get_Racun_Vrijeme(ProgObj.dnev_TrenutniDan, tmpPostot)

          ' A receipt with a JIR was sent at its own time; processing is one second later.
          If NewRacun.fis_jir <> "" Then
            NewRacun.fis_vrijeme_slanja = NewRacun.Racun_Vrijeme
            NewRacun.fis_vrijeme_obrade = NewRacun.Racun_Vrijeme.AddSeconds(1)
          End If

          ' Transaction receipts get a due date 15 days and a delivery date 10 days after the
          ' receipt day; all other receipts clear both.
          If NewRacun.Racun_Placanje_MainCategory_ID = 3 Then
            NewRacun.DatumDospijeca = NewRacun.Racun_Dan.AddDays(15)
            NewRacun.DatumIsporuke = NewRacun.Racun_Dan.AddDays(10)
          Else
            NewRacun.DatumDospijeca = Nothing
            NewRacun.DatumIsporuke = Nothing
          End If

          '-----------------------------------------------------------------------------------------------------
          '-------------------------------- NAPOJNICA PART -----------------------------------------------------
          '-----------------------------------------------------------------------------------------------------
          NewRacun.rz_fis_nap_iznos = Module1.Get_NAPOJNICA_DEMO(NewRacun.calc_Total)

          If NewRacun.rz_fis_nap_iznos <> 0 Then

            Dim RetObjNap_Placanje As cls_temp_get_result = Module1.Get_NAPOJNICA_Placanje(NewRacun)
            NewRacun.rz_fis_nap_uuid = GetRandom_UUID()
            ' A tip is sent 20 minutes after its receipt. Its payment code follows the same
            ' category mapping as the receipt's own code.
            NewRacun.rz_fis_nap_vrijeme_slanja = NewRacun.Racun_Vrijeme.AddMinutes(20)
            NewRacun.rz_fis_nap_pl_id_fk = RetObjNap_Placanje.ResultID
            NewRacun.rz_fis_nap_pl_Name = RetObjNap_Placanje.ResultName
            NewRacun.rz_fis_nap_pl_MainCategory_ID = RetObjNap_Placanje.Result_SubID
            NewRacun.rz_fis_nap_np = GetFiskalizacija_NacinPlacanja(NewRacun.rz_fis_nap_pl_MainCategory_ID)
            NewRacun.rz_fis_nap_fiskalizirano = Module1.Get_NAPOJNICA_FISKALIZIRANO()
            NewRacun.rz_fis_nap_naknadna_dostava = Module1.Get_NAPOJNICA_NAKNADNA_DOSTAVA()
            NewRacun.rz_fis_nap_vrijeme_obrade = Module1.Get_NAPOJNICA_VRIJEME_OBRADE(NewRacun.rz_fis_nap_vrijeme_slanja)

          Else
            NewRacun.rz_fis_nap_uuid = ""
            NewRacun.rz_fis_nap_vrijeme_slanja = Nothing
            NewRacun.rz_fis_nap_vrijeme_obrade = Nothing
            NewRacun.rz_fis_nap_pl_id_fk = -1
            NewRacun.rz_fis_nap_pl_Name = ""
            NewRacun.rz_fis_nap_np = ""
            NewRacun.rz_fis_nap_pl_MainCategory_ID = -1
            NewRacun.rz_fis_nap_fiskalizirano = False
            NewRacun.rz_fis_nap_naknadna_dostava = False
          End If

          ' This runs after both branches: a tip that was not fiscalized loses its UUID, its times
          ' and its late-delivery flag, but keeps its amount and payment fields.
          If NewRacun.rz_fis_nap_fiskalizirano = False Then
            NewRacun.rz_fis_nap_uuid = ""
            NewRacun.rz_fis_nap_vrijeme_slanja = Nothing
            NewRacun.rz_fis_nap_vrijeme_obrade = Nothing
            NewRacun.rz_fis_nap_fiskalizirano = False
            NewRacun.rz_fis_nap_naknadna_dostava = False
          End If

          ' The VAT flag is set whenever the receipt carries a non-zero VAT total.
          If NewRacun.Total_PDV <> 0 Then
            NewRacun.u_Sustavu_PDVa = True
          Else
            NewRacun.u_Sustavu_PDVa = False
          End If

          '----------------------------------------------------------------------------
          '---------------------------INSERT ------------------------------------------------
          '---------------------------------------------------------
          NewRacun = db.DBase_Insert_RACUN(NewRacun)

          '-----------------------------------------------------------------------------------------
          '------------------- NARUDZBA (IZDAVANJE) ------------------------------------------------
          '-----------------------------------------------------------------------------------------
          NalogObj = New cls_man_NARUDZBA_Full
          ' Each receipt gets an issuing order stamped with the receipt's own time and day.
          NalogObj.Vrijeme = NewRacun.Racun_Vrijeme
          NalogObj.Nadnevak = NewRacun.Racun_Dan
          NalogObj.INIT_ALL_NARUDZBA_IZDAVANJE(NewRacun)

          NalogObj = db.DBase_Konobar_Insert_NARUDZBA_ALL(NalogObj)

          '----------------------------------------------------------------------------------------------
          '------------------- KONZUMACIJA -------------------------------------------------------------
          '----------------------------------------------------------------------------------------------
          If NewRacun.Racun_Narucitelj_ID <> -1 Then
            ItemObj = mod_object_to_object.mod_object_to_object_Get_KONZUMACIJA_From_RACUN(NewRacun)
            ItemObj = db.DBase_Konobar_Insert_KONZUMACIJA_ALL(ItemObj)
          End If

          '----------------------------------------------------------------------------------------------
          '------------------- PONUDA -------------------------------------------------------------
          '----------------------------------------------------------------------------------------------
          If NewRacun.Racun_Tvrtka_ID <> -1 Then
            PonudaObj = mod_object_to_object.mod_object_to_object_Get_PONUDA_From_RACUN(NewRacun)
            PonudaObj.Broj = db.DBase_Get_PONUDA_NEXT_BROJ()
            PonudaObj = db.DBase_Management_Insert_PONUDA_ALL(PonudaObj)
          End If


          ' Day and period counters grow by the same amounts. The day value also drives the exit
          ' test and the time given to the next receipt.
          ProgObj.dnev_count_UkupanBrojRacuna += 1
          ProgObj.dnev_count_UkupnaFinVrijednost += NewRacun.calc_Total
          ProgObj.per_count_UkupanBrojRacuna += 1
          ProgObj.per_count_UkupnaFinVrijednost += NewRacun.calc_Total

          ProgObj.dnev_CurrentItem = NewRacun.Racun_BrojFull & " (" & NewRacun.calc_Total.ToString("####,##0.00") & ")"
          ProgObj.ProgressMessage = NewRacun.Get_RacunDebugDescriptionString()

          ' Each inserted receipt produces one report, carrying its debug text for the parent log.
          bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(ProgObj))

        Else
          ' A receipt can come out empty by chance; the day ends only when no article list holds an
          ' article.
          With CurrentGenerRacSettings_Obj
            ' Sums the rows of all six lists. Zero means no attempt can ever produce rows, so
            ' without this exit the loop could never reach the target.
            If .ListaArtikalaDView_1.Count + .ListaArtikalaDView_2.Count + .ListaArtikalaDView_3.Count + _
               .ListaArtikalaDView_4.Count + .ListaArtikalaDView_5.Count + .ListaArtikalaDView_6.Count = 0 Then Exit Do
          End With
        End If

        ' Tested after every attempt, so a day ends on the first receipt that pushes the total
        ' strictly above the target, overshooting by at most that receipt. Example: target 1000,
        ' total 980, next receipt 45, the day ends at 1025.
        If ProgObj.dnev_count_UkupnaFinVrijednost > ProgObj.dnev_OcekivaniPromet Then
          Exit Do
        End If

        ' A stop ends the day after the current receipt. DoWork then sees the same flag and ends
        ' the run.
        If UserAbortFlag = True Then
          Exit Do
        End If

        ' The pause also follows empty attempts, which spaces out the retries.
        System.Threading.Thread.Sleep(ThreadWait_MiliSec)
      Loop

      ' The closing block is logged whether the day ended by reaching its target, by having no
      ' articles, or by a stop.
      Dim tmpMsg As String = ""
      tmpMsg = ""
      tmpMsg = tmpMsg & "------------------------------------------------------------------------------" & vbNewLine
      tmpMsg = tmpMsg & "---------  Dnevno generiranje računa završeno: " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
      tmpMsg = tmpMsg & "---------  Dnevni broj generiranih računa: " & ProgObj.dnev_count_UkupanBrojRacuna & vbNewLine
      tmpMsg = tmpMsg & "---------  Stvarna generirana financijska vrijednost: " & ProgObj.dnev_count_UkupnaFinVrijednost.ToString("####,##0.00") & vbNewLine
      tmpMsg = tmpMsg & "---------  Vrijeme završetka: " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
      tmpMsg = tmpMsg & "------------------------------------------------------------------------------" & vbNewLine

      ProgObj.ProgressMessage = tmpMsg
      bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(ProgObj))

    Catch ex As Exception
      ' Raising the stop flag makes DoWork leave its day loop, and RunWorkerCompleted then sets
      ' DialogResult Abort.
      MessageBox.Show(ex.Message, "Greška!", MessageBoxButtons.OK, MessageBoxIcon.Stop)
      UserAbortFlag = True
    End Try

  End Sub
  ''' <summary>
  ''' Runs on the UI thread for each report. The daily bar compares the generated value with
  ''' dnev_GeneriraniPromet; the period bar compares the day number with the day count. Both
  ''' percentages are capped at 100, and a zero divisor gives 0.
  ''' </summary>
  Private Sub bw_main_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged

    Try

      Dim UserState As cls_temp_generator_racuna_progress
      Dim UserState_Dnevni_Percent As Double
      Dim UserState_Ukupni_Percent As Double

      UserState = CType(e.UserState, cls_temp_generator_racuna_progress)

      '--------- CALC DNEVNI PROGRESS PERCENT PROGRESS -------------------
      UserState_Dnevni_Percent = 0
      If UserState.dnev_GeneriraniPromet <> 0 Then

        ' Example: 600 generated against 800 gives 75, and 1025 against 800 is cut to 100.
        UserState_Dnevni_Percent = 100 * CDbl(UserState.dnev_count_UkupnaFinVrijednost) / CDbl(UserState.dnev_GeneriraniPromet)
        If UserState_Dnevni_Percent > 100 Then UserState_Dnevni_Percent = 100

      Else
        UserState_Dnevni_Percent = 0
      End If

      '--------- CALC UKUPNI PROGRESS PERCENT PROGRESS -------------------
      UserState_Ukupni_Percent = 0
      If UserState.per_count_BrojDana <> 0 Then

        ' Example: day 3 of 10 gives 30.
        UserState_Ukupni_Percent = CDbl(100 * UserState.per_count_TrenutniDan) / CDbl(UserState.per_count_BrojDana)
        If UserState_Ukupni_Percent > 100 Then UserState_Ukupni_Percent = 100

      Else
        UserState_Ukupni_Percent = 0
      End If

      lbl_tn_nadnevak.Text = UserState.dnev_TrenutniDan.ToString("dd.MM.yyyy")
      lbl_tn_generirani_promet.Text = UserState.dnev_GeneriraniPromet.ToString("####,##0.00")
      lbl_tn_ocekivani_promet.Text = UserState.dnev_OcekivaniPromet.ToString("####,##0.00")
      lbl_tn_br_generiranih_racuna.Text = UserState.dnev_count_UkupanBrojRacuna
      lbl_tn_ukupan_iznos.Text = UserState.dnev_count_UkupnaFinVrijednost.ToString("####,##0.00")
      lbl_tn_progress_current.Text = UserState.dnev_CurrentItem
      ' The label shows the raw value pair, while the bar shows the percentage.
      lbl_tn_progress_percent.Text = UserState.dnev_count_UkupnaFinVrijednost & "/" & UserState.dnev_GeneriraniPromet
      ProgressBar_TrenutniNadnevak.Value = CInt(UserState_Dnevni_Percent)

      lbl_uk_broj_racuna.Text = UserState.per_count_UkupanBrojRacuna
      lbl_uk_progress_current.Text = UserState.per_CurrentItem
      lbl_uk_iznos.Text = UserState.per_count_UkupnaFinVrijednost.ToString("####,##0.00")
      lbl_uk_progress_percent.Text = UserState.per_count_TrenutniDan & "/" & UserState.per_count_BrojDana
      ProgressBar_UukpniPodaci.Value = CInt(UserState_Ukupni_Percent)

      ' Refresh forces each label to repaint immediately instead of waiting for the next paint
      ' cycle.
      lbl_tn_nadnevak.Refresh()
      lbl_tn_generirani_promet.Refresh()
      lbl_tn_ocekivani_promet.Refresh()
      lbl_tn_br_generiranih_racuna.Refresh()
      lbl_tn_ukupan_iznos.Refresh()
      lbl_tn_progress_percent.Refresh()

      lbl_uk_broj_racuna.Refresh()
      lbl_uk_iznos.Refresh()
      lbl_uk_progress_current.Refresh()
      lbl_uk_progress_percent.Refresh()

      ' A message is forwarded only when set. Every report from the day routine sets one.
      If UserState.ProgressMessage <> "" Then
        Frm_Parent.InsertLogMessage(UserState.ProgressMessage)
      End If

    Catch ex As Exception
      MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
  ''' <summary>
  ''' FormCloseOK is restored first, because setting DialogResult below closes a form shown modally,
  ''' and FormClosing would otherwise cancel that close. A stop gives Abort with no summary. Any
  ''' other end gives OK and logs the period totals held in ProgObj.
  ''' </summary>
  Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted

    Dim Temp_Progress_Message As String

    Try

      FormCloseOK = True
      If UserAbortFlag = True Then
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Exit Sub
      Else
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
      End If

      ' The totals come from the shared ProgObj, which holds the last values the worker wrote.
      Temp_Progress_Message = ""
      Temp_Progress_Message = Temp_Progress_Message & "**********************************************************" & vbNewLine
      Temp_Progress_Message = Temp_Progress_Message & "***********    AUTOMATSKO GENERIRANJE RAČUNA USPJEŠNO ZAVRŠENO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
      Temp_Progress_Message = Temp_Progress_Message & "**********************************************************" & vbNewLine
      Temp_Progress_Message = Temp_Progress_Message & "Ukupan broj generiranih računa: " & ProgObj.per_count_UkupanBrojRacuna & vbNewLine
      Temp_Progress_Message = Temp_Progress_Message & "Ukupan generirana financijska vrijednost: " & ProgObj.per_count_UkupnaFinVrijednost.ToString("####,##0.00") & vbNewLine
      Temp_Progress_Message = Temp_Progress_Message & "**********************************************************" & vbNewLine

      Frm_Parent.InsertLogMessage(Temp_Progress_Message)

    Catch ex As Exception

      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Try

  End Sub
#End Region

#Region "FISKALIZACIJA UUID AND JIR"
  ''' <summary>
  ''' Builds a UUID-shaped string of 8-4-4-4-12 random lowercase hex characters, 36 characters in
  ''' all. No version or variant digits are set.
  ''' </summary>
  Public Function GetRandom_UUID() As String
    Dim RetValue As String

    RetValue = ""
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & "-"
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()

    RetValue = RetValue & "-"
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & "-"
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & "-"
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()
    RetValue = RetValue & GetRandomHexSign()

    Return RetValue

  End Function
  ''' <summary>
  ''' Returns an empty JIR for a share of receipts set by PostotakNeprijavljenihRacuna, and a fixed
  ''' placeholder otherwise. Next(1, 100) draws 1 to 99, and empty is returned when the draw is
  ''' below the percentage. A percentage of 10 gives 9 draws in 99; 0 or 1 never gives empty.
  ''' </summary>
  Public Function GetDEMO_JIR() As String
    Dim RetValue As String

    Dim Probalility As Integer
    Dim RandomFinalValue As Integer

    Probalility = CurrentGenerRacSettings_Obj.PostotakNeprijavljenihRacuna
    RandomFinalValue = RandomClass.Next(1, 100)

    If RandomFinalValue < Probalility Then
      RetValue = ""
      Return RetValue
    Else
      ' A non-empty JIR is what later enables the late-delivery draw, the send and processing
      ' times, and, for FISKALIZACIJA_1, marks the receipt as reported.
      RetValue = "XXXXXXXX-XXXX-XXXX-XXXX-XXXXXXXXXXXX"
      Return RetValue
    End If

  End Function
  ''' <summary>
  ''' Returns the same 32-character placeholder on every call.
  ''' </summary>
  Public Function GetRandom_ZKI() As String
    Dim RetValue As String
    RetValue = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
    Return RetValue
  End Function
  ''' <summary>
  ''' Maps a main payment category to a one-letter fiscal code: 1 gives K, 2 gives G, 3 gives T, 5
  ''' and 7 give O, and 6 gives C. Category 4 and any other value give an empty string.
  ''' </summary>
  Public Function GetFiskalizacija_NacinPlacanja(ByVal sysPlacanje As Integer) As String

    Dim RetValue As String = ""

    Select Case sysPlacanje
      Case 1
        RetValue = "K" 'KARTICE
      Case 2
        RetValue = "G" 'GOTOVINA
      Case 3
        RetValue = "T"
      Case 4
        RetValue = "" 'KONZUMACIJA
      Case 5
        RetValue = "O" 'KUPON
      Case 6
        RetValue = "C" 'CEK
      Case 7
        RetValue = "O" 'KOMBINIRANO PLACANJE
    End Select

    Return RetValue

  End Function
#End Region

#Region "GET RANDOM HEX SIGN"
  ''' <summary>
  ''' Returns one lowercase hex character. Next(0, 17) draws 0 to 16. Draws 1 to 16 map in order to
  ''' 0 through f, and 0 falls to Case Else, so "5" has 2 chances in 17 and every other character
  ''' has 1.
  ''' </summary>
  Public Function GetRandomHexSign() As String
    Dim RetValue As String
    Dim RandomFinalValue As Integer

    RandomFinalValue = RandomClass.Next(0, 17)

    Select Case RandomFinalValue
      Case 1
        RetValue = "0"
      Case 2
        RetValue = "1"
      Case 3
        RetValue = "2"
      Case 4
        RetValue = "3"
      Case 5
        RetValue = "4"
      Case 6
        RetValue = "5"
      Case 7
        RetValue = "6"
      Case 8
        RetValue = "7"
      Case 9
        RetValue = "8"
      Case 10
        RetValue = "9"
      Case 11
        RetValue = "a"
      Case 12
        RetValue = "b"
      Case 13
        RetValue = "c"
      Case 14
        RetValue = "d"
      Case 15
        RetValue = "e"
      Case 16
        RetValue = "f"
      Case Else
        RetValue = "5"
    End Select

    Return RetValue

  End Function
#End Region

#Region "GET NAKNADNO PRIJAVLJENIH RACUNA TRUE OR FALSE"
  ''' <summary>
  ''' Decides late delivery for a receipt that has a JIR. A percentage of 0 returns False without
  ''' drawing. Otherwise Next(0, 100) draws 0 to 99 and True is returned when the draw is at most
  ''' the percentage, so 10 gives 11 chances in 100 and 99 or more always gives True.
  ''' </summary>
  Public Function IsnaknadnaDostava() As Boolean

    Dim Probalility As Integer

    Dim RandomFinalValue As Integer

    Probalility = CurrentGenerRacSettings_Obj.PostotakNaknadnoPrijavljenihRacuna
    If Probalility = 0 Then
      Return False
    End If


    RandomFinalValue = RandomClass.Next(0, 100)

    If RandomFinalValue > Probalility Then
      Return False
    Else
      Return True
    End If

  End Function
#End Region

#Region "GET PARAGON PREFIX"
  ''' <summary>
  ''' Uses the same draw and threshold as IsnaknadnaDostava, applied to
  ''' PostotakPrijavljenihParagonRacuna. Within the threshold the configured prefix is returned;
  ''' otherwise an empty string is returned, which the caller treats as no paragon number. An empty
  ''' configured prefix has the same effect.
  ''' </summary>
  Public Function GetParagonPrefix() As String

    Dim Probalility As Integer
    Dim RetValue As String
    Dim RandomFinalValue As Integer

    Probalility = CurrentGenerRacSettings_Obj.PostotakPrijavljenihParagonRacuna

    If Probalility = 0 Then
      Return ""
    End If

    RandomFinalValue = RandomClass.Next(0, 100)
    If RandomFinalValue > Probalility Then
      Return ""
    Else
      RetValue = CurrentGenerRacSettings_Obj.ParagonRacunPrefix
      Return RetValue
    End If

  End Function
#End Region

#Region "CALCULATE CUSTOM TIME"
  ''' <summary>
  ''' Places a receipt in an eight-hour window that starts eight hours after midnight of the given
  ''' day, at fraction in_index of that window; the time of day in in_Nadnevak is dropped. Example:
  ''' an index of 0.6 adds 28800 + 17280 seconds, giving 12:48:00. The last receipt of a day can
  ''' have an index above 1 and runs past the window: 1.025 gives 16:12:00.
  ''' </summary>
  Public Function Get_Racun_Vrijeme(ByVal in_Nadnevak As DateTime, ByVal in_index As Double) As DateTime

    Dim RowCount As Double
    Dim RetDate As DateTime
    Dim SpanSeconds_Default As Double
    Dim SpanSeconds As Double

    RowCount = 8
    SpanSeconds_Default = 8 * 60 * 60
    SpanSeconds = SpanSeconds_Default * in_index

    RetDate = New DateTime(in_Nadnevak.Year, in_Nadnevak.Month, in_Nadnevak.Day)
    RetDate = RetDate.AddSeconds(SpanSeconds_Default + SpanSeconds)

    Return RetDate
  End Function
#End Region

End Class
