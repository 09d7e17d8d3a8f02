' Builds and drives the application's main window. The constructor creates five user controls,
' adds each hidden and fill-docked to PanelMain, links each back to this form and runs its
' MAIN_INIT_____A_L_L setup. For a BLAGAJNA install it then saves or shows the day's polog, loads
' the working tables and article data into the controls, and picks the login background. It then
' starts the licence, time and CSV backup timers as configured. The Load handler picks the start
' routine from the install type, DisplayGUI reapplies colours to the controls, and FormClosing
' blocks closing until var_ExitOK is set.
Imports System.Management
Imports System.Threading
Imports System.Net.Sockets
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form


#Region "Add member ... UserControls ..."
    ''' <summary>
    ''' All five controls share PanelMain with DockStyle.Fill, so only their Visible flags decide
    ''' which one the user sees.
    ''' </summary>
    Public UC_Konobar As UserControl_KONOBAR_PC
    Public UC_Konobar_TOUCH As UserControl_KONOBAR_TOUCH
    Public UC_Admin As UserControl_ADMINISTRATOR
    Public UC_Login As UserControl_LOGIN


    Public UC_Stol As UserControl_STOL

#End Region


    Public Sub New()


        Try

            InitializeComponent()


            ' Stores the thread that builds the form, which is the UI thread, in a shared
            ' variable.
            MainApplicationThread = Thread.CurrentThread


            Me.Text = str_frmMain_Caption


            UC_Konobar = New UserControl_KONOBAR_PC


            ' Each control is created hidden and added fill-docked, and none is made visible
            ' anywhere in this constructor.
            UC_Konobar.Visible = False
            Me.PanelMain.Controls.Add(UC_Konobar)
            UC_Konobar.Dock = DockStyle.Fill


            UC_Konobar.var_parentForm = Me


            UC_Admin = New UserControl_ADMINISTRATOR
            UC_Admin.Visible = False
            Me.PanelMain.Controls.Add(UC_Admin)
            UC_Admin.Dock = DockStyle.Fill



            UC_Konobar_TOUCH = New UserControl_KONOBAR_TOUCH
            UC_Konobar_TOUCH.Visible = False
            Me.PanelMain.Controls.Add(UC_Konobar_TOUCH)
            UC_Konobar_TOUCH.Dock = DockStyle.Fill



            UC_Stol = New UserControl_STOL
            UC_Stol.Visible = False
            Me.PanelMain.Controls.Add(UC_Stol)
            UC_Stol.Dock = DockStyle.Fill

            UC_Login = New UserControl_LOGIN
            UC_Login.Visible = False
            Me.PanelMain.Controls.Add(UC_Login)
            UC_Login.Dock = DockStyle.Fill


            UC_Admin.var_parentForm = Me
            UC_Login.var_parentForm = Me


            UC_Stol.var_parentForm = Me
            UC_Konobar_TOUCH.var_parentForm = Me


            'set defaults UCs
            UC_Stol.Visible = False
            ' This repeats the hidden state for every control except UC_Konobar, whose Visible was
            ' already set to False above.
            UC_Admin.Visible = False
            UC_Login.Visible = False
            UC_Konobar_TOUCH.Visible = False


            ' These label texts are blanked here; for BLAGAJNA the pred_racun labels are made
            ' visible further down.
            UC_Konobar.lbl_popust.Text = ""
            UC_Konobar.lbl_pred_racun_broj.Text = ""
            UC_Konobar.lbl_pred_racun_iznos.Text = ""

            UC_Konobar_TOUCH.lbl_pred_racun.Text = ""

            UC_Login.lbl_popust.Text = ""


            ' Each init runs only after all five controls exist, sit in PanelMain and have
            ' var_parentForm set.
            UC_Konobar.MAIN_INIT_____A_L_L()
            UC_Konobar_TOUCH.MAIN_INIT_____A_L_L()
            UC_Login.MAIN_INIT_____A_L_L()
            UC_Stol.MAIN_INIT_____A_L_L()
            UC_Admin.MAIN_INIT_____A_L_L()


            ' Calling the tick handler directly does its work once right away, so the first update
            ' does not wait for the timer interval.
            TimerTime_Tick(Nothing, Nothing)
            TimerTime.Enabled = True


            '***********************************************************************************
            'POLOG INIT------------------------------------------------------------------------


            If (varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA) Then
                ' An automatic amount of -1 or 0 skips the insert. Any other value, such as 50, is
                ' saved as the polog for the current working date, and Timer_AutoPolog is started.
                If Not (varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI = -1) And Not (varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI = 0) Then

                    '-------------------------------------------------------------
                    'ISPISATI POLOG AUTOMATSKI
                    '-------------------------------------------------------------

                    Dim var_RadniDan As Date
                    ' Rebuilding the date from the parts of Now drops the milliseconds before the
                    ' value is mapped to a working date.
                    var_RadniDan = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second))


                    Dim pr_DnevniPologItem_n As New cls_ser_DNEVNI_POLOG_Item

                    pr_DnevniPologItem_n.Nadnevak = var_RadniDan
                    pr_DnevniPologItem_n.Iznos = varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI

                    'save polog
                    var_DatabaseObject.DBase_Management_Insert_DNEVNI_POLOG(pr_DnevniPologItem_n)

                    'start autopolog for next day 
                    Timer_AutoPolog.Enabled = True
                End If
            End If

            'ispis polog JE NA POKRETANJU
            If (varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA) Then
                ' The stored polog for the working date is shown in a modal dialog, which holds up
                ' the constructor until it is closed; the dialog is disposed right after.
                If varConfig_RAD_OSNOVNO.varConfig_POLOG_INFO_NA_POKRETANJU = True Then

                    '-------------------------------------------------------------
                    'ISPISATI POLOG INFO
                    '-------------------------------------------------------------

                    '' get DNEVNI POLOG
                    '' show DNEVNI POLOG

                    Dim var_RadniDan As Date
                    var_RadniDan = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second))


                    Dim pr_DnevniPologItem As cls_ser_DNEVNI_POLOG_Item
                    pr_DnevniPologItem = var_DatabaseObject.DBase_Management_Get_DNEVNI_POLOG_BY_NADNEVAK(var_RadniDan)


                    Dim obj_frm_POLOG_INFO As New frm_Konobar_POLOG_INFO
                    obj_frm_POLOG_INFO.SetData(pr_DnevniPologItem)
                    obj_frm_POLOG_INFO.ShowDialog()
                    obj_frm_POLOG_INFO.Dispose()

                End If
            End If

            'POLOG INIT------------------------------------------------------------------------

            ' -======================================================================================================-
            ' POST MEMORY :: POST MEMORY :: POST MEMORY :: -======================================================================================================-
            ' POST MEMORY :: POST MEMORY :: POST MEMORY ::

            ' init memory objects 

            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then

                ' The working tables are initialised first, because the calls below pass
                ' mod_KONOBAR's article table and terrace object into the controls.
                mod_KONOBAR.modKonobar_INIT_ALL_WORKING_TABLES()

                Call memFrm_Artikli.SetData(mod_KONOBAR.var_DTable_ARTIKLI)

                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                    ' Touch article buttons are loaded only for the TOUCH program type.
                    Call UC_Konobar_TOUCH.Load_Touch_ARTIKLI()
                End If

                UC_Stol.INIT_Terase_Stolovi(mod_KONOBAR.var_TeraseStoloviObj)


                UC_Konobar_TOUCH.lbl_pred_racun.Visible = True


                UC_Konobar.lbl_pred_racun_broj_stat.Visible = True
                UC_Konobar.lbl_pred_racun_iznos_stat.Visible = True

                UC_Konobar.lbl_pred_racun_broj.Visible = True
                UC_Konobar.lbl_pred_racun_iznos.Visible = True


                UpdateDisplay_POPUST()


                'LOGIN BACKGROUND IMAGE
                '' random Login picture
                If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_POZADINSKA_SLIKA = True Then

                    ' A random background image goes with semi-transparent panels; without an
                    ' image the panels are made fully transparent.
                    Dim LoginBgImg As Image = mod_PUBLIC_FUNCTIONS.mod_public_Get_Random_Login_BackImage

                    UC_Login.ultra_panel_back.Appearance.ImageBackground = LoginBgImg
                    UC_Login.Display_GUI_PANELS_SEMI_TRANSPARENT()
                Else
                    UC_Login.ultra_panel_back.Appearance.ImageBackground = Nothing
                    UC_Login.Display_GUI_PANELS_TRANSPARENT()
                End If
            End If


            ' Status 2 runs the licence check once without enabling TimerLicence. Otherwise, only
            ' SEZONSKI and NAJAM licences get an immediate check plus the repeating timer, and
            ' other licence types get neither.
            If varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_ENUM = 2 Then
                '''' ako je licenca istekla

                TimerLicence_Tick(Nothing, Nothing)

            Else

                If varConfig_LICENCE_MAIN.var_LIC_TYPE_ENUM = Enum_Lic_Type.SEZONSKI Or varConfig_LICENCE_MAIN.var_LIC_TYPE_ENUM = Enum_Lic_Type.NAJAM Then
                    'sezona ili termin
                    TimerLicence_Tick(Nothing, Nothing)
                    TimerLicence.Enabled = True

                End If
            End If


            'CSV BACKUP
            If varConfig_CSV_BACKUP.CSV_Backup_AUTO = True Then
                ' The backup timer's state simply mirrors the CSV_Backup_AUTO flag.
                TimerBackup_CSV.Enabled = True
            Else
                TimerBackup_CSV.Enabled = False
            End If


        Catch ex As Exception
            ' Any failure while building the form shows the full exception, logs it under code
            ' 10304000, and then End stops the whole process, so the form never opens half-built.
            Dim pub_msg As New ZalnoNor.frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            pub_msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10304000" & vbNewLine & ex.ToString)
            End

        End Try

    End Sub

#Region "Display GUI code"


    ''' <summary>
    ''' Sets the form's colours and redraws the login, admin and table controls, then redraws only
    ''' the UC_Konobar variant that matches the program type.
    ''' </summary>
    Public Sub DisplayGUI()
        Try


            Me.BackColor = Color.Black
            Me.ForeColor = ObjSkin_UC.Labels_ForeColor_Main


            UC_Login.Display_GUI()
            UC_Admin.Display_GUI()
            UC_Stol.Display_GUI()

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UC_Konobar.Display_GUI()
            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                UC_Konobar_TOUCH.Display_GUI()
            Else

                ' For any program type other than PC or TOUCH, neither konobar control is redrawn,
                ' and the skin foreground set above is replaced by white.
                Me.BackColor = Color.Black
                Me.ForeColor = Color.White

            End If

        Catch ex As Exception
            ' Errors are logged and swallowed, so when one control's Display_GUI throws, the
            ' controls after it in the Try are left undrawn.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10304654646" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Form Events"

    Private Sub frm_PUBLIC_M_A_I_N_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try


            ' UDALJENI_PRISTUP and KNJIGOVODSTVO installs both go to the KONTROLNI_CENTAR start.
            ' They log with no konobar (ID -1, empty name) and admin ID 0, with the admin named
            ' after the install type. Every other type runs the main start.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.UDALJENI_PRISTUP Then
                mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Konobar_ID = -1
                mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Konobar_Name = ""
                mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Admin_ID = 0
                mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Admin_Name = "UDALJENI PRISTUP"

                Call UC_BPOS_START___KONTROLNI_CENTAR()


            ElseIf varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Konobar_ID = -1
                mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Konobar_Name = ""
                mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Admin_ID = 0
                mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Admin_Name = "KNJIGOVODSTVO"
                Call UC_BPOS_START___KONTROLNI_CENTAR()
            Else
                Call UC_BPOS_START___M_A_I_N()
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10304001" & vbNewLine & ex.ToString)
        End Try


    End Sub

    Private Sub frm_PUBLIC_M_A_I_N_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        Try
            Dim Screen_position As System.Drawing.Point
            Screen_position = Me.Location

            Dim csr_position As System.Drawing.Point

            ' A top-level form's Location is in screen coordinates, so a form at (200, 150) puts
            ' the cursor at (300, 250), 100 pixels right of and below its top-left corner.
            csr_position = New System.Drawing.Point(Screen_position.X + 100, Screen_position.Y + 100)
            System.Windows.Forms.Cursor.Position = csr_position

            ' Calling the API function that performs the click (left button down, left button up).
            mod_WIN_API.mouse_event(2, 0, 0, 0, 0)
            ' The synthetic click lands wherever the cursor now is, which is inside the form when
            ' the form is at least 100 pixels wide and tall.
            mod_WIN_API.mouse_event(4, 0, 0, 0, 0)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10307801" & vbNewLine & ex.ToString)
        End Try


    End Sub


    Private Sub frm_PUBLIC_M_A_I_N_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try


            ' Every close request is cancelled while var_ExitOK is not True, including the
            ' title-bar button and Alt+F4, so the form closes only after other code sets that
            ' flag.
            If Not var_ExitOK = True Then
                e.Cancel = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10304002" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region


End Class
