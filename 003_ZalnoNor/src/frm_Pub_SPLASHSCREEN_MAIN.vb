' Shows a startup screen that runs the application's initialization steps one after another on the
' UI thread and reports each one on its own status label. The constructor clears and colours the
' labels, and Load arms a one-shot timer. Its Tick handler calls the mod_startup_Init_* routines
' in a fixed order, marking each label as in progress and then green when done. The steps pass
' results to each other through global configuration objects (licence, database, certificate, main
' form) and through the private flags Fisk_CONNECTION_OK and Licence_F1_Pressed_Flag, so their
' order matters. The form can't be closed until the last step succeeds; an exception that escapes
' a step shows an error box and ends the process.
Imports System.Security.Cryptography.X509Certificates

Public Class frm_Pub_SPLASHSCREEN_MAIN

    ''' <summary>
    ''' Close gate read by FormClosing. It becomes True only at the end of a successful
    ''' Timer_START_Tick, so any earlier close request, including one from the user, is cancelled.
    ''' </summary>
    Private FormCloseOK As Boolean = False
    ''' <summary>
    ''' Pause in milliseconds after each DoEvents call. The whole sequence blocks the UI thread, and
    ''' this gives the label that was just updated a moment to repaint before the next step starts.
    ''' </summary>
    Private ThreadWaitMiliSec As Integer = 10
    ''' <summary>
    ''' Set only by the fiscalization connection test when the echo request returns no error. Both
    ''' unfiscalized-receipt routines require it, so they do nothing whenever the test was skipped
    ''' or failed.
    ''' </summary>
    Private Fisk_CONNECTION_OK As Boolean = False
    ''' <summary>
    ''' Set by pressing F1 and read by the remote-users step and the licence step, where it forces
    ''' the licence dialog even for a valid licence. Keys are only processed during the DoEvents
    ''' calls in the sequence, so F1 has an effect only if it arrives before those steps run.
    ''' </summary>
    Private Licence_F1_Pressed_Flag As Boolean = False

    Public Sub New()
        Try
            ' InitializeComponent must run first because every later call in this constructor
            ' touches controls that it creates.
            Me.InitializeComponent()
            'set screen size
            Me.ultra_panel_back.Dock = DockStyle.Fill
            Clear_ALL_Labels()
            SetAllStaticStrings()
            Display_GUI()
        Catch ex As Exception
            ' A failure here is only logged under its numeric tag; the form is still created and
            ' shown.
            Call mod_log_ErrorFileWrite("39936000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Pub_SPLASHSCREEN_MAIN_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The short delay lets the message loop start and the form paint before the blocking
            ' startup sequence begins in the first Tick.
            Timer_START.Interval = 100
            Timer_START.Enabled = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Pub_SPLASHSCREEN_MAIN_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Any close request before the sequence finishes is refused.
            If Not FormCloseOK Then e.Cancel = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Tipkovnicki prirucnik ---------------------------------------------------------------------
    Private Sub frm_Pub_SPLASHSCREEN_MAIN_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F1 disables the form and turns off key preview so no further keys are handled, and
            ' it records the request for the licence step.
            If e.KeyData = Keys.F1 Then

                Me.Enabled = False 'Blokiraj formu
                Me.KeyPreview = False
                Licence_F1_Pressed_Flag = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39922001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empty progress labels mark steps that have not started; each step fills its own label as it
    ''' runs.
    ''' </summary>
    Public Sub Clear_ALL_Labels()
        Try
            lbl_inic_resursa.Text = ""
            lbl_inic_racunala.Text = ""
            lbl_test_baze_podataka.Text = ""

            lbl_ucit_knjig_liste.Text = ""
            lbl_provjera_BluePOS_Lic.Text = ""
            lbl_inic_objekata.Text = ""
            lbl_inic_baze_podataka.Text = ""
            lbl_zapis_početka_rada.Text = ""
            lbl_inic_certifikata.Text = ""
            lbl_provjera_otvorenih_racuna.Text = ""
            lbl_inic_specificnih_postavki.Text = ""
            lbl_inic_grafičkog_sucelja.Text = ""
            lbl_Ucitavanje_master_modula.Text = ""
            lbl_Provjera_Nadogradnje.Text = ""
            lbl_inic_android_servera.Text = ""
            lbl_Test_veze_fiskalizacija.Text = ""
            lbl_Provjera_nefisk_racuna.Text = ""
            lbl_Provjera_AutoTasks.Text = ""

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' This runs from the constructor, before the resources step calls SetLanguage_*, so the
    ''' captions use whatever values the str_ globals hold at that moment.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = "BluePOS"
            lbl_main.Text = str_UCITAVANJE_PROGRAMA_U_TIJEKU
            lbl_stat_1.Text = str_PT_INICIJALIZACIJA_RESURSA
            lbl_stat_2.Text = str_PT_IDENTIFIKACIJA_RACUNALA
            lbl_stat_3.Text = str_PT_TESTIRANJE_BAZE_PODATAKA
            lbl_stat_5.Text = str_PT_UCITAVANJE_KNJIGOVODSTVENE_LISTE
            lbl_stat_6.Text = str_PT_PROVJERA_BLUE_POS_LICENCE
            lbl_stat_7.Text = str_PT_INICIJALIZACIJA_OBJEKATA
            lbl_stat_8.Text = str_PT_INICIJALIZACIJA_BAZE_PODATAKA
            lbl_stat_9.Text = str_PT_ZAPISIVANJE_POCETKA_RADA
            lbl_stat_10.Text = str_PT_INICIJALIZACIJA_CERTIFIKATA
            lbl_stat_11.Text = str_PT_PROVJERA_OTVORENIH_RACUNA
            lbl_stat_12.Text = str_PT_INICIJALIZACIJA_SPECIFICNIH_POSTAVKI
            lbl_stat_13.Text = str_PT_INICIJALIZACIJA_GRAFICKOG_SUCELJA
            lbl_stat_14.Text = str_PT_PROVJERA_INTERNET_VEZE
            lbl_stat_15.Text = str_PT_INICIJALIZACIJA_ANDROID_SERVERA
            lbl_stat_16.Text = str_PT_TEST_VEZE_NA_FISKALIZACIJU
            lbl_stat_17.Text = str_PT_PROVJERA_NEFISKALIZIRANIH_RACUNA
            lbl_stat_18.Text = str_PT_PROVJERA_AUTOMATSKIH_ZADATAKA
            lbl_stat_19.Text = str_PT_PROVJERA_NADOGRADNJE

            lbl_bottom_1.Text = "Dorlavio d.o.o."
            lbl_bottom_2.Text = "w. w. w .    p o s - d e m o . e x a m p l e"
            ' The version text comes from the program version configuration object rather than
            ' from the assembly.
            lbl_bottom_version.Text = "V. " & varConfig_Version_PROGRAM.Get_Version_String()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies three colour roles: silver for step captions, white for progress labels and light
    ''' blue for the heading and footer. MyPrivate_GUI_ULTRA_LABEL_DONE later turns a progress label
    ''' green when its step completes.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = Color.Black
            'BOJE
            Me.ultra_panel_back.Appearance.BackColor = Color.Black
            Me.MyPrivate_GUI_ULTRA_PANEL_SEMI_TRANSPARENT(ultrapanel_center)
            Me.MyPrivate_GUI_ULTRA_PANEL_SEMI_TRANSPARENT(ultra_panel_bottom)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_1)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_2)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_3)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_5)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_6)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_7)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_8)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_9)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_10)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_11)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_12)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_13)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_14)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_15)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_16)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_17)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_18)
            Me.MyPrivate_GUI_ULTRA_LABEL_STATIC(lbl_stat_19)

            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_inic_resursa)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_inic_racunala)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_test_baze_podataka)

            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_ucit_knjig_liste)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_provjera_BluePOS_Lic)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_inic_objekata)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_inic_baze_podataka)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_zapis_početka_rada)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_inic_certifikata)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_provjera_otvorenih_racuna)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_inic_specificnih_postavki)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_inic_grafičkog_sucelja)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_Ucitavanje_master_modula)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_Provjera_Nadogradnje)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_inic_android_servera)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_Test_veze_fiskalizacija)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_Provjera_nefisk_racuna)
            Me.MyPrivate_GUI_ULTRA_LABEL_PROGRESS(lbl_Provjera_AutoTasks)

            Me.MyPrivate_GUI_ULTRA_LABEL_MAIN(lbl_main)
            Me.MyPrivate_GUI_ULTRA_LABEL_MAIN(lbl_bottom_1)
            Me.MyPrivate_GUI_ULTRA_LABEL_MAIN(lbl_bottom_2)
            Me.MyPrivate_GUI_ULTRA_LABEL_MAIN(lbl_bottom_version)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Centres the middle panel in the back panel. Division by 2 gives a Double that is converted
    ''' to an Integer with banker's rounding. For example, a width of 1025 and a panel width of 600
    ''' give 212.5, which becomes X = 212.
    ''' </summary>
    Private Sub ultra_panel_back_Resize(sender As System.Object, e As System.EventArgs) Handles ultra_panel_back.Resize
        Try
            Dim myPoint As Point = New Point

            myPoint.X = (Me.ultra_panel_back.Width - Me.ultrapanel_center.Width) / 2
            myPoint.Y = (Me.ultra_panel_back.Height - Me.ultrapanel_center.Height) / 2
            Me.ultrapanel_center.Location = myPoint
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Timer_START_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_START.Tick
        Try
            ' The timer is switched off first so the sequence runs only once. The DoEvents calls
            ' below pump messages and would otherwise let a second Tick start the sequence again.
            Timer_START.Enabled = False

            ' Each step follows the same pattern: set the label to the in-progress text, pump
            ' messages so it repaints, pause, run the step, then colour the label green and set
            ' the finished text.
            lbl_inic_resursa.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_RESURSI()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_inic_resursa)
            lbl_inic_resursa.Text = str_ZAVRSENO

            lbl_inic_racunala.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_HW_INFO()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_inic_racunala)
            lbl_inic_racunala.Text = str_ZAVRSENO

            lbl_Ucitavanje_master_modula.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            ' The master step runs before the update check and before the licence check. It
            ' performs its own licence validation and starts the master timer.
            mod_startup_Init_MASTER_ALL()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_Ucitavanje_master_modula)
            lbl_Ucitavanje_master_modula.Text = str_ZAVRSENO


            lbl_Provjera_Nadogradnje.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_AZURIRANJE()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_Provjera_Nadogradnje)
            lbl_Provjera_Nadogradnje.Text = str_ZAVRSENO

            ' This label covers two things: loading remote users and the e-invoice provider
            ' settings taken from them.
            lbl_ucit_knjig_liste.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)

            ' The licence step copies the *_REMOTE_USER_XML values for the accounting user type,
            ' so this step runs before it.
            mod_startup_Init_REMOTE_USERS()

            Try
                ' Only the accounting user type does this. The provider is first reset to none,
                ' and then var_AddInfo_5 is read as a comma list: the first item names the
                ' provider, the second is the API key. For example, "eposlovanje,k1" matches after
                ' ToUpper, so the provider becomes E_POSLOVANJE and the key "k1". If var_AddInfo_5
                ' is Nothing, Split throws, the inner Catch swallows the error and the provider
                ' stays at none.
                If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then

                    'DEFAULT
                    varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index = Enum_ERACUN_PROVIDERI.BEZ_PROVIDERA
                    varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider = ""

                    If Not var_Config_RemoteUser_Object Is Nothing Then
                        Dim stringSeparators() As String = {","}
                        Dim strArrayData As String() = var_Config_RemoteUser_Object.var_AddInfo_5.Split(stringSeparators, StringSplitOptions.None)

                        'UPDATE provider
                        If strArrayData.Length <> 0 Then
                            If strArrayData(0).ToUpper = "EPOSLOVANJE" Then
                                varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index = Enum_ERACUN_PROVIDERI.E_POSLOVANJE
                                varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider = "EPOSLOVANJE"

                                'UPDATE API KEY
                                If Not strArrayData.Length = 1 Then
                                    varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY = strArrayData(1)
                                End If

                            ElseIf strArrayData(0) = "MER" Then

                            End If
                        End If
                    End If
                End If

            Catch ex As Exception

            End Try

            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_ucit_knjig_liste)
            lbl_ucit_knjig_liste.Text = str_ZAVRSENO

            ' The service check is for the cash-register type only, and the host test is for every
            ' type except accounting.
            lbl_test_baze_podataka.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_TEST_DATABASE()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_test_baze_podataka)
            lbl_test_baze_podataka.Text = str_ZAVRSENO

            ' This step can end the process or open the licence dialog. It also chooses the
            ' working licence that the later steps read.
            lbl_provjera_BluePOS_Lic.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_CHECK_HWID_LICENCE()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_provjera_BluePOS_Lic)
            lbl_provjera_BluePOS_Lic.Text = str_ZAVRSENO

            lbl_inic_objekata.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            ' This step recreates the keyboard and day-selection forms, even if the licence step
            ' already built them for its dialog.
            mod_startup_Init_MEMORY_OBJECTS()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_inic_objekata)
            lbl_inic_objekata.Text = str_ZAVRSENO

            lbl_inic_baze_podataka.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_DATABASE()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_inic_baze_podataka)
            lbl_inic_baze_podataka.Text = str_ZAVRSENO

            lbl_zapis_početka_rada.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            ' On failure this step resets the register info instead of stopping, so the sequence
            ' goes on.
            mod_startup_Init_INSERT_START_LOG()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_zapis_početka_rada)
            lbl_zapis_početka_rada.Text = str_ZAVRSENO

            lbl_Provjera_AutoTasks.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_PROVJERA_AUTO_ZADATAKA()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_Provjera_AutoTasks)
            lbl_Provjera_AutoTasks.Text = str_ZAVRSENO

            lbl_inic_certifikata.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            ' The certificate loaded here is checked later by both unfiscalized-receipt routines
            ' through pubCertifikat.v_ERROR_Msg1.
            mod_startup_Init_CERTIFIKAT()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_inic_certifikata)
            lbl_inic_certifikata.Text = str_ZAVRSENO

            lbl_provjera_otvorenih_racuna.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_OTVORENI_RACUNI()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_provjera_otvorenih_racuna)
            lbl_provjera_otvorenih_racuna.Text = str_ZAVRSENO

            lbl_inic_specificnih_postavki.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_CUSTOM_OPTIONS()

            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_inic_specificnih_postavki)
            lbl_inic_specificnih_postavki.Text = str_ZAVRSENO

            lbl_inic_grafičkog_sucelja.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            ' The main form has to exist before the Android server, fiscalization display and
            ' connection steps, because they all call memfrm_frmMain.
            mod_startup_Init_MAIN_FORM()

            ' The trigger check runs only for the cash-register user type.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                Call mod_database_DATABASE_CHECK_ALL_TRIGGERS_EXISTS()
            End If

            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_inic_grafičkog_sucelja)
            lbl_inic_grafičkog_sucelja.Text = str_ZAVRSENO

            lbl_inic_android_servera.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            mod_startup_Init_ANDROID_SERVER()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_inic_android_servera)
            lbl_inic_android_servera.Text = str_ZAVRSENO

            lbl_Test_veze_fiskalizacija.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            ' This test sets Fisk_CONNECTION_OK, which the next two calls require, so it must stay
            ' ahead of them.
            mod_startup_Init_FISKALIZACIJA_CONNECTION_TEST()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_Test_veze_fiskalizacija)
            lbl_Test_veze_fiskalizacija.Text = str_ZAVRSENO


            lbl_Provjera_nefisk_racuna.Text = str_U_TIJEKU
            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            ' Receipts from the previous year are processed before those from the current year.
            ' The counts shown on the main form are read only after both have run.
            mod_startup_Init_FISKALIZACIJA_NEFISK_RACUNI_PREDHODNA_GODINA()
            mod_startup_Init_FISKALIZACIJA_NEFISK_RACUNI_TRENUTNA_GODINA()
            mod_startup_Init_FISKALIZACIJA_DISPLAY_INFO()
            Me.MyPrivate_GUI_ULTRA_LABEL_DONE(lbl_Provjera_nefisk_racuna)
            lbl_Provjera_nefisk_racuna.Text = str_ZAVRSENO

            Application.DoEvents()
            Threading.Thread.Sleep(ThreadWaitMiliSec)
            ' The master ping and the terms-of-use check run after every label is finished, so
            ' they have no progress label of their own. The terms check can still end the process.
            mod_master_MASTER_OBJECT_APPLY_PING()
            mod_startup_Init_UVJETI_KORISTENJA_INFO()

            'SET FISKALIZACIJA2 Active
            Call Set_FISKALIZACIJA2_Active()


            ' The flag is set before DialogResult because assigning DialogResult closes a form
            ' shown as a dialog, and FormClosing would cancel that close while the flag is still
            ' False.
            Me.FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Any exception that a step does not handle itself ends up here. The user sees only
            ' the message text, and End then stops the whole process, so no later step runs.
            Dim inMessage = ex.Message
            Dim myMsg As New frm_Pub_MESSAGEBOX(inMessage, Enum_MessageBox.MSG_ERROR)
            myMsg.ShowDialog()
            End
        End Try
    End Sub

    'PRIVATE SUBS START
    Public Sub MyPrivate_GUI_ULTRA_PANEL_SEMI_TRANSPARENT(ByRef inObj As Infragistics.Win.Misc.UltraPanel)
        Try
            inObj.Appearance.BackColor = Color.Black
            ' With an alpha level of 210 out of 255, the black panels are about 82 percent opaque.
            inObj.Appearance.AlphaLevel = 210
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("400534535014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub MyPrivate_GUI_ULTRA_LABEL_MAIN(ByRef inLabel As Infragistics.Win.Misc.UltraLabel)
        Try
            inLabel.Appearance.ForeColor = Color.LightSkyBlue
            inLabel.Appearance.ForeColorDisabled = Color.LightSkyBlue
            inLabel.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936032" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub MyPrivate_GUI_ULTRA_LABEL_STATIC(ByRef inLabel As Infragistics.Win.Misc.UltraLabel)
        Try
            inLabel.Appearance.ForeColor = Color.Silver
            inLabel.Appearance.ForeColorDisabled = Color.Silver
            inLabel.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936030" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub MyPrivate_GUI_ULTRA_LABEL_PROGRESS(ByRef inLabel As Infragistics.Win.Misc.UltraLabel)
        Try
            inLabel.Appearance.ForeColor = Color.White
            inLabel.Appearance.ForeColorDisabled = Color.White
            inLabel.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936031" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only the foreground changes here; the background stays transparent from the progress
    ''' styling.
    ''' </summary>
    Private Sub MyPrivate_GUI_ULTRA_LABEL_DONE(ByRef inLabel As Infragistics.Win.Misc.UltraLabel)
        Try
            inLabel.Appearance.ForeColor = Color.PaleGreen
            inLabel.Appearance.ForeColorDisabled = Color.PaleGreen
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("39936010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'MODUL INIT FUNCTIONS
    '1. INIT: RESURSI, globalne konfiguracije (konfiguracije varijable ovdje samo inicijaliziramo)
    Public Sub mod_startup_Init_RESURSI()
        '-------------MORA BITI NA POCETKU
        'log folder
        Call mod_filesystem_temp_folder_INIT_TEMP_FOLDER()
        'MASTER DATA
        Call Init_Config_MASTER()
        'IMAGES
        Call mod_PUBLIC_FUNCTIONS.mod_public_Load_AllImages_From_Resources()
        'LANGUAGE
        Call Init_Config_LANGUAGE()
        ' Index 1 selects Croatian and 2 English; every other value, including 0, falls back to
        ' Italian.
        If varConfig_LANGUAGE.Language_Index = 1 Then
            Call SetLanguage_CROATIAN()
        ElseIf varConfig_LANGUAGE.Language_Index = 2 Then
            Call SetLanguage_ENGLISH()
        Else
            Call SetLanguage_ITALIAN()
        End If
        '----------------------------------------

        'ROOT 
        DBNamePrefix = Get_Config_DB_NAME_PREFIX()

        ' These loaders fill the global configuration objects that the later steps read. Where one
        ' loader's result is used further down in this routine, that use must stay after the
        ' loader.
        Call Init_Config_SUPER_ADMIN()
        Call Init_Config_MAIN()
        Call Init_Config_RACUN_LAST_ID_WATCHER()
        Call Init_Config_KONOBARSKI_DIO()
        Call Init_Config_VODITELJSKI_DIO()
        Call Init_Config_IZGLED_RACUNA()
        Call Init_Config_IZGLED_NARUDZBE()
        Call Init_Config_IZGLED_PONUDE()
        Call Init_Config_IZGLED_KONZUMACIJE()
        Call Init_Config_POS_printer_ANDROID()
        Call Init_Config_POS_printer_MAIN()
        Call Init_Config_POS_printer_MAIN_A4()
        Call Init_Config_POS_printer_NARUDZBA()
        Call Init_Config_KASA_INFO()
        Call Init_Config_DATABASE()
        Call Init_Config_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD()
        Call Init_Config_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA()
        Call Init_Config_BARCODE_SCANNER()
        Call Init_Config_VAGA()
        Call Init_Config_KARTICA_KONOBAR()
        Call Init_Config_DISPLAY_KUPAC()
        Call Init_Config_M2PAY()
        Call Init_Config_NARUDZBA_PREDEFINIRANE_PORUKE()
        Call Init_Config_BLUEPOS_SERVER()
        Call Init_Config_BLUEPOS_SERVER_USERS()
        Call Init_Config_BLUEPOS_SERVER_SETTINGS()
        Call Init_Config_PRINT_IMAGES()
        Call Init_Config_DISCOUNT()
        Call Init_Config_MDF_BACKUP()
        Call Init_Config_CSV_BACKUP()
        Call Init_Config_PRINT_OPTIONS()
        Call Init_Config_AUTOPOREZ()
        Call Init_Config_LISTA_ARTIKALA_FILTER()
        Call Init_Config_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK()
        Call Init_Config_TOUCH_GRUPE_ARTIKLI()
        Call Init_Config_TOP_ARTIKLI_TOUCH_GROUP()

        '-1------------EMAIL SENDER
        '1. Podesavanje rada - SEND_MAIL
        Call Init_Config_EMAIL_SENDER_PRILAGODENI()
        Call Init_Config_EMAIL_SENDERS_PREDEFINED()
        Call Init_Config_EMAIL_RECIPIENTS()
        '1.
        Call Init_Config_EMAIL_SENDER_SETTINGS()
        '2.
        Call Init_Config_EMAIL_TEXT()


        Call Init_Config_NIVO_CIJENA_OPIS()
        Call Init_Config_NIVO_CIJENA_POSTAVKE()
        Call Init_Config_RADNO_VRIJEME()
        Call Init_Config_POVIJEST_AKTIVNOSTI()

        Call Init_Config_WORK_VARIABLES()
        Call Init_Config_PODESAVANJE_RADA_RACUNI()
        Call Init_Config_PODESAVANJE_RADA_NARUDZBE()
        Call Init_Config_PODESAVANJE_RADA_KONZUMACIJE()
        Call Init_Config_PODESAVANJE_RADA_NAPOJNICE()
        Call Init_Config_PODESAVANJE_RADA_TABLICA_RACUN()
        Call Init_Config_EXT_SUSTAVI_MOJ_E_RACUN()
        Call Init_Config_EXT_SUSTAVI_E_POSLOVANJE()
        Call Init_Config_EXT_SUSTAVI_IE_RACUNI()
        Call Init_Config_EXT_SUSTAVI_QR_KOD_CJENIK()
        Call Init_Config_EXT_SUSTAVI_LANRERA()
        Call Init_Config_EXT_SUSTAVI_GOCRYPTO()
        Call Init_Config_EXT_SUSTAVI_SOLVEVO()
        Call Init_Config_EXTERNAL_BLUEPOS()
        Call Init_Config_EXTERNAL_ERACUN_POSREDNIK()

        'KPD
        Call mod_NEW.Load_KPD()
        Call Init_Config_CUSTOM_OPTIONS()

        Call Init_Config_SQL_SERVER_SERVICE()

        'IZVJESCA
        Call Init_Config_IZVJESCA_KNJIGOVODJA()

        Call Init_Config_ERACUN_POSTAVKE()

        Call Init_Config_TABLE()
        ' The tables library is built from varConfig_TABLES, so it must follow Init_Config_TABLE.
        varConfig_TABLES_Library = New cls_settings_stolovi_library(varConfig_TABLES)

        ' The skin lookups and the working licence clone just below read these three
        ' configurations, so they must stay after them.
        Call Init_Config_LICENCE()
        Call Init_Config_SKIN()
        Call Init_Config_FISKALIZACIJA()

        'GET SKINS
        ObjSkin_UC = mod_skin_colors_GetSkin_UC_Main(varConfig_SKIN.var_CONFIG_SkinIndex)
        ObjSkin_FORMS = mod_skin_colors_GetSkin_Forms(varConfig_SKIN.var_CONFIG_SkinIndex)

        'Initialize WORKING LICENCE CLONE
        varConfig_LICENCE_WORK = mod_lic_Get_LICENCE_Clone(varConfig_LICENCE_MAIN)

        ExcelExporterObj = New cls_rest_EXCEL_EXPORT()


        '----------- Check if program is already running
        Dim AlreadyStarted As Boolean = mod_PUBLIC_FUNCTIONS.mod_public_Check_ZalnoNor_Process_AlreadyStarted()
        ' If another instance is already running and multi-start is off, a timed error box is
        ' shown and End stops the process before the clock checks and all the remaining steps.
        If AlreadyStarted Then
            If Not varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_MULTI_START Then
                'Not allowed to start BluePOS again
                Dim myMsg1 As New frm_Pub_MESSAGEBOX_TIMER(msgbox_startup_InstanceExists, Enum_MessageBox.MSG_ERROR)
                myMsg1.ShowDialog()
                End
            End If
        End If
        'BIOS clock
        Call mod_clock_Check_BIOS_Clock()

        'SAVE
        Call mod_clock_Save_Current_TIME()

    End Sub


    'uvijek u tijeku dohvaca podatke
    Public Sub mod_startup_Init_HW_INFO()
        ' The licence step ends the program when HW_ID_Long is empty, so this step runs before it.
        Call mod_lic_INIT_HW_INFO()
    End Sub

    '6. TEST BAZE
    Public Sub mod_startup_Init_TEST_DATABASE()
        ' Cash registers check the database service first. Every type except accounting then tests
        ' the host, and that test sets var_DBhost_OK.
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Call mod_database_DATABASE_CHECK_SERVICE()
        End If

        If Not varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
            Call TestDbaseHOST_MAIN()
        End If
    End Sub
    Public Sub mod_startup_Init_REMOTE_USERS()
        ' The flag is passed as it stands when this step runs, so an F1 press after this point
        ' does not reach it.
        Call Init_Config_REMOTE_USERS(Licence_F1_Pressed_Flag)
    End Sub

    '7. PROVJERA LICENCE: 
    'Preke pokazati frmInfo_Licenca da napravi prvu registraciju ---- 
    Public Sub mod_startup_Init_CHECK_HWID_LICENCE()
        ' Without a hardware ID, startup stops with an error box.
        If HW_ID_Long = "" Then
            Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_GET_HWID_Error, Enum_MessageBox.MSG_ERROR)
            myMsg.ShowDialog()
            End
        End If

        'Check
        Dim ResIsOK As Boolean = mod_lic_Is_licence_OK(varConfig_LICENCE_MAIN)
        ' A failed check resets the licence to unregistered and saves it to the licence file
        ' before any dialog opens. The saved state therefore stays unregistered even if the user
        ' then leaves the dialog.
        If Not ResIsOK Then
            'Save new state
            varConfig_LICENCE_MAIN.var_MAIN_ACTIVATION_CODE = ""
            varConfig_LICENCE_MAIN.var_LIC_TYPE_ENUM = Enum_Lic_Type.NEREGISTRIRANO
            varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_ENUM = Licence.Enum_Status_VERZIJA.VERZIJA_NEREGISTRIRANA    'Prisili da registrira program
            varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT = str_NEAKTIVNO
            modFile_SaveObject_Serialized(varConfig_LICENCE_MAIN, app_directory & "\" & str_CONFIG_FILE_NAME_Licence)
        End If

        ' The licence dialog opens when the licence is invalid or when F1 was pressed. The
        ' keyboard and day-selection forms are built here because the memory-objects step that
        ' normally creates them runs later.
        If Not ResIsOK Or Licence_F1_Pressed_Flag Then
            'Pokreni unos licence
            memFrm_Touch_Keyboard_NUMBER = New frm_Input_NUMBER_Touch()
            memFrm_Touch_Keyboard_FULL = New frm_Input_TEXT_Touch()
            memFrm_Izvj_SelectDay = New frm_Pub_SELECT_DAY()

            memFrm_Touch_Keyboard_NUMBER.Display_GUI()
            memFrm_Touch_Keyboard_FULL.Display_GUI()
            memFrm_Izvj_SelectDay.Display_GUI()

            Dim myFrm As New frm_Service_Info_LICENCA_Main(Enum_DialogMode.VIEW_EDIT)
            myFrm.SetData(varConfig_LICENCE_MAIN)
            myFrm.Display_GUI()
            myFrm.ShowDialog() '.JESMO LI DOS U TU FORMU? AKO NISMO, GASI PROGRAM
            ' Any result other than OK ends the process. After OK, the master configuration is
            ' replaced with defaults and saved.
            If Not myFrm.DialogResult = Windows.Forms.DialogResult.OK Then End
            'SAVE
            varConfig_MASTER = Init_Config_Default_MASTER()    'Ovim backupiramo v.12.11.07
            modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)
        End If

        'Set Current LICENCE AFTER Login FORM
        Select Case varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM
            ' Cash registers and remote access get a fresh clone of the main licence. Accounting
            ' instead switches the database settings, working licence and DBNamePrefix to the
            ' remote-user values. For any other type, the clone made in the resources step is
            ' kept.
            Case Enum_KORISNIK_INDEX.BLAGAJNA
                varConfig_LICENCE_WORK = mod_lic_Get_LICENCE_Clone(varConfig_LICENCE_MAIN)

            Case Enum_KORISNIK_INDEX.UDALJENI_PRISTUP
                varConfig_LICENCE_WORK = mod_lic_Get_LICENCE_Clone(varConfig_LICENCE_MAIN)
            Case Enum_KORISNIK_INDEX.KNJIGOVODSTVO
                'TREBA MU UVIJEK UCITATI XML bazu SA REMOTE USER konstantom koju smo pronasli... - prije ovog

                var_Config_DBASE = var_Config_DBASE_REMOTE_USER_XML

                varConfig_LICENCE_WORK = varConfig_LICENCE_REMOTE_USER_XML

                DBNamePrefix = DBNamePrefix_REMOTE_USER_XML

        End Select

        ' In development mode, an edit dialog overrides the feature flags on the working licence
        ' only; cancelling it ends the process.
        If var_IS_DEVELOPMENT_MODE Then
            Dim vLIC_Edit As New frm_Service_Info_LICENCA_Edit()
            vLIC_Edit.Set_LICENCE_Values(varConfig_LICENCE_MAIN)
            vLIC_Edit.ShowDialog()
            If (vLIC_Edit.DialogResult = Windows.Forms.DialogResult.OK) Then
                varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = vLIC_Edit.v_PROGRAM_TYPE
                varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = vLIC_Edit.v_Use_Stolovi
                varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = vLIC_Edit.v_USE_NARUDZBA
                varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = vLIC_Edit.v_USE_SKLADISTE
                varConfig_LICENCE_WORK.var_PROGRAM_USE_ANDROID_SERVER = vLIC_Edit.v_USE_ANDROID


            Else
                End
            End If
        End If


    End Sub
    '2. MEMORIJSKI OBJEKTI (kreiraju se u memoriji ali bez popunjavanja podacima)
    Public Sub mod_startup_Init_MEMORY_OBJECTS()
        'MEMORY FORMS 4
        memFrm_Touch_Keyboard_NUMBER = New frm_Input_NUMBER_Touch()
        ' These forms are created and styled once here and kept in globals, so later screens reuse
        ' them instead of building new ones.
        memFrm_Touch_Keyboard_FULL = New frm_Input_TEXT_Touch()
        memFrm_Artikli = New frm_Konobar_LISTA_ARTIKLI()
        memFrm_Calculator = New frm_Service_Info_KALKULATOR()
        memFrm_Calendar = New frm_Service_Info_KALENDAR()
        memFrm_Izvj_SelectDay = New frm_Pub_SELECT_DAY()
        memFrm_Izvj_SelectPeriod = New frm_Pub_SELECT_PERIOD()
        memFrm_Izvj_SelectPeriod_WithTime = New frm_Pub_SELECT_PERIOD_WITH_TIME()

        memFrm_Artikli.Display_GUI()
        memFrm_Calculator.Display_GUI()
        memFrm_Calendar.Display_GUI()

        memFrm_Izvj_SelectDay.Display_GUI()
        memFrm_Izvj_SelectPeriod.Display_GUI()

        memFrm_Izvj_SelectPeriod_WithTime.Display_GUI()

        memFrm_Touch_Keyboard_NUMBER.Display_GUI()
        memFrm_Touch_Keyboard_FULL.Display_GUI()

        memFrm_Artikli.SetAllStaticStrings()
        memFrm_Calculator.SetAllStaticStrings()
        memFrm_Calendar.SetAllStaticStrings()
        memFrm_Izvj_SelectDay.SetAllStaticStrings()
        memFrm_Izvj_SelectPeriod.SetAllStaticStrings()
        memFrm_Touch_Keyboard_NUMBER.SetAllStaticStrings()
        memFrm_Touch_Keyboard_FULL.SetAllStaticStrings()

        'DISPLAY KUPAC
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            ' Only cash registers get a customer display object. OpenPort returns an empty string
            ' on success; any other text is added in parentheses to the error message, and no
            ' greeting is sent.
            DisplayKupacObj = New cls_ser_DISPLAY_KUPAC(varConfig_DISPLAY_KUPAC)
            If varConfig_DISPLAY_KUPAC.Display_IsUsed Then
                Dim res As String = DisplayKupacObj.OpenPort()
                If Not res = "" Then
                    Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_OpneDisplayPortError & " (" & res & ").", Enum_MessageBox.MSG_ERROR)
                    myMsg.ShowDialog()
                Else
                    Call DisplayKupacObj.DISPLAY_TEXT_UPDOWN(str_frmPOSdisplay_Dorlavio, var_frm_about_string_company_web)
                End If
            End If
        End If

    End Sub

    '3. INIT : DATABASE --- update baze refresh --- ROOT -- popunjavanje context menu-a i objekata na prve forme
    Public Sub mod_startup_Init_DATABASE()
        ' This database step runs after the licence check, so it uses the database settings and
        ' name prefix chosen there.
        Call mod_database_DATABASE_INIT_ALL()
    End Sub

    '4. SAVE START LOG
    Public Sub mod_startup_Init_INSERT_START_LOG()
        Try
            ' The start log gets a date with the time removed, the current time and the register
            ' ID, and it is written for cash registers only.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                Call var_DatabaseObject.DBase_Servis_Insert_START_LOG(New Date(Now.Year, Now.Month, Now.Day), Now, varConfig_KASA_INFO.Kasa_ID)
            End If
        Catch ex As Exception '----STARTUP ERROR - POSSIBLY KasaInfo bugged - DELETE IT AND THEN EXIT BluePOS
            ' On failure, the register info file is deleted and the in-memory settings are reset
            ' to defaults; errors during this cleanup are ignored.
            Try
                '1. Delete
                Dim res = modFile_FileDelete(app_directory & "\" & str_CONFIG_FILE_NAME_KasaInfo)
                '2. program sam napravi novi
                varConfig_KASA_INFO = Init_Config_Default_KASA_INFO()
            Catch ex2 As Exception
            End Try

            ' After the error box, the startup sequence carries on with the next step.
            Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_Kasa_Inf_Error, Enum_MessageBox.MSG_ERROR)
            myMsg.ShowDialog()
        End Try

    End Sub

    '5. SERVICE: Provjera Automatskih zadataka - SEND DAY CLOSE SUMMARY, BACKUPS
    Public Sub mod_startup_Init_PROVJERA_AUTO_ZADATAKA()
        ' The task check runs for the cash-register user type only.
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Call mod_tasks_PROVJERA_ZADATAKA()
        End If
    End Sub

    '6. CERTIFIKAT POSLUZITELJ - jednom smjesti :)
    Public Sub mod_startup_Init_CERTIFIKAT_POSLUZITELJ()
        Try
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                ' The certificate file is loaded before the store is opened, so a missing or
                ' unreadable file fails before the store is touched.
                Dim cerFilePath As String = app_directory & "\" & str_CONFIG_FILE_NAME_Certifikat_Posluzitelj
                Dim cerFromFileSystem As New X509Certificate2(cerFilePath)

                Dim CertStore As New X509Store(StoreName.Root, StoreLocation.CurrentUser)
                CertStore.Open(OpenFlags.MaxAllowed)

                ' The search covers the current user's Root store. Because the last argument is
                ' True, only certificates that pass validation count as found.
                Dim ccCollection = CertStore.Certificates.Find(X509FindType.FindByThumbprint, "8DA6857A261F3F1E515003D2BD07069A2C8A3C6A", True)

                ' Nothing is installed when a matching certificate is already present; the store
                ' is simply closed.
                If (ccCollection.Count = 0) Then
                    Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_Certifikat_Posluzitelj_NePostoji_StartInstalacija, Enum_MessageBox.MSG_INFO)
                    myMsg.ShowDialog()

                    ' A refused or failed addition still closes the store before the error box.
                    Try
                        CertStore.Add(cerFromFileSystem)
                    Finally
                        CertStore.Close()
                    End Try
                    ' The success message is shown only when Add returns normally. An exception
                    ' from Add goes to the Catch, which shows its message instead.
                    Dim myMsg1 As New frm_Pub_MESSAGEBOX(msgbox_startup_Certifikat_Posluzitelj_UspjesnoInstaliran, Enum_MessageBox.MSG_INFO)
                    myMsg1.ShowDialog()
                Else
                    CertStore.Close()
                End If
            End If
        Catch ex As Exception
            Dim myMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsg.ShowDialog()
        End Try
    End Sub

    '7. CERTIFIKAT KORISNIK 
    Public Sub mod_startup_Init_CERTIFIKAT()
        ' The certificate configuration is loaded before the certificate itself, and both happen
        ' before the alarm checks, which read pubCertifikat.
        Call Init_Config_CERTIFIKAT()
        Call Init_Config_GetCertificate()
        'Ispis alarma
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            If Not varConfig_LICENCE_WORK.var_ADD_DEMO Then
                If pubCertifikat.v_ERROR_Msg1 <> "" Then
                    Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_CertifikatError, Enum_MessageBox.MSG_ERROR)
                    myMsg.ShowDialog()
                Else
                    ' A certificate expiring within 240 hours, or 10 days, triggers an alarm. For
                    ' example, 100 hours left gives the almost-expired notice, -5 hours gives the
                    ' expired error, and exactly 240 hours gives nothing.
                    If pubCertifikat.Certificate_Hours_Left < 240 Then
                        If pubCertifikat.Certificate_Hours_Left < 0 Then
                            Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_CertifikatError_Expired & " " & pubCertifikat.v_Date_Expire.ToString("dd.MM.yyyy") & "!", Enum_MessageBox.MSG_ERROR)
                            myMsg.ShowDialog()
                        Else
                            Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_CertifikatError_AlmostExpired & vbNewLine & msgbox_startup_CertifikatError_WillExpired & " " & pubCertifikat.v_Date_Expire.ToString("dd.MM.yyyy") & "!", Enum_MessageBox.MSG_INFO)
                            myMsg.ShowDialog()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    '8. OTVORENI RACUNI (provjera preko baze) info!
    Public Sub mod_startup_Init_OTVORENI_RACUNI()
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            ' All three filter arguments are -1; any header row returned is enough to show the
            ' open-receipts notice.
            Dim OtvoreniRacuni_DT As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
            If OtvoreniRacuni_DT.Rows.Count <> 0 Then
                Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_OtvoreniRacuni, Enum_MessageBox.MSG_INFO)
                myMsg.ShowDialog()
            End If
        End If
    End Sub

    '9. INICIJALIZACIJA SPECIFICNIH OPCIJA (EXTERNE)
    Public Sub mod_startup_Init_CUSTOM_OPTIONS()
        Call mod_custom_INIT_ALL()
    End Sub

    '10. Inicijaliziraj GUI - Kreiraj glavnu formu
    Public Sub mod_startup_Init_MAIN_FORM()
        ' The main form is built and styled here but not shown, and it is kept in a global for the
        ' later steps and for the caller.
        memfrm_frmMain = New frm_MAIN()
        memfrm_frmMain.DisplayGUI()

        If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
            memfrm_frmMain.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Else
            memfrm_frmMain.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If
        Call memfrm_frmMain.DisplayFiskalizacijaInfo()

        ' Demo licences block receipt printing, but development mode allows it again whatever the
        ' licence says.
        If varConfig_LICENCE_WORK.var_ADD_DEMO Then
            varConfig_ALLOW_RACUN_PRINT = False
        Else
            varConfig_ALLOW_RACUN_PRINT = True
        End If

        'Razvojni rezim
        If var_IS_DEVELOPMENT_MODE Then
            varConfig_ALLOW_RACUN_PRINT = True
        End If

    End Sub

    '11. Master Object - stvaranje ili dohvacanje s servera
    Public Sub mod_startup_Init_MASTER_ALL()
        '------------------------------
        '0. Prvo init na formi
        '1. Provjera da li trebamo kreirati novi objekt
        '2. Init vrijednosti (prazne)
        '-----------------------------
        'init objekt
        memFrm_Master = New frm_Service_Info_MASTER()
        ' The master form is initialized before the licence check so it can display its settings
        ' whether or not the licence is valid.
        memFrm_Master.INIT_ALL()

        'Check
        Dim licOK As Boolean = mod_lic_Is_licence_OK(varConfig_LICENCE_MAIN)
        ' Only with a valid licence does the step ping the server (when enabled), read the master
        ' object and save it. The save is skipped when reading left an error in v_Add_Error.
        If licOK Then
            '1. Popunjava trenutni v_master objekt
            If v_master_SEND_PING_TO_SERVER Then
                v_master_Result_Obj = mod_master_Get_Server_Response_MASTER()
            End If

            Dim readValue As Boolean = mod_master_MASTER_OBJECT_READ()
            If varConfig_MASTER.v_Add_Error = "" Then
                modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)
            End If
        End If

        ' The master timer always starts from a zero sub-counter.
        memFrm_Master.Display_MASTER_SETTINGS()
        v_master_Timer_SubCounter = 0
        memFrm_Master.TimerMaster_Period.Enabled = True

    End Sub

    '12. Provjera nadogradnji
    Public Sub mod_startup_Init_AZURIRANJE()
        ' The update check is done in the startup mode of the master update routine.
        Call mod_master_MASTER_OBJECT_APPLY_UPDATE(Enum_Info_VERSION_UPDATE_TYPE.ON_STARTUP)
    End Sub

    '13. Startup ANDROID server
    Public Sub mod_startup_Init_ANDROID_SERVER()
        ' All three conditions must hold: cash-register type, Android server in the working
        ' licence, and auto-start. The server form is created first so its status can be set for
        ' either outcome. A test start decides between the real start and the stopped view.
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_ANDROID_SERVER Then
                If varConfig_BLUEPOS_SERVER.var_ServerAutoStart Then
                    memFrm_BluePOSserver = New frm_Service_Pod_And_ANDROID_SERVER_Main(memfrm_frmMain)
                    Dim resStart As Boolean = memfrm_frmMain.MAIN_START_SERVER_TEST()
                    If Not resStart Then
                        Dim myMsg As New frm_Pub_MESSAGEBOX(str_frmser_msg_ErrorStarting, Enum_MessageBox.MSG_ERROR)
                        myMsg.ShowDialog()
                        memfrm_frmMain.RemoteOrder_SetView_STOPPED()
                        memFrm_BluePOSserver.setDisplay_Server_DISCONNECTED()
                    Else

                        memfrm_frmMain.MAIN_START_SERVER()
                        memfrm_frmMain.RemoteOrder_SetView_RUNNING()
                        memFrm_BluePOSserver.setDisplay_Server_CONNECTED()
                    End If
                Else
                    ' With auto-start off, only the main form's remote-order view is set to
                    ' stopped, and no server form is created.
                    memfrm_frmMain.RemoteOrder_SetView_STOPPED()
                End If
            End If
        End If
    End Sub

    '16. PROVJERA FISKALIZACIJE -- provjeri da li je ok slati zahtjev ni potpis
    Public Sub mod_startup_Init_FISKALIZACIJA_CONNECTION_TEST()
        ' The echo test runs only for a cash register with fiscalization on, a non-demo working
        ' licence and a status other than trial. In all other cases Fisk_CONNECTION_OK stays
        ' False.
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            If varConfig_FISKALIZACIJA.v_UseFiskalizacija And Not varConfig_LICENCE_WORK.var_ADD_DEMO Then
                If Not varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_ENUM = Licence.Enum_Status_VERZIJA.VERZIJA_PROBNA Then
                    Dim requestFisk As New cls_fis_ECHO
                    requestFisk.EchoMessage = "BluePOS_ECHO"
                    ' The wait form sends the echo request and exposes its result and any error
                    ' text once the dialog closes.
                    Dim myFrm1 As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, Nothing, Enum_WebService_Info.ECHO, requestFisk, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject)
                    myFrm1.ShowDialog()
                    requestFisk = myFrm1.var_ResultObject

                    ' An empty error description is the only success case.
                    If myFrm1.Var_ErrorDescription <> "" Then
                        Dim myMsg As New frm_Pub_MESSAGEBOX(msgbox_startup_FiskConnectionError, Enum_MessageBox.MSG_ERROR)
                        myMsg.ShowDialog()
                    Else
                        Fisk_CONNECTION_OK = True
                    End If
                End If
            End If
        End If
    End Sub

    '17. Provjera fiskalizacije i ispravljanje neispravnih
    Public Sub mod_startup_Init_FISKALIZACIJA_NEFISK_RACUNI_PREDHODNA_GODINA()
        ' This routine checks the demo flag on the main licence, while the current-year routine
        ' checks the working licence and also excludes the trial status. Both also need a
        ' certificate with no error and a successful connection test.
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            If varConfig_RAD_OSNOVNO.varConfig_FISKALIZACIJA_ON_START_EXIT Then
                If Not varConfig_LICENCE_MAIN.var_ADD_DEMO Then
                    'Da li postoji fiskalizacija i dozvoljen Fisk Komunikacija na startu
                    If pubCertifikat.v_ERROR_Msg1 = "" Then
                        If Fisk_CONNECTION_OK Then
                            Call mod_fiskalizacija_ACTION_PREDHODNA_GODINA()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub mod_startup_Init_FISKALIZACIJA_NEFISK_RACUNI_TRENUTNA_GODINA()
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            If varConfig_RAD_OSNOVNO.varConfig_FISKALIZACIJA_ON_START_EXIT Then
                If Not varConfig_LICENCE_WORK.var_ADD_DEMO Then
                    If Not varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_ENUM = Licence.Enum_Status_VERZIJA.VERZIJA_PROBNA Then
                        'Da li postoji fiskalizacija i dozvoljen Fisk Komunikacija na startu
                        If pubCertifikat.v_ERROR_Msg1 = "" Then
                            If Fisk_CONNECTION_OK Then

                                Call mod_fiskalizacija_ACTION_TRENUTNA_GODINA()
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    '17a Provjera broja nefiskaliziranih RACUN/KAO, saljemo je u GUI sto imamo
    Public Sub mod_startup_Init_FISKALIZACIJA_DISPLAY_INFO()
        'START TIMER
        memfrm_frmMain.TimerNefiskalRacuni.Enabled = True
        'Popunimo podatke na GUI
        CurObj_NepotpisaniRacuni_Info = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_NEPOTPISANI_INFO()
        ' Unlike the two checks above, this runs for every user type and relies on memfrm_frmMain
        ' from the main-form step.
        memfrm_frmMain.Display_Nefiskalizirani_racuni_Info(CurObj_NepotpisaniRacuni_Info)
    End Sub

    '18 --- UVJETI KORISTENJA
    Public Sub mod_startup_Init_UVJETI_KORISTENJA_INFO()
        'Prvi prikaz poruke:
        Dim v_LastWarningTime As Date = Get_Config_LAST_WARNING_TIME()
        ' The stored time of the last warning is compared with the current time.
        Dim vTimeSpan As TimeSpan = mod_public_Get_TimeSpan(v_LastWarningTime, Now)
        ' Assigning the Double to an Integer rounds it: 30.4 days gives 30 and no prompt, while
        ' 30.6 gives 31 and the prompt appears.
        Dim TotalDays As Integer = vTimeSpan.TotalDays

        If TotalDays > 30 Then
            Dim myMsg2 As New frm_Service_Info_UVJETI_KORISTENJA(False)
            myMsg2.ShowDialog()

            ' Declining the terms ends the process; accepting saves the current time, which
            ' restarts the 30-day interval.
            If Not myMsg2.DialogResult = Windows.Forms.DialogResult.OK Then
                End
            Else
                modFile_SaveObject_Serialized(Now(), app_directory & "\" & str_CONFIG_FILE_NAME_Warning_Time)
            End If

        End If

    End Sub

    '19 TEST_DATABASE_HOST --MASTER
    Public Sub TestDbaseHOST_MAIN()
        ' The test connects to the "master" database on the configured host with the configured
        ' user and password, passing 2000 as the last argument.
        Dim myDbase = New cls_settings_dbase(var_Config_DBASE.DBase_HOST, "master", var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, 2000)

        Dim myFrm As New frm_Pub_WAIT_BW_MAIN
        myFrm.enum_IndexDBAction = Enum_DB_Wait.TEST_DATABASE
        myFrm.ArgumentObj_1 = myDbase
        ' The test work is called directly rather than through a background worker, so this step
        ' blocks until the test finishes.
        myFrm.bw_main_Subwork_TEST_DATABASE()
        ' An empty ResObj means the host answered, and only that sets var_DBhost_OK to True.
        If myFrm.ResObj = "" Then
            var_DBhost_OK = True
        Else
            var_DBhost_OK = False
        End If

    End Sub

End Class
