' Shows the state and settings of a server that the parent main form runs, and lets the user start
' or stop it through that parent, edit its settings, and gather debug text. The constructor styles
' the controls, blanks the labels, marks the server stopped and then fills in the configuration
' labels. The status label's text doubles as the server state: the settings and start/stop options
' compare it against the running and stopped strings. That text changes only through
' setDisplay_Server_CONNECTED and setDisplay_Server_DISCONNECTED. Each method catches its own
' exceptions and writes them to the error log with a distinct numeric code.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports Infragistics.Win.Misc

Public Class frm_Service_Pod_And_ANDROID_SERVER_Main


    '=======================GLOBALS FORM ================================\
    Private isFormShown As Boolean = False
    ''' <summary>
    ''' Starts False, so a new form shows debugging as off; only StartOption_DEBUG_MESSAGES flips
    ''' it, and InsertDebugText appends nothing while it is False.
    ''' </summary>
    Private var_debug_active As Boolean = False
    ''' <summary>
    ''' Target of the start and stop server calls; it is assigned after Display_GUI and ClearAllData
    ''' run, so those two must not use it.
    ''' </summary>
    Public parentfrm As frm_MAIN
    '=======================GLOBALS FORM ================================/

    Sub New(ByVal parfrm As frm_MAIN)

        ' Order matters here. ClearAllData blanks the debug and port labels, so they are filled
        ' only afterwards. setDisplay_Server_DISCONNECTED puts the stopped string into lbl_status,
        ' which the start/stop option needs in order to choose its start path.
        ' setDisplay_Server_CONFIG runs last to refill the port, address and auto-start labels.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            'GUI----------------
            Display_GUI()

            'Brise se pozadina ekrana i prazne sva polja.
            ClearAllData()

            'glavna forma
            parentfrm = parfrm


            ' Add any initialization after the InitializeComponent() call.
            setDisplay_Server_DISCONNECTED()

            ' var_debug_active still holds its initial False here, so this always takes the "no"
            ' branch at construction.
            If var_debug_active Then
                lbl_debug_yes_no.Text = str_DA
                lbl_debug_yes_no.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_debug_yes_no.Text = str_NE
                lbl_debug_yes_no.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            SetAllStaticStrings()

            ' The resize handler ignores sender and e, so passing Nothing lays the buttons out
            ' once before any real resize event arrives.
            Panel_Bottom_Buttons_Resize(Nothing, Nothing)

            setDisplay_Server_CONFIG()
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233440" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turning isFormShown on here is what lets InsertDebugText start writing to the debug box.
    ''' </summary>
    Private Sub frm_servis_bluepos_server_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            isFormShown = True

            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("452233441" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After this, InsertDebugText ignores incoming text until the form is loaded again.
    ''' </summary>
    Private Sub frm_servis_bluepos_server_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            isFormShown = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233442" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts that reach the same options as the buttons: F2 settings, F4 start/stop,
    ''' F6 debug toggle, F8 clear, Escape exit. F3, F5, F7 and F9 are listed only to be ignored, and
    ''' every other key falls through the Select with no effect.
    ''' </summary>
    Private Sub frm_servis_bluepos_server_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F2
                    StartOption_SETTINGS()
                Case Windows.Forms.Keys.F4
                    StartOption_START_STOP_SERVER()

                Case Windows.Forms.Keys.F6
                    StartOption_DEBUG_MESSAGES()

                Case Windows.Forms.Keys.F8
                    StartOption_CLEAR_MESSAGES()

                Case Windows.Forms.Keys.F10
                    memFrm_Calculator.ShowDialog()


                Case Windows.Forms.Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Windows.Forms.Keys.Escape
                    StartOption_EXIT()

                Case Windows.Forms.Keys.F3, Windows.Forms.Keys.F5, Windows.Forms.Keys.F7, Windows.Forms.Keys.F9
                    'Do nothing

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233443" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-------------------init------------------------------------\
    Public Sub ClearAllData()
        Try

            lbl_port_number.Text = ""
            lbl_server_address.Text = ""
            lbl_status.Text = ""

            lbl_appThreadsNr.Text = ""
            lbl_mainthread.Text = ""
            lbl_listenthread.Text = ""

            lbl_debug_yes_no.Text = ""


        Catch ex As Exception
            mod_log_ErrorFileWrite("452233444" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies caption texts from global string variables into the form, group boxes and buttons; it
    ''' does not touch the value labels.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmser_Caption

            lbl_headline.Text = str_frmser_Headline

            lbl_stat_1.Text = str_frmser_lblStat1
            lbl_stat_2.Text = str_frmser_lblStat2
            lbl_stat_3.Text = str_frmser_lblStat3
            lbl_stat_4.Text = str_frmser_lblStat4
            lbl_stat_5.Text = str_frmser_lblStat5
            lbl_stat_6.Text = str_frmser_lblStat6
            lbl_stat_7.Text = str_frmser_lblStat7
            lbl_stat_8.Text = str_frmser_lblStat8

            UltraButton_Settings.Text = str_frmser_btn_Settings
            UltraButton_StartStop_Server.Text = str_frmser_btn_StartStop_Server
            UltraButton_ClearMessages.Text = str_frmser_btn_ClearMessages
            UltraButton_DebugMessages.Text = str_frmser_btn_DebugMessages

            groupBox_connection.Text = str_frmser_gb_connection
            groupBox_threads.Text = str_frmser_gb_threads
            groupBox_debug.Text = str_frmser_gb_debug

            lbl_F_opt.Text = str_frmser_Foptions
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233445" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            'Forma
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Labele
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)

            SET_GUI_FORMS_LABEL_MAIN(lbl_port_number)
            SET_GUI_FORMS_LABEL_MAIN(lbl_server_address)
            SET_GUI_FORMS_LABEL_MAIN(lbl_status)
            SET_GUI_FORMS_LABEL_MAIN(lbl_auto_start)

            SET_GUI_FORMS_LABEL_MAIN(lbl_appThreadsNr)
            SET_GUI_FORMS_LABEL_MAIN(lbl_mainthread)
            SET_GUI_FORMS_LABEL_MAIN(lbl_listenthread)
            SET_GUI_FORMS_LABEL_MAIN(lbl_debug_yes_no)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt)

            'Group Boxes
            SET_GUI_FORMS_GROUPBOX(groupBox_connection)
            SET_GUI_FORMS_GROUPBOX(groupBox_threads)
            SET_GUI_FORMS_GROUPBOX(groupBox_debug)

            'TEXT BOXES
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_debug)

            'Buttons
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Settings)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_StartStop_Server)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_ClearMessages)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DebugMessages)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            'DOLE PANEL AKO JE NA PC-u ne prikazuje se
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Bottom_Buttons.Visible = False

                UltraButton_StartStop_Server.Visible = False
                UltraButton_ClearMessages.Visible = False
                UltraButton_DebugMessages.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_opt.Visible = True

            Else
                Panel_Bottom_Buttons.Visible = True

                UltraButton_StartStop_Server.Visible = True
                UltraButton_ClearMessages.Visible = True
                UltraButton_DebugMessages.Visible = True
                UltraButton_Cancel.Visible = True
                lbl_F_opt.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("452233446" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_StartStop_Server.Click, _
                                                                                                         UltraButton_ClearMessages.Click, _
                                                                                                         UltraButton_DebugMessages.Click, _
                                                                                                         UltraButton_Cancel.Click, _
                                                                                                         UltraButton_Settings.Click
        Try
            ' Dispatch is by the control's Name string with no Case Else, so renaming a button in
            ' the designer silently disconnects it here.
            Dim ButtonObj As UltraButton = CType(sender, UltraButton)
            Select Case ButtonObj.Name

                Case "UltraButton_Settings"
                    StartOption_SETTINGS()
                Case "UltraButton_StartStop_Server"
                    StartOption_START_STOP_SERVER()
                Case "UltraButton_ClearMessages"
                    StartOption_CLEAR_MESSAGES()
                Case "UltraButton_DebugMessages"
                    StartOption_DEBUG_MESSAGES()
                Case "UltraButton_Cancel"
                    StartOption_EXIT()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233448" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Divides the panel width into five equal buttons separated by var_RazmakIzmedjuBotuna. For a
    ''' width of 1000 and a gap of 5, (1000 - 4*5) / 5 = 196. That places the buttons at X = 0, 201,
    ''' 402, 603 and 804, and Cancel gets 1000 - 804 = 196.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        'BUTTON TOOLBAR
        Try
            Dim var_brojbotuna As Int32 = 5

            Dim var_povrsinaBotuna_Ukupno As Int32 = Panel_Bottom_Buttons.Width
            ' CInt rounds the quotient. For a width of 1003 and a gap of 5, 983 / 5 = 196.6
            ' becomes 197.
            Dim var_povrsinaPojedinogBotuna As Int32 = CInt((var_povrsinaBotuna_Ukupno - ((var_brojbotuna - 1) * var_RazmakIzmedjuBotuna)) / var_brojbotuna)

            'Velicina
            UltraButton_Settings.Width = var_povrsinaPojedinogBotuna
            UltraButton_ClearMessages.Width = var_povrsinaPojedinogBotuna
            UltraButton_DebugMessages.Width = var_povrsinaPojedinogBotuna
            UltraButton_StartStop_Server.Width = var_povrsinaPojedinogBotuna
            UltraButton_Cancel.Width = var_povrsinaPojedinogBotuna

            'Pozicija
            UltraButton_StartStop_Server.Location = New System.Drawing.Point(0, UltraButton_StartStop_Server.Location.Y)
            UltraButton_Settings.Location = New System.Drawing.Point(var_povrsinaPojedinogBotuna + var_RazmakIzmedjuBotuna, UltraButton_Settings.Location.Y)
            UltraButton_ClearMessages.Location = New System.Drawing.Point((2 * var_povrsinaPojedinogBotuna) + (2 * var_RazmakIzmedjuBotuna), UltraButton_DebugMessages.Location.Y)
            UltraButton_DebugMessages.Location = New System.Drawing.Point((3 * var_povrsinaPojedinogBotuna) + (3 * var_RazmakIzmedjuBotuna), UltraButton_StartStop_Server.Location.Y)

            UltraButton_Cancel.Location = New System.Drawing.Point((4 * var_povrsinaPojedinogBotuna) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Cancel takes whatever width is left so the row ends exactly at the panel's right
            ' edge. In the 1003 example it starts at 4*197 + 4*5 = 808 and gets 1003 - 808 = 195,
            ' absorbing the rounding.
            UltraButton_Cancel.Width = var_povrsinaBotuna_Ukupno - (UltraButton_Cancel.Location.X)
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233449" & vbNewLine & ex.ToString)
        End Try
    End Sub



    '-------------------------start stop options---------------------------------------------\
    Public Sub StartOption_SETTINGS()
        Try
            ' While the status label shows the running string, the configuration may not be
            ' changed and only an error box appears.
            If (lbl_status.Text = str_frmser_status_RUNNING) Then
                'NECE DOZVOLITI PROMENU KONFIGURACIJE DOKLE SERVER RADI
                Dim frm_Service_Pod_And_ANDROID_SERVER_ERROR As New frm_Pub_MESSAGEBOX(str_frmser_msg_SettingsNotAlowed, Enum_MessageBox.MSG_ERROR)
                frm_Service_Pod_And_ANDROID_SERVER_ERROR.ShowDialog()

            Else
                Dim frm_Service_Pod_And_ANDROID_SERVER_SETTINGS As New frm_Service_Pod_And_ANDROID_SERVER_Settings

                ' The dialog gets the current global server configuration. On OK the labels are
                ' re-read from that same global, so they show whatever the dialog left there.
                frm_Service_Pod_And_ANDROID_SERVER_SETTINGS.InitCurrentConfig(varConfig_BLUEPOS_SERVER)
                frm_Service_Pod_And_ANDROID_SERVER_SETTINGS.ShowDialog()
                If frm_Service_Pod_And_ANDROID_SERVER_SETTINGS.DialogResult = Windows.Forms.DialogResult.OK Then
                    'Kada vrati OK onda je bilo promene konfiguracije
                    setDisplay_Server_CONFIG()
                End If


            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233450" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'Tipka F4
    Public Sub StartOption_START_STOP_SERVER()
        Try
            ' Any status text other than the exact stopped string, including an empty one, takes
            ' the stop path in the Else branch.
            If (lbl_status.Text = str_frmser_status_STOPPED) Then

                'Pokreni serverske opcije
                Try
                    Dim frm_Service_Pod_And_ANDROID_SERVER_INFO As New frm_Pub_MESSAGEBOX(str_frmser_msg_StartServer, Enum_MessageBox.MSG_QUESTION)
                    frm_Service_Pod_And_ANDROID_SERVER_INFO.ShowDialog()

                    If (frm_Service_Pod_And_ANDROID_SERVER_INFO.DialogResult = Windows.Forms.DialogResult.OK) Then
                        ' Repaints the form so the closed question box is cleared before the
                        ' possibly slow call into the parent form.
                        Me.Refresh()
                        ' This method never changes lbl_status itself; the label keeps its stopped
                        ' text until setDisplay_Server_CONNECTED is called.
                        parentfrm.MAIN_START_SERVER()
                    End If

                Catch ex As Exception ' Error u TRY Bloku pokretanja servera
                    ' Any exception raised while starting is shown to the user as the
                    ' incorrect-port message, and it is not written to the error log.
                    Dim frm_errror As New frm_Pub_MESSAGEBOX(str_frmser_msg_IncorrectPort, Enum_MessageBox.MSG_ERROR)
                    frm_errror.ShowDialog()

                End Try


            Else

                Dim frm_Service_Pod_And_ANDROID_SERVER_INFO As New frm_Pub_MESSAGEBOX(str_frmser_msg_StopServer, Enum_MessageBox.MSG_QUESTION)
                frm_Service_Pod_And_ANDROID_SERVER_INFO.ShowDialog()

                If (frm_Service_Pod_And_ANDROID_SERVER_INFO.DialogResult = Windows.Forms.DialogResult.OK) Then

                    Me.Refresh()
                    ' As with starting, the status label is left unchanged here until
                    ' setDisplay_Server_DISCONNECTED is called.
                    parentfrm.MAIN_STOP_SERVER()
                End If

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("452233451" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'Tipka F6
    Public Sub StartOption_DEBUG_MESSAGES()
        Try
            ' Toggles debug output and mirrors it on the label as yes in the OK colour or no in
            ' the error colour. Text dropped while off is not recovered.
            If var_debug_active = False Then
                var_debug_active = True
                lbl_debug_yes_no.Text = str_DA
                lbl_debug_yes_no.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                var_debug_active = False
                lbl_debug_yes_no.Text = str_NE
                lbl_debug_yes_no.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233452" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'Tipka F8
    Public Sub StartOption_CLEAR_MESSAGES()
        Try
            ' An empty debug box needs no confirmation, so the question is skipped.
            If txt_debug.Text = "" Then
                Exit Sub
            End If
            Dim frm_Service_Pod_And_ANDROID_SERVER_INFO As New frm_Pub_MESSAGEBOX(str_frmser_msg_ClearDebug, Enum_MessageBox.MSG_QUESTION)
            frm_Service_Pod_And_ANDROID_SERVER_INFO.ShowDialog()

            If (frm_Service_Pod_And_ANDROID_SERVER_INFO.DialogResult = Windows.Forms.DialogResult.OK) Then
                Me.Refresh()
                txt_debug.Clear()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233453" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'Tipka Ecs
    Public Sub StartOption_EXIT()
        Try
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233454" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------/


    '-------------------army threads update----------------------------------\
    Public Sub InsertDebugText(ByVal InText As String)
        Try
            ' Both flags must be set; text arriving while the form is hidden or debugging is off
            ' is discarded. Each piece of text is added as its own line.
            If (isFormShown And var_debug_active) Then
                txt_debug.AppendText(InText + vbNewLine)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233455" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub UpdateThreadsInfo(ByVal TotalThreadsNr As Integer, ByVal MainThread_ID As Int32, ByVal ServerThread_ID As Int32)
        Try
            lbl_appThreadsNr.Text = CStr(TotalThreadsNr)
            lbl_mainthread.Text = CStr(MainThread_ID)


            ' -1 means no listening thread, which blanks the label instead of showing -1.
            If Not ServerThread_ID = -1 Then
                lbl_listenthread.Text = CStr(ServerThread_ID)
            Else
                lbl_listenthread.Text = ""
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("452233456" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------/

    '-------------------------Server Setup---------------------------------------------------------\
    Public Sub setDisplay_Server_DISCONNECTED()
        Try
            ' The stopped string written here is exactly what StartOption_START_STOP_SERVER
            ' compares against to offer starting.
            lbl_status.Text = str_frmser_status_STOPPED
            lbl_status.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            ' A stopped server has no listening thread, so its ID is cleared along with the
            ' status.
            lbl_listenthread.Text = ""
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233457" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub setDisplay_Server_CONNECTED()
        Try
            ' Once this string is shown, StartOption_SETTINGS refuses to open settings and F4
            ' offers to stop the server.
            lbl_status.Text = str_frmser_status_RUNNING
            lbl_status.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("452233458" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub setDisplay_Server_CONFIG()
        Try
            'BluePOS server information
            lbl_port_number.Text = CStr(varConfig_BLUEPOS_SERVER.var_ServerPort)
            lbl_server_address.Text = varConfig_BLUEPOS_SERVER.var_ServerAddress


            ' The auto-start flag is shown as yes or no, using the same OK and error colours as
            ' the debug label.
            If varConfig_BLUEPOS_SERVER.var_ServerAutoStart Then
                lbl_auto_start.Text = str_DA
                lbl_auto_start.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_auto_start.Text = str_NE
                lbl_auto_start.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("452233459" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------/
End Class
