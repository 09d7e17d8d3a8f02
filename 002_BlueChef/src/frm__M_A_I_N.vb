' The main window shows open orders as panels in a scrollable flow panel and reloads them on a
' timer. Timer_Update_Tick guards against overlapping loads and starts bw_update. bw_update_DoWork
' fills var_update_DataTable or var_update_ERROR off the UI thread. bw_update_RunWorkerCompleted
' then rebuilds the shared mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI, swaps its panel_MASTER into
' My_FlowLayoutPanel and fills the counter labels. The bottom button row opens dialogs, slides the
' panel sideways, loads demo data or forces a refresh, and while any dialog is open
' Var_Flag_IS_SOME_DIALOG_SHOWED stops the timer from starting a load.
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Public Class frm__M_A_I_N

    '################################################################################################

    ' variables
    Public Var_Flag_IS_SOME_DIALOG_SHOWED As Boolean = False ' ako bilo koji dialog se prikaze, onda se Timer_update iskljucuje! prilikom pritiska na refresh nadolje u donjem left, da ne bude overlap

    ' mjeri razmake, koje treba dodati, ako se pomice punom duzinom
    Dim var_Point_MOUSE_DOWN As Point

    ' UPDATE IS ACTIVE FLAG
    Private var_update_IS_ACTIVE As Boolean
    ''' <summary>
    ''' An empty string means the last background load succeeded. Timer_Update_Tick resets it to ""
    ''' before each run, bw_update_DoWork writes the exception message into it, and the completion
    ''' handler both shows it and branches on it.
    ''' </summary>
    Private var_update_ERROR As String
    ''' <summary>
    ''' Written on the worker thread and read only in bw_update_RunWorkerCompleted, which runs after
    ''' DoWork has returned, so the two never touch it at the same time.
    ''' </summary>
    Private var_update_DataTable As DataTable

    '################################################################################################

    ' FORM LOAD
    Public Sub New()
        ' InitializeComponent has to come first because every later step touches designer-created
        ' controls. Display_GUI styles the labels before SetAllStaticStrings and Counters_Reset
        ' give them text, so the window opens with "-" in every counter until the first load or
        ' demo fills them.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            ' create GUI display and position
            Display_GUI()

            ' SET ALL STATIC STRINGS
            SetAllStaticStrings()

            ' reset counters
            Counters_Reset()

            ' postavi datum i vrijeme
            lbl_date.Text = Now.ToString("dd.MM.yyyy")
            lbl_time.Text = Now.ToString("HH:mm:ss")

            ' TimerTime only refreshes the date and time labels; the order reload belongs to the
            ' separate Timer_Update, which this constructor does not touch.
            TimerTime.Enabled = True

            ' setup search panel
            panel_back.Dock = DockStyle.Fill
            ' The flow panel fills its parent so that its own Resize handler sees the real size
            ' and relays out the orders; AutoScroll supplies the scroll range that the slide
            ' buttons and mouse dragging move through.
            My_FlowLayoutPanel.Dock = DockStyle.Fill
            My_FlowLayoutPanel.AutoScroll = True
        Catch ex As Exception
            ' Errors are written to the log with a code of their own and then shown in the modal
            ' message box; the same log-then-show pattern repeats in most methods below, each with
            ' a different code.
            mod_LOG.mod_log_ErrorFileWrite("1416000" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Runs for every close request, including the Me.Close call in StartOptions_EXIT. Only an OK
    ''' answer in the question box lets the form close; any other dialog result sets e.Cancel and
    ''' the window stays open.
    ''' </summary>
    Private Sub frm_MAIN_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Try
            Dim MSGBOX_MSG_QUESTION As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_MsgBox_Ask_IZLAZ_IZ_BLUE_CHEF_PROGRAMA, mod_ENUMS.Enum_MessageBox.MSG_QUESTION)
            MSGBOX_MSG_QUESTION.ShowDialog()

            If MSGBOX_MSG_QUESTION.DialogResult <> Windows.Forms.DialogResult.OK Then
                e.Cancel = True
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416001" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    '################################################################################################

    ' Language for buttons, static strings....
    Public Sub SetAllStaticStrings()
        ' Only fixed captions are set here; the counter value labels beside them are written by
        ' Counters_Reset and by the two load routines.
        Try
            ' FORM TEXT
            Me.Text = "Blue Chef"

            lbl_dorlavio1.Text = mod_LANGUAGE.var_frm_about_string_company_name
            lbl_dorlavio2.Text = mod_LANGUAGE.var_frm_about_string_company_web

            ' LABELS STATIC
            lbl_stat_ukupno.Text = mod_LANGUAGE.str_UKUPNO
            lbl_stat_gotovo.Text = mod_LANGUAGE.str_GOTOVO
            lbl_stat_cekanje.Text = mod_LANGUAGE.str_CEKANJE
            lbl_stat_azurirano.Text = mod_LANGUAGE.str_AZURIRANO

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416002" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' RESETIRAJ SVE COUNTERE
    Public Sub Counters_Reset()
        Try
            ' "-" marks a counter with no data yet. These labels are overwritten with the counts
            ' from PubVar_NARUDZBE_ALL_GUI after each successful load or accepted demo.
            lbl_items_ukupno.Text = "-"
            lbl_narudzbe_ukupno.Text = "-"

            lbl_items_gotovo.Text = "-"
            lbl_narudzbe_gotovo.Text = "-"

            lbl_items_cekanje.Text = "-"
            lbl_narudzbe_cekanje.Text = "-"

            ' Both update labels are rewritten by bw_update_RunWorkerCompleted on every load
            ' attempt, successful or not, but not by the demo path.
            lbl_update_time.Text = "-"
            lbl_update_error.Text = "-"

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416003" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' ON RESIZE BUTTONS put them in center equally
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panel_buttons.Resize
        ' Lays the ten buttons out in one row with a gap of razmak before, between and after them.
        ' VB's "/" yields a Double that is rounded when stored in the Integer btn_left. Example: a
        ' 1000 px panel gives (1000 - 11 * 6) / 10 = 93.4, so btn_left = 93, btn_slide_left starts
        ' at 93 + 12 = 105 and btn_exit at 9 * 93 + 60 = 897. Btn_count must stay equal to the
        ' number of buttons placed below or the row no longer fits.
        Try
            ' BUTTON SIZE AND PLACEMENT
            Dim Btn_count As Integer = 10
            Dim panel_left_width As Integer = panel_buttons.Width
            Dim panel_left_height As Integer = panel_buttons.Height
            Dim razmak As Integer = 6
            Dim btn_top As Integer = 4
            Dim btn_left As Integer

            ' IZRACUNAJ NOVU SIRINU BUTTONA
            btn_left = (panel_left_width - ((Btn_count + 1) * razmak)) / Btn_count

            btn_slide_first.Width = btn_left
            btn_slide_left.Width = btn_left
            btn_slide_right.Width = btn_left
            btn_slide_last.Width = btn_left
            btn_demo.Width = btn_left

            btn_sve_narudzbe.Width = btn_left
            btn_refresh.Width = btn_left
            btn_settings.Width = btn_left
            btn_info.Width = btn_left
            btn_exit.Width = btn_left

            btn_slide_first.Location = New Point(razmak, btn_top)
            btn_slide_left.Location = New Point(btn_left + (2 * razmak), btn_top)
            btn_slide_right.Location = New Point((2 * btn_left) + (3 * razmak), btn_top)
            btn_slide_last.Location = New Point((3 * btn_left) + (4 * razmak), btn_top)
            btn_demo.Location = New Point((4 * btn_left) + (5 * razmak), btn_top)

            btn_sve_narudzbe.Location = New Point((5 * btn_left) + (6 * razmak), btn_top)
            btn_refresh.Location = New Point((6 * btn_left) + (7 * razmak), btn_top)
            btn_settings.Location = New Point((7 * btn_left) + (8 * razmak), btn_top)
            btn_info.Location = New Point((8 * btn_left) + (9 * razmak), btn_top)
            btn_exit.Location = New Point((9 * btn_left) + (10 * razmak), btn_top)

            ' btn_exit takes whatever width the rounding left over, so the row always ends razmak
            ' from the right edge; in the 1000 px example it becomes 1000 - 897 - 6 = 97 instead
            ' of 93.
            btn_exit.Width = panel_left_width - btn_exit.Location.X - razmak
        Catch ex As Exception
            ' Only logged, with no message box, so a layout failure during window sizing does not
            ' pop a dialog on every Resize event.
            mod_LOG.mod_log_ErrorFileWrite("1416004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'postavi vrijeme
    Private Sub TimerTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTime.Tick
        Try
            ' Same formats as the constructor, so the labels look the same from the first moment.
            lbl_date.Text = Now.ToString("dd.MM.yyyy")
            lbl_time.Text = Now.ToString("HH:mm:ss")
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416005" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' ON THIS RESIZE REDISPLAY ALL NARUDZBA
    Private Sub My_FlowLayoutPanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles My_FlowLayoutPanel.Resize
        ' Does nothing until a load or demo has created PubVar_NARUDZBE_ALL_GUI; after that, every
        ' resize of the flow panel recomputes the column width and relays out all order panels.
        Try
            If mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI IsNot Nothing Then
                ' turn OFF THIS CONTROL VISIBILITY
                My_FlowLayoutPanel.SuspendLayout()
                ' Hiding and suspending the panel while the order panels are resized avoids
                ' repainting each one in turn. Both are undone at the end of the Try and again in
                ' the Catch, so an exception never leaves the panel hidden.
                My_FlowLayoutPanel.Visible = False

                ' IF POSTAVKE ARE EMPTY THEN PUT IN DEFAULT
                If mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN = 0 Then mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN = 3

                ' get new width
                Dim contStaticWidth As Integer = (My_FlowLayoutPanel.Width - ((mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN + 1) * mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK)) / mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN

                ' Column width = (panel width - (columns + 1) * gap) / columns. A column count of
                ' 0 is first replaced by 3 and written back into varConfig_SETTINGS, so the
                ' division can never be by zero. Example: width 1200, gap 10, 3 columns gives
                ' (1200 - 40) / 3 = 386.67, stored as 387. The height passed is the panel height
                ' less 10.
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Redisplay_ALL_NARUDZBA(contStaticWidth, My_FlowLayoutPanel.Height - 10)

                ' REPOSITION ON BEGINING OF SCROLLER
                My_FlowLayoutPanel.AutoScrollPosition = New Point(My_FlowLayoutPanel.HorizontalScroll.Minimum, My_FlowLayoutPanel.VerticalScroll.Value)

                ' turn ON THIS CONTROL VISIBILITY
                My_FlowLayoutPanel.ResumeLayout()
                My_FlowLayoutPanel.Visible = True
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416006" & vbNewLine & ex.ToString)
            My_FlowLayoutPanel.ResumeLayout()
            My_FlowLayoutPanel.Visible = True

            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

#Region " DISPLAY DEMO BUTTON IF DEMO "
    ' DISPLAY DEMO BUTTON IF DEMO
    Public Sub Set_DEMO_BUTTON_VISIBLE()
        Try
            ' The button simply mirrors PubVar_IS_DEMO at the moment of the call, so this has to
            ' be called again whenever that flag changes.
            If mod_VARIABLES.PubVar_IS_DEMO Then
                btn_demo.Visible = True
            Else
                btn_demo.Visible = False
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " GUI "
    ' DISPLAY GUI
    Public Sub Display_GUI()
        Try
            ' The shared SET_GUI_MAIN_* helpers are applied per control group. The update labels
            ' start in the OK style, except lbl_update_error. bw_update_RunWorkerCompleted later
            ' switches lbl_stat_azurirano and lbl_update_time between the OK and ERROR styles.
            Me.BackColor = Color.Black

            ' LABEL COUNT
            SET_GUI_MAIN_LABEL_COUNT_UKUPNO(lbl_stat_ukupno)
            SET_GUI_MAIN_LABEL_COUNT_UKUPNO(lbl_items_ukupno)
            SET_GUI_MAIN_LABEL_COUNT_UKUPNO(lbl_narudzbe_ukupno)

            SET_GUI_MAIN_LABEL_COUNT_GOTOVO(lbl_stat_gotovo)
            SET_GUI_MAIN_LABEL_COUNT_GOTOVO(lbl_items_gotovo)
            SET_GUI_MAIN_LABEL_COUNT_GOTOVO(lbl_narudzbe_gotovo)

            SET_GUI_MAIN_LABEL_COUNT_CEKANJE(lbl_stat_cekanje)
            SET_GUI_MAIN_LABEL_COUNT_CEKANJE(lbl_items_cekanje)
            SET_GUI_MAIN_LABEL_COUNT_CEKANJE(lbl_narudzbe_cekanje)

            SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_OK(lbl_stat_azurirano)
            SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_OK(lbl_update_time)
            SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_ERROR(lbl_update_error)

            ' DATE AND TIME
            SET_GUI_MAIN_LABEL_DATE_TIME(lbl_date)
            SET_GUI_MAIN_LABEL_DATE_TIME(lbl_time)

            ' DORLAVIO
            SET_GUI_MAIN_LABEL_DORLAVIO(lbl_dorlavio1)
            SET_GUI_MAIN_LABEL_DORLAVIO(lbl_dorlavio2)

            ' FLOW LAYOUT PANEL
            SET_GUI_MAIN_PANEL_FLOW_LAYOUT(My_FlowLayoutPanel)

            ' BACKGROUND FOR FLOW LAYOUT PANEL
            SET_GUI_MAIN_PANEL_BACKGROUND_FOR_FLOW_LAYOUT(panel_flow_background)

            ' PANELS
            SET_GUI_MAIN_PANEL(panel_back)
            SET_GUI_MAIN_PANEL(panel_left)
            SET_GUI_MAIN_PANEL(panel_buttons)

            ' BUTTONS : DONJA SEKCIJA
            ' BUTTONS SLIDE
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_slide_first)
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_slide_left)
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_slide_right)
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_slide_last)

            ' BUTTONS MAIN
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_demo)
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_sve_narudzbe)
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_refresh)
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_info)
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_settings)
            SET_GUI_MAIN_ULTRA_BUTTONS(btn_exit)

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416008" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " MOUSE CONTROL (for NARUDZBE) "

    ' SLIDE FLOW LAYOUT PANEL WITH MOUSE
    Private Sub My_FlowLayoutPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles My_FlowLayoutPanel.MouseDown
        Try
            ' Only the left button starts a drag. The point comes from Control.MousePosition in
            ' screen coordinates and is converted into My_FlowLayoutPanel's client space, so it is
            ' the same whether the flow panel or one of its nested children raised the event.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                var_Point_MOUSE_DOWN = My_FlowLayoutPanel.PointToClient(Windows.Forms.Control.MousePosition)
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub My_FlowLayoutPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles My_FlowLayoutPanel.MouseMove
        Try
            ' While the left button is held, each MouseMove scrolls by exactly
            ' Cnfg_NARUDZBA_ALL_SLIDE_INDEX per axis in the direction that makes the content
            ' follow the mouse, however far the mouse travelled since the last event.
            Dim mouse_POINT As Point

            ' check the mouse click
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' A move event at the same position as the reference point changes nothing and
                ' leaves the reference point as it is.
                If var_Point_MOUSE_DOWN.X = My_FlowLayoutPanel.PointToClient(Windows.Forms.Control.MousePosition).X AndAlso var_Point_MOUSE_DOWN.Y = My_FlowLayoutPanel.PointToClient(Windows.Forms.Control.MousePosition).Y Then Exit Sub ' ignore if just a click

                ' WinForms reads AutoScrollPosition back as negative offsets but expects positive
                ' ones when it is set, which is why every branch below takes Math.Abs before
                ' adding or subtracting the step.
                mouse_POINT = My_FlowLayoutPanel.AutoScrollPosition

                ' get values from the mouse button
                If var_Point_MOUSE_DOWN.Y < My_FlowLayoutPanel.PointToClient(Windows.Forms.Control.MousePosition).Y Then
                    ' move down
                    mouse_POINT.Y = Math.Abs(mouse_POINT.Y) - mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_SLIDE_INDEX
                ElseIf var_Point_MOUSE_DOWN.Y > My_FlowLayoutPanel.PointToClient(Windows.Forms.Control.MousePosition).Y Then
                    ' move up
                    mouse_POINT.Y = Math.Abs(mouse_POINT.Y) + mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_SLIDE_INDEX
                Else
                    ' Equal Y keeps the current vertical offset, only turned positive. Example:
                    ' AutoScrollPosition (-200, -50), slide index 20, mouse moved right and down:
                    ' X becomes 200 - 20 = 180 and Y becomes 50 - 20 = 30, so the view moves
                    ' toward the start.
                    mouse_POINT.Y = Math.Abs(mouse_POINT.Y)
                End If

                ' get values from the mouse button
                If var_Point_MOUSE_DOWN.X < My_FlowLayoutPanel.PointToClient(Windows.Forms.Control.MousePosition).X Then
                    ' move down
                    mouse_POINT.X = Math.Abs(mouse_POINT.X) - mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_SLIDE_INDEX
                ElseIf var_Point_MOUSE_DOWN.X > My_FlowLayoutPanel.PointToClient(Windows.Forms.Control.MousePosition).X Then
                    ' move up
                    mouse_POINT.X = Math.Abs(mouse_POINT.X) + mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_SLIDE_INDEX
                Else
                    ' The X axis follows the same rule as Y, with the step taken from the same
                    ' Cnfg_NARUDZBA_ALL_SLIDE_INDEX setting.
                    mouse_POINT.X = Math.Abs(mouse_POINT.X)
                End If

                ' set MOUSE
                My_FlowLayoutPanel.AutoScrollPosition = mouse_POINT
                ' Resetting the reference point after each step gives steady step-by-step
                ' scrolling instead of comparing every later event against the original press.
                var_Point_MOUSE_DOWN = My_FlowLayoutPanel.PointToClient(Windows.Forms.Control.MousePosition)
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' MOUSE CONTROL FOR FLOW LAYOUT PANEL
    Public Sub My_FlowLayoutPanel_Child_ADD_HANDLERS(ByVal in_Control As Control) ' RECURSIVE
        ' Walks the whole control tree under in_Control depth first and hooks every descendant's
        ' MouseDown and MouseMove to the flow panel handlers. This lets dragging start anywhere
        ' over an order panel, not only on the flow panel's empty background.
        Try
            For Each controlCurrent As Control In in_Control.Controls
                ' add handlers
                AddHandler controlCurrent.MouseDown, AddressOf My_FlowLayoutPanel_MouseDown
                AddHandler controlCurrent.MouseMove, AddressOf My_FlowLayoutPanel_MouseMove

                If controlCurrent.HasChildren Then
                    My_FlowLayoutPanel_Child_ADD_HANDLERS(controlCurrent)
                End If
            Next controlCurrent


        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub My_FlowLayoutPanel_Child_REMOVE_HANDLERS(ByVal in_Control As Control) ' RECURSIVE
        ' Walks the same tree as the add routine. RemoveHandler with the same AddressOf targets
        ' detaches what My_FlowLayoutPanel_Child_ADD_HANDLERS attached, and does nothing for a
        ' control without those handlers.
        Try
            For Each controlCurrent As Control In in_Control.Controls
                ' remove handlers
                RemoveHandler controlCurrent.MouseDown, AddressOf My_FlowLayoutPanel_MouseDown
                RemoveHandler controlCurrent.MouseMove, AddressOf My_FlowLayoutPanel_MouseMove

                If controlCurrent.HasChildren Then
                    My_FlowLayoutPanel_Child_REMOVE_HANDLERS(controlCurrent)
                End If
            Next controlCurrent


        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416012" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " BACKGROUND WORKER FOR UPDATE "

    ' BG WORKER DO WORK
    Sub bw_update_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bw_update.DoWork
        ' Runs on a worker thread and touches no controls. It builds the connection string from
        ' the current settings, queries through cls_DB and leaves the DataTable in
        ' var_update_DataTable. Any exception becomes a message in var_update_ERROR instead of
        ' escaping the worker.
        Try
            Dim Pub_string_sql_connection As String = mod_PUBLIC.mod_public_Get_SQL_CONNECTION_STRING(mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_HOST, mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_DATABASE, mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_USER, mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_PSWD)

            ' DATABASE CONNECTION
            Dim DB As New cls_DB(Pub_string_sql_connection)

            var_update_DataTable = DB.DBase_Get_OTVORENI_RACUNI_ZAGLAVLJE_STAVKE()
        Catch ex As Exception
            var_update_ERROR = ex.Message
        End Try
    End Sub

    ' BG WORKER RUN WORKER COMPLETED
    Sub bw_update_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bw_update.RunWorkerCompleted
        Try
            ' Runs on the UI thread once DoWork has returned. Clearing var_update_IS_ACTIVE first
            ' lets the next Timer_Update tick start a new load.
            var_update_IS_ACTIVE = False

            ' SET LABELS
            lbl_update_error.Text = var_update_ERROR
            ' The time is stamped on every attempt; after a success the empty error message also
            ' clears the error label.
            lbl_update_time.Text = Now.ToString("HH:mm:ss")

            ' A failed load keeps the previous order panels and counters on screen and only
            ' switches the two update labels to the error style.
            If var_update_ERROR = "" Then
                ' IF NO ERROR THEN LETS UPDATE
                ' GET OUR ORDERS

                ' turn OFF THIS CONTROL VISIBILITY
                My_FlowLayoutPanel.SuspendLayout()
                My_FlowLayoutPanel.Visible = False

                ' IF POSTAVKE ARE EMPTY THEN PUT IN DEFAULT
                If mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN = 0 Then mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN = 3

                ' GET NEW WIDTH
                Dim contStaticWidth As Integer = (My_FlowLayoutPanel.Width - ((mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN + 1) * mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK)) / mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN

                ' DELETE ALL NARUDZBA FROM FLOW LAYOUT
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI = New cls_NARUDZBE_ALL_GUI
                ' A fresh cls_NARUDZBE_ALL_GUI replaces the shared instance, so the resize handler
                ' and the order list dialog read the new data from here on. INIT_ALL gets the
                ' loaded table before the order panels are put into panel_MASTER.
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.INIT_ALL(var_update_DataTable)

                ' add narudzba to back panel
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Add_NARUDZBA_PANEL_Into_MASTER_PANEL()

                ' ADD BACK BITREQ NARUDZBA PANEL
                For i As Integer = My_FlowLayoutPanel.Controls.Count - 1 To 0 Step -1
                    ' Old controls are disposed from the back, because disposing a child also
                    ' removes it from Controls and a forward loop would skip every second one;
                    ' Clear then empties whatever is left.
                    My_FlowLayoutPanel.Controls(i).Dispose()
                Next
                My_FlowLayoutPanel.Controls.Clear()
                ' The scroll handlers are attached only after panel_MASTER is added, because the
                ' recursive walk starts at My_FlowLayoutPanel and reaches only controls already in
                ' its tree. The counters below are read after Redisplay_ALL_NARUDZBA has laid the
                ' new instance out.
                My_FlowLayoutPanel.Controls.Add(mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.panel_MASTER)

                ' add handlers for scrolling
                My_FlowLayoutPanel_Child_ADD_HANDLERS(My_FlowLayoutPanel)

                ' ON NEW UPDATE PARSE ALL INTO GUI AGAIN
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Redisplay_ALL_NARUDZBA(contStaticWidth, My_FlowLayoutPanel.Height - 10)

                ' set counters
                lbl_narudzbe_ukupno.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_NARUDZBE_UKUPNO
                lbl_narudzbe_gotovo.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_NARUDZBE_GOTOVO
                lbl_narudzbe_cekanje.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_NARUDZBE_CEKANJE
                lbl_items_ukupno.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_ITEMS_UKUPNO
                lbl_items_gotovo.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_ITEMS_GOTOVO
                lbl_items_cekanje.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_ITEMS_CEKANJE

                ' REPOSITION ON BEGINING OF SCROLLER
                My_FlowLayoutPanel.AutoScrollPosition = New Point(My_FlowLayoutPanel.HorizontalScroll.Minimum, My_FlowLayoutPanel.VerticalScroll.Value)

                ' turn ON THIS CONTROL VISIBILITY
                My_FlowLayoutPanel.ResumeLayout()
                My_FlowLayoutPanel.Visible = True

                ' SET LAST TIME UPDATED
                SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_OK(lbl_stat_azurirano)
                ' After a success both labels return to the OK style, undoing an error style left
                ' from an earlier failed attempt.
                SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_OK(lbl_update_time)
            Else
                SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_ERROR(lbl_stat_azurirano)
                SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_ERROR(lbl_update_time)
            End If

            ' RUN TIMER AFTER X SECONDS
            Timer_Update.Enabled = True

        Catch ex As Exception
            ' The Catch also restores the panel and switches Timer_Update back on, so an exception
            ' during the rebuild never stops the periodic reload.
            mod_LOG.mod_log_ErrorFileWrite("1416013" & vbNewLine & ex.ToString)

            ' REPOSITION ON BEGINING OF SCROLLER
            My_FlowLayoutPanel.AutoScrollPosition = New Point(My_FlowLayoutPanel.HorizontalScroll.Minimum, My_FlowLayoutPanel.VerticalScroll.Value)
            My_FlowLayoutPanel.ResumeLayout()
            My_FlowLayoutPanel.Visible = True

            ' RUN TIMER AFTER X SECONDS
            Timer_Update.Enabled = True

            ' SHOW MSG BOX
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' TIMER UPDATE
    Public Sub Timer_Update_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Update.Tick
        Try
            ' AKO JE DEMO ONDA NEMA SMISLA DA UOPCE RADI
            If mod_VARIABLES.PubVar_IS_DEMO = False Then
                ' AKO NEKI PRIKAZAN DIIALOG, SAMO SE EXITAJ, NEMOJ DIRAT i ne srtaj nova brige
                If Var_Flag_IS_SOME_DIALOG_SHOWED Then Exit Sub
                ' Returns while a modal dialog is open or the previous load is still running.
                ' Timer_Update is disabled only after these checks pass and is switched back on by
                ' bw_update_RunWorkerCompleted, so the interval counts from the end of one load.
                If var_update_IS_ACTIVE Then Exit Sub

                Timer_Update.Enabled = False

                'ACTIVE
                var_update_IS_ACTIVE = True
                ' bw_update is used with Handles clauses, so it is a WithEvents field. Assigning a
                ' new BackgroundWorker to it below attaches DoWork and RunWorkerCompleted to the
                ' new instance.
                var_update_ERROR = ""

                ' if not Demo proceed wit update
                bw_update = New BackgroundWorker

                ' goes bw_update_doWork
                bw_update.RunWorkerAsync()
            Else
                'POSTAVI VRIJEME I PRMJENI TIMER
                lbl_update_time.Text = Now.ToString("HH:mm:ss")
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " BUTTONS : klik "

    ' SLIDE BUTTONS
    Private Sub UltraButton_SLIDE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_slide_first.Click, btn_slide_left.Click, btn_slide_right.Click, btn_slide_last.Click

        ' All four slide buttons share this handler and are told apart by control Name. Left and
        ' right move the horizontal offset by ten times Cnfg_NARUDZBA_ALL_SLIDE_INDEX, e.g. 200 px
        ' for an index of 20. First and last jump to the ends of the scroll range, and every case
        ' keeps the current vertical offset.
        Try
            ' inicijaliziraj button
            Dim ultraBOX_BUTTON As Infragistics.Win.Misc.UltraButton
            ultraBOX_BUTTON = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case ultraBOX_BUTTON.Name
                Case btn_slide_first.Name
                    My_FlowLayoutPanel.AutoScrollPosition = New Point(My_FlowLayoutPanel.HorizontalScroll.Minimum, My_FlowLayoutPanel.VerticalScroll.Value)

                Case btn_slide_left.Name
                    My_FlowLayoutPanel.AutoScrollPosition = New Point(My_FlowLayoutPanel.HorizontalScroll.Value - (mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_SLIDE_INDEX * 10), My_FlowLayoutPanel.VerticalScroll.Value)

                Case btn_slide_right.Name
                    My_FlowLayoutPanel.AutoScrollPosition = New Point(My_FlowLayoutPanel.HorizontalScroll.Value + (mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_SLIDE_INDEX * 10), My_FlowLayoutPanel.VerticalScroll.Value)

                Case btn_slide_last.Name
                    My_FlowLayoutPanel.AutoScrollPosition = New Point(My_FlowLayoutPanel.HorizontalScroll.Maximum, My_FlowLayoutPanel.VerticalScroll.Value)

            End Select

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416015" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    Private Sub UltraButton_MAIN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_demo.Click, btn_sve_narudzbe.Click, btn_refresh.Click, btn_info.Click, btn_settings.Click, btn_exit.Click
        ' Same Name-based dispatch for the six main buttons. Each case only calls the matching
        ' Public StartOptions method, so other code can call those directly.
        Try
            ' inicijaliziraj button
            Dim ultraBOX_BUTTON As Infragistics.Win.Misc.UltraButton
            ultraBOX_BUTTON = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case ultraBOX_BUTTON.Name
                Case btn_sve_narudzbe.Name
                    StartOptions_NARUDZBE_SVE()

                Case btn_refresh.Name
                    StartOptions_REFRESH()

                Case btn_demo.Name
                    StartOptions_DEMO()

                Case btn_settings.Name
                    ' forma za postavke konekcije i ostalih parametara na serveru
                    StartOptions_POSTAVKE()

                Case btn_info.Name
                    StartOptions_INFO()

                Case btn_exit.Name
                    StartOptions_EXIT()

            End Select


        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416016" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' START OPTIONS DEMO
    Public Sub StartOptions_DEMO()
        Try
            ' Raised before the demo dialog opens, so a timer tick cannot start a database load
            ' while the dialog is shown or while the demo data is being laid out.
            Var_Flag_IS_SOME_DIALOG_SHOWED = True

            ' PRIKAZI DIALOG ZA DEMO SKALIRANJE
            Dim DEMO_PARAMS As New frm_Main_DEMO_PARAMS
            DEMO_PARAMS.Display_Current_Config()
            DEMO_PARAMS.ShowDialog()

            ' IF NOT CANCEL THEN UPDATE
            If DEMO_PARAMS.DialogResult = Windows.Forms.DialogResult.OK Then
                ' turn OFF THIS CONTROL VISIBILITY
                My_FlowLayoutPanel.SuspendLayout()
                ' On OK, the demo table from mod_DEMO_DATA goes through the same rebuild as a real
                ' load: new shared instance, old controls disposed, panel_MASTER added, scroll
                ' handlers attached, layout and counters. Unlike a real load, the update time and
                ' error labels are left as they are.
                My_FlowLayoutPanel.Visible = False

                ' DOHVATI DATOU KojU TREBA DIPLAJATI
                Dim demo_DataTable As DataTable = mod_DEMO_DATA.mod_demoData_Get_DTable_NARUDZBE()

                ' IF POSTAVKE ARE EMPTY THEN PUT IN DEFAULT
                If mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN = 0 Then mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN = 3

                ' get new width
                Dim contStaticWidth As Integer = (My_FlowLayoutPanel.Width - ((mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN + 1) * mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK)) / mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN

                ' DELETE ALL NARUDZBA FROM FLOW LAYOUT
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI = New cls_NARUDZBE_ALL_GUI
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.INIT_ALL(demo_DataTable)

                ' add narudzba to back panel
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Add_NARUDZBA_PANEL_Into_MASTER_PANEL()

                ' ADD BACK BITREQ NARUDZBA PANEL
                For i As Integer = My_FlowLayoutPanel.Controls.Count - 1 To 0 Step -1
                    My_FlowLayoutPanel.Controls(i).Dispose()
                Next
                My_FlowLayoutPanel.Controls.Clear()
                My_FlowLayoutPanel.Controls.Add(mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.panel_MASTER)

                ' add handlers for scrolling
                My_FlowLayoutPanel_Child_ADD_HANDLERS(My_FlowLayoutPanel)

                ' ON NEW UPDATE PARSE ALL INTO GUI AGAIN
                mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Redisplay_ALL_NARUDZBA(contStaticWidth, My_FlowLayoutPanel.Height - 10)

                ' set counters
                lbl_narudzbe_ukupno.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_NARUDZBE_UKUPNO
                lbl_narudzbe_gotovo.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_NARUDZBE_GOTOVO
                lbl_narudzbe_cekanje.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_NARUDZBE_CEKANJE
                lbl_items_ukupno.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_ITEMS_UKUPNO
                lbl_items_gotovo.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_ITEMS_GOTOVO
                lbl_items_cekanje.Text = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.Count_ITEMS_CEKANJE

            End If


            ' REPOSITION ON BEGINING OF SCROLLER
            My_FlowLayoutPanel.AutoScrollPosition = New Point(My_FlowLayoutPanel.HorizontalScroll.Minimum, My_FlowLayoutPanel.VerticalScroll.Value)

            ' turn ON THIS CONTROL VISIBILITY
            My_FlowLayoutPanel.ResumeLayout()
            ' These last steps run whatever the dialog returned, so after a cancel the panel just
            ' returns to the start of its horizontal range.
            My_FlowLayoutPanel.Visible = True

            Var_Flag_IS_SOME_DIALOG_SHOWED = False
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416017" & vbNewLine & ex.ToString)
            My_FlowLayoutPanel.ResumeLayout()

            Var_Flag_IS_SOME_DIALOG_SHOWED = False

            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' START OPTIONS
    Public Sub StartOptions_REFRESH()
        Try
            ' Calling the tick handler directly reuses all its guards: no load starts in demo
            ' mode, while a dialog is open or while a load is running. The handler reads neither
            ' sender nor e.
            Dim sender As System.Object
            Dim e As System.EventArgs
            Timer_Update_Tick(sender, e)
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416018" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' START OPTIONS FOR GUI
    Public Sub StartOptions_NARUDZBE_SVE()
        Try
            Var_Flag_IS_SOME_DIALOG_SHOWED = True

            ' The order list opens only once a load or accepted demo has created
            ' PubVar_NARUDZBE_ALL_GUI, and it is given that instance's DTable_Full. Before that, a
            ' timed message box reports that the orders are not loaded.
            If mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI IsNot Nothing Then
                ' sve narudzbe prikaz
                Dim LISTpanel As New frm_Main_NARUDZBA_LIST

                ' SET DATA
                LISTpanel.SetData(mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.DTable_Full)
                LISTpanel.ShowDialog()
            Else
                ' PRIKAZI ERROR MESSAGE BOX TIMER, NARUDZBE NISU UCITANE
                Dim MSGBOX_ERROR_NARUDZBE As New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NARUDZBE_NISU_UCITANE)
                MSGBOX_ERROR_NARUDZBE.ShowDialog()
            End If

            Var_Flag_IS_SOME_DIALOG_SHOWED = False
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416019" & vbNewLine & ex.ToString)
            Var_Flag_IS_SOME_DIALOG_SHOWED = False
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' START OPTIONS POSTAVKE
    Public Sub StartOptions_POSTAVKE()
        Try
            Var_Flag_IS_SOME_DIALOG_SHOWED = True

            ' The dialog receives mod_CONFIG_FILE.varConfig_SETTINGS. This method itself starts no
            ' reload or relayout after the dialog closes.
            Dim CONFIG_PANEL As New frm_Main_POSTAVKE
            CONFIG_PANEL.Set_Data(mod_CONFIG_FILE.varConfig_SETTINGS)
            CONFIG_PANEL.ShowDialog()

            Var_Flag_IS_SOME_DIALOG_SHOWED = False
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416020" & vbNewLine & ex.ToString)
            Var_Flag_IS_SOME_DIALOG_SHOWED = False
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' START OPTIONS INFO
    Public Sub StartOptions_INFO()
        Try
            Var_Flag_IS_SOME_DIALOG_SHOWED = True

            ' Same flag handling as the other dialogs, so Timer_Update_Tick stays idle while the
            ' information dialog is open.
            Dim INFO_PANEL As New frm_Main_O_PROGRAMU
            INFO_PANEL.ShowDialog()

            Var_Flag_IS_SOME_DIALOG_SHOWED = False
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416021" & vbNewLine & ex.ToString)
            Var_Flag_IS_SOME_DIALOG_SHOWED = False
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

    ' START OPTIONS EXIT
    Public Sub StartOptions_EXIT()
        Try
            ' zatvori program
            Me.Close()
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1416022" & vbNewLine & ex.ToString)
            Dim MSGBOX_MSG_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            MSGBOX_MSG_ERROR.ShowDialog()
        End Try
    End Sub

#End Region

End Class
