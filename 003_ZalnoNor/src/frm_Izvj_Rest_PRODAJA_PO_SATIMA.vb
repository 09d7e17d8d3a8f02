' Shows a sales report split by hour-of-day period for a chosen date range, as a grid and a column
' chart in one split view. SetData receives the report object, binds the grid to its DataView,
' resets the sort to hour and builds the chart. Later sort changes go through
' Apply_SortByCurrentIndex, which re-sorts the same view and refreshes the chart labels. Function
' keys and on-screen buttons both call the same StartOption_ methods, which cycle the split layout
' and chart label mode, zoom and scroll the chart's X axis, and open the output choices. Two
' private enum fields keep the layout and label mode between calls. Each method catches its own
' exceptions and writes them to the error log instead of passing them up.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Imports System.IO.Ports
Imports System.Windows
Imports System.Data.SqlClient
Imports System.Management

Imports LorviLor.mod_serv_PdvParser_file

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class frm_Izvj_Rest_PRODAJA_PO_SATIMA

#Region "VARIABLES"

    ''' <summary>
    ''' Report object that holds the result table, its DataView, the selected date range and the
    ''' current sort state. It stays Nothing until SetData runs. Sorting, printing and export all
    ''' read it, so SetData must be called before any of those actions.
    ''' </summary>
    Public var_CurrentObj As ZalnoNor.cls_izvj_Rest_PRODAJA_PO_SATIMA

    ''' <summary>
    ''' Current split layout. It is not initialised here, so it starts at the enum's default value,
    ''' and the constructor's DisplayGraphAndList call applies that value. StartOption_Graf advances
    ''' it.
    ''' </summary>
    Private enum_FrmListView As mod_CONSTANTS.Enum_FormListView
    ''' <summary>
    ''' Current chart label mode, advanced by StartOption_Graf_TEXT. Until the first F5 or button
    ''' press, it keeps the enum's default value and no view call is made for it.
    ''' </summary>
    Private enum_ChartDisplay As mod_CONSTANTS.Enum_ChartView

#End Region

#Region "NEW METODE - INIT"

    ''' <summary>
    ''' Display_GUI runs first so skin styling and control visibility are in place before the texts
    ''' and splitter position are set. No report data is loaded here; the caller supplies it later
    ''' through SetData.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.Display_GUI()

            'GUI STATIC STRINGS
            Me.SetAllStaticStrings()

            'DISPLAY LIST OR GRAPH OR COMBINATION
            Me.DisplayGraphAndList()

            ' POSTAVI FORMU SA NAVIGACIJOM
            If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                ' With the toolbar option on, the form gets a fixed single border that cannot be
                ' resized. Otherwise it has no border at all.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Every catch block in the form writes the same log shape: a numeric tag, a carriage
            ' return and line feed, then the full exception text with its stack trace.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431000" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

#Region "FORM EVENTS"

    ''' <summary>
    ''' Maps function keys to the same actions as the bottom buttons, so keyboard-only setups (where
    ''' Display_GUI hides the buttons) keep every option. Keys not listed here are ignored.
    ''' </summary>
    Private Sub frm_frm_Izvjesca_ProdajaPoSatima_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F1
                    Me.StartOption_Graf()

                Case Windows.Forms.Keys.F2
                    StartOption_REDOSLIJED()

                Case Windows.Forms.Keys.F5
                    Me.StartOption_Graf_TEXT()

                Case Windows.Forms.Keys.F6
                    Me.StartOption_Graf_ALL()

                Case Windows.Forms.Keys.Oemplus
                    Me.StartOption_Graf_PLUS()

                Case Windows.Forms.Keys.OemMinus
                    Me.StartOption_Graf_MINUS()

                Case Windows.Forms.Keys.Left
                    Me.StartOption_Graf_LEFT()
                    ' Left and Right are the only keys here marked as handled, because they drive
                    ' chart scrolling rather than normal key processing.
                    e.Handled = True
                Case Windows.Forms.Keys.Right
                    Me.StartOption_Graf_RIGHT()
                    e.Handled = True
                Case Windows.Forms.Keys.F8
                    Me.StartOption_Graf_LEFT_ALL()
                Case Windows.Forms.Keys.F9
                    Me.StartOption_Graf_RIGHT_ALL()

                Case Windows.Forms.Keys.F7
                    StartOption_TISAK()

                Case Windows.Forms.Keys.F10
                    ' F10 and F11 open shared calculator and calendar forms held in the startup
                    ' module, modally over this report.
                    mod_STARTUP.memFrm_Calculator.ShowDialog()

                Case Windows.Forms.Keys.F11
                    mod_STARTUP.memFrm_Calendar.ShowDialog()

                    'CANCEL
                Case Windows.Forms.Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431001" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The chart raises this event when its bound data cannot be drawn, for example an empty
    ''' result. The default message is replaced by the localized empty-report text, centred, in the
    ''' skin's headline colour. It starts from an 18-point Tahoma font and lets best-fit sizing
    ''' adjust it to the chart area.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try
            e.Text = frmProdajaPoSatima_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431032" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

#Region "BASE METODE - SET OBJEKT TO GUI - DISPLAY LIST RES - INIT - GUI"

    ''' <summary>
    ''' Fills the caption, button and hint texts from shared string resources. The interval and sort
    ''' labels are blanked here and only get their content from SetData and
    ''' Apply_SortByCurrentIndex.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmProdajaPoSatima_Main

            Me.lbl_main.Text = frmProdajaPoSatima_Main
            Me.lbl_interval.Text = ""
            Me.lbl_sortBy.Text = ""
            Me.UltraButton_Graf.Text = str_Btn_GRAF
            Me.UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            Me.UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            Me.UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            Me.UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            Me.UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            Me.UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            Me.UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            Me.UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.lab_F_options_1.Text = frmProdajaPoSatima_F_Options_1
            Me.lab_F_options_2.Text = frmProdajaPoSatima_F_Options_2
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431002" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Takes a new report result and refreshes everything from it. The grid is bound to the
    ''' DataView rather than the table, so changing the view's Sort later reorders the grid without
    ''' rebinding. The sort is forced back to hour order each time, discarding any earlier choice.
    ''' The grid caption then shows the row count, and the chart is built with Hour_Period as the
    ''' category label and Total as the value.
    ''' </summary>
    Public Sub SetData(ByVal in_Obj As cls_izvj_Rest_PRODAJA_PO_SATIMA)
        Try
            var_CurrentObj = in_Obj
            ' Both dates are shown as two-digit day, two-digit month and four-digit year,
            ' separated by dots, between the localized start and end texts.
            Me.lbl_interval.Text = frmProdajaPoSatima_PERIOD_START + in_Obj.Selected_Day_Start.ToString("dd.MM.yyyy") + frmProdajaPoSatima_PERIOD_END + in_Obj.Selected_Day_End.ToString("dd.MM.yyyy")
            Me.UltraGrid_Main.DataSource = var_CurrentObj.ResList_Dview
            var_CurrentObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()

            'GRID CAPTION
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            'GRAF
            SET_GUI_FORMS_ULTRACHART_COLUMN(Me.UltraChart_Main, var_CurrentObj.ResList_Dtable, var_CurrentObj.ResList_Dview, "Hour_Period", "Total", "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431003" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Public Sub Apply_SortByCurrentIndex()
        Try

            ' Index 1 sorts by the hidden Hour column and index 2 by Total. Both use DataView's
            ' default ascending order, so index 2 puts the smallest sales first. Any other index
            ' leaves the view's sort and description unchanged, but the label and chart are still
            ' refreshed.
            Select Case var_CurrentObj.SortBy_Index
                Case 1
                    var_CurrentObj.ResList_Dview.Sort = "Hour"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRIJEME
                Case 2
                    var_CurrentObj.ResList_Dview.Sort = "Total"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
            End Select

            'LABELE SA OPISOM
            lbl_sortBy.Text = var_CurrentObj.SortBy_Description

            'REFILL GRAFA
            SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(Me.UltraChart_Main, var_CurrentObj.ResList_Dview, "Hour_Period", "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431004" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the two-row list shown by the sort picker. The SortIndex values must match the Case
    ''' values in Apply_SortByCurrentIndex, because StartOption_REDOSLIJED passes the chosen
    ''' SortIndex straight into that method. The "1" and "2" strings are converted by the DataTable
    ''' into the Int32 column. On failure the method returns Nothing.
    ''' </summary>
    Public Function GetOrderDatatable() As DataTable
        Try
            Dim dt As New DataTable

            dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            dt.Columns.Add("SortByName", Type.GetType("System.String"))

            dt.Rows.Add(New Object() {"1", str_SortBy_VRIJEME})
            dt.Rows.Add(New Object() {"2", str_SortBy_IZNOS})

            Return dt

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431005" + Chr(13) + Chr(10) + ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Positions the splitter for the current layout. A distance of 0 gives the whole height to the
    ''' second panel, and the full container height gives it to the first. Values outside the three
    ''' listed cases leave the splitter where it is.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try
            Select Case enum_FrmListView
                Case mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN
                    Me.SplitContainerMain.SplitterDistance = 0

                Case mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH
                    ' One third of the height goes to the first panel. For example, a height of
                    ' 600 gives 200. The Double result is narrowed to an integer, so 601 / 3 =
                    ' 200.33 also becomes 200.
                    SplitContainerMain.SplitterDistance = Me.SplitContainerMain.Height / 3

                Case mod_CONSTANTS.Enum_FormListView.GRAPH_FULL_SCREEN
                    Me.SplitContainerMain.SplitterDistance = Me.SplitContainerMain.Height
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("667246733445" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the shared skin helpers to labels, grid and buttons, then chooses between two
    ''' control sets by program type. PC mode hides both button panels and shows the F-key hint
    ''' labels instead. Every other type shows the buttons and hides the hints.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'BACKGROUND
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'set all gui panels
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_interval)
            Call SET_GUI_FORMS_LABEL_COUNT(Me.lbl_sortBy)

            'BOTTOM BUTTON PANEL (GRAFIC BUTTONS + OTHER BUTTONS)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            'GRAFICKA PANEL
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Text)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_All)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Plus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Minus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Left)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_LeftAll)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Right)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_RightAll)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            'SET VISIBLE SREDINA I DESNO + GORE I DOLE
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                ' Docking to Fill lets the grid take the space left by the two hidden button
                ' panels.
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_Graf.Visible = False
                Me.UltraButton_Graf_Text.Visible = False
                Me.UltraButton_Graf_All.Visible = False
                Me.UltraButton_Graf_Plus.Visible = False
                Me.UltraButton_Graf_Minus.Visible = False
                Me.UltraButton_Graf_Left.Visible = False
                Me.UltraButton_Graf_LeftAll.Visible = False
                Me.UltraButton_Graf_Right.Visible = False
                Me.UltraButton_Graf_RightAll.Visible = False

                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.Panel_Buttons_UpDown.Visible = True
                Me.Panel_Bottom_Buttons.Visible = True

                Me.UltraButton_Graf.Visible = True
                Me.UltraButton_Graf_Text.Visible = True
                Me.UltraButton_Graf_All.Visible = True
                Me.UltraButton_Graf_Plus.Visible = True
                Me.UltraButton_Graf_Minus.Visible = True
                Me.UltraButton_Graf_Left.Visible = True
                Me.UltraButton_Graf_LeftAll.Visible = True
                Me.UltraButton_Graf_Right.Visible = True
                Me.UltraButton_Graf_RightAll.Visible = True

                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431006" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons to fill the panel height, with a fixed gap between them.
    ''' For example, with a height of 400 and a gap of 4, each button is (400 - 3*4) / 4 = 97 high.
    ''' The tops are then 0, 101, 202 and 303, so the last button ends exactly at 400. The X
    ''' positions are left as they were.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim i_BrojBotuna As Integer = 4
            Dim i_TrenutnaVisinaPanela As Integer = Panel_Buttons_UpDown.Height
            Dim i_IzracunataSirina As Integer = CInt(((i_TrenutnaVisinaPanela - ((i_BrojBotuna - 1) * (var_RazmakIzmedjuBotuna))) / i_BrojBotuna))

            UltraButton_page_up.Height = i_IzracunataSirina
            UltraButton_up.Height = i_IzracunataSirina
            UltraButton_down.Height = i_IzracunataSirina
            UltraButton_page_down.Height = i_IzracunataSirina

            UltraButton_page_up.Location = New System.Drawing.Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New System.Drawing.Point(UltraButton_up.Location.X, (i_IzracunataSirina + var_RazmakIzmedjuBotuna))
            UltraButton_down.Location = New System.Drawing.Point(UltraButton_down.Location.X, (2 * i_IzracunataSirina + 2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New System.Drawing.Point(UltraButton_page_down.Location.X, (3 * i_IzracunataSirina + 3 * var_RazmakIzmedjuBotuna))

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431025" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays the twelve bottom buttons out in one row of equal slots. Slot n starts at n times
    ''' (width + gap), in this order: sort, layout, labels, reset zoom, zoom in, zoom out, left all,
    ''' left, right, right all, output, cancel. Y positions are kept.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            'ako se sam form mijenja updejtaj sirine botuna na panelu sa botunima
            Dim i_BrojBotuna As Integer = 12
            Dim i_TrenutnaSirinaPanela As Integer = Panel_Bottom_Buttons.Width
            Dim i_TrenutnaVisinaPanela As Integer = Panel_Bottom_Buttons.Height
            ' CInt rounds to the nearest integer. With a width of 1000 and a gap of 4, (1000 - 44)
            ' / 12 = 79.67 becomes 80, so the slots overshoot slightly. That overshoot is
            ' corrected for the last button below.
            Dim i_IzracunataSirina As Integer = CInt(((i_TrenutnaSirinaPanela - ((i_BrojBotuna - 1) * (var_RazmakIzmedjuBotuna))) / i_BrojBotuna))

            'SET BUTTON WIDTH
            UltraButton_Graf.Width = i_IzracunataSirina
            UltraButton_Graf_Text.Width = i_IzracunataSirina
            UltraButton_Graf_All.Width = i_IzracunataSirina
            UltraButton_Graf_Plus.Width = i_IzracunataSirina
            UltraButton_Graf_Minus.Width = i_IzracunataSirina
            UltraButton_Graf_LeftAll.Width = i_IzracunataSirina
            UltraButton_Graf_Left.Width = i_IzracunataSirina
            UltraButton_Graf_Right.Width = i_IzracunataSirina
            UltraButton_Graf_RightAll.Width = i_IzracunataSirina

            UltraButton_Redoslijed.Width = i_IzracunataSirina
            UltraButton_Tisak.Width = i_IzracunataSirina
            UltraButton_Cancel.Width = i_IzracunataSirina

            'SET BUTTON POSITION
            UltraButton_Redoslijed.Location = New System.Drawing.Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Graf.Location = New System.Drawing.Point(i_IzracunataSirina + var_RazmakIzmedjuBotuna, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New System.Drawing.Point((2 * i_IzracunataSirina) + (2 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New System.Drawing.Point((3 * i_IzracunataSirina) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New System.Drawing.Point((4 * i_IzracunataSirina) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New System.Drawing.Point((5 * i_IzracunataSirina) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New System.Drawing.Point((6 * i_IzracunataSirina) + (6 * var_RazmakIzmedjuBotuna), UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New System.Drawing.Point((7 * i_IzracunataSirina) + (7 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New System.Drawing.Point((8 * i_IzracunataSirina) + (8 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New System.Drawing.Point((9 * i_IzracunataSirina) + (9 * var_RazmakIzmedjuBotuna), UltraButton_Graf_RightAll.Location.Y)

            UltraButton_Tisak.Location = New System.Drawing.Point((10 * i_IzracunataSirina) + (10 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New System.Drawing.Point((11 * i_IzracunataSirina) + (11 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)

            ' The cancel button is stretched or shrunk to end exactly at the panel's right edge,
            ' absorbing the rounding. In the example above it starts at 11*80 + 11*4 = 924 and
            ' gets width 76.
            UltraButton_Cancel.Width = i_TrenutnaSirinaPanela - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431026" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

#Region "Event ROW ACTIVATED - FOCUS OBSERVER"

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Selects the row that was just activated, so the row used as the current one is also
            ' the one shown as selected.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431008" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

#Region "ULTRAGRID BASE METOD"

    ''' <summary>
    ''' Hides every column and blocks editing, then shows only four columns with their localized
    ''' headers, formats, widths and alignments. The last argument runs 0 to 3 in listed order. Hour
    ''' stays hidden even though Apply_SortByCurrentIndex sorts by it. Two header lines leave room
    ''' for captions that wrap.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            'SET ALL COLUMNS UNVISIBLE
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            'SET ULTRAGRID PROPERTIES - MULTI ROW
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            '/*********************************************************************
            '*************************  SETTINGS COLUMNS *************************
            '/*********************************************************************

            'HIDEN columns        = "Hour"

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Hour_Period", str_GridHeader_DNEVNI_PERIOD, "", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "BR_RACUNA", str_GridHeader_BR_RACUNA, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            ' N2 shows sales totals with two decimals and group separators.
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Total", str_GridHeader_UKUPNA_PRODAJA, "N2", 220, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Percent_String", str_GridHeader_UDIO_U_PRODAJI, "", 180, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431009" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All four navigation buttons share this handler. Each passes its own control Name to the
    ''' shared grid helper, so renaming one of these buttons changes the string the helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    UltraButton_page_up.Click, UltraButton_page_down.Click, _
    UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim myButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, myButton.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431010" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

#Region "BOTTOM BTN COMMON METODE "

    ''' <summary>
    ''' Dispatches on the control's Name string. There is no Case Else, so a button renamed in the
    ''' designer without updating the matching Case string does nothing when clicked. Each branch
    ''' calls the same method as the matching function key.
    ''' </summary>
    Private Sub UltraButton_Graf_AllButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    UltraButton_Graf.Click, UltraButton_Graf_Text.Click, _
    UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click, _
    UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, _
    UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click, _
    UltraButton_Redoslijed.Click, _
    UltraButton_Tisak.Click, _
    UltraButton_Cancel.Click, UltraButton_Graf_All.Click
        Try
            Dim myButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case myButton.Name
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_Tisak"
                    StartOption_TISAK()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel


                Case "UltraButton_Graf"
                    StartOption_Graf()

                Case "UltraButton_Graf_Text"
                    StartOption_Graf_TEXT()

                Case "UltraButton_Graf_All"
                    StartOption_Graf_ALL()

                Case "UltraButton_Graf_Plus"
                    StartOption_Graf_PLUS()

                Case "UltraButton_Graf_Minus"
                    StartOption_Graf_MINUS()

                Case "UltraButton_Graf_Left"
                    StartOption_Graf_LEFT()

                Case "UltraButton_Graf_LeftAll"
                    StartOption_Graf_LEFT_ALL()

                Case "UltraButton_Graf_Right"
                    StartOption_Graf_RIGHT()

                Case "UltraButton_Graf_RightAll"
                    StartOption_Graf_RIGHT_ALL()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431014" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

#Region "REDOSLIJED"

    ''' <summary>
    ''' Opens the shared sort picker filled from GetOrderDatatable. Only an OK result changes the
    ''' sort: the SortIndex of the chosen row is stored on the report object and applied. Any other
    ''' result leaves the current order as it was. The picker is disposed in both cases.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim Obj As New ZalnoNor.frm_Pub_LIST_SELECT_SORTBY
            Obj.SetData(Me.GetOrderDatatable())
            Obj.ShowDialog()
            If Obj.DialogResult = Windows.Forms.DialogResult.OK Then
                'sortiraj
                var_CurrentObj.SortBy_Index = CInt(Obj.sel_SortByRow.Cells("SortIndex").Value)
                Apply_SortByCurrentIndex()
            End If
            Obj.Dispose()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431014" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRAF BTNS"

    ''' <summary>
    ''' Cycles the layout from list only, to list and chart, to chart only, and back to list only.
    ''' Any value outside these three restarts the cycle at list only.
    ''' </summary>
    Public Sub StartOption_Graf()
        Try
            If enum_FrmListView = mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = mod_CONSTANTS.Enum_FormListView.GRAPH_FULL_SCREEN
            Else
                enum_FrmListView = mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN
            End If

            Me.DisplayGraphAndList()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431016" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles the label mode from none, to chart text, to chart and axis text, to axis text only,
    ''' and back to none. Any other value goes to none. The shared chart helper then applies the
    ''' chosen mode.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()
        Try
            If Me.enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.NO_LABEL Then
                Me.enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.CHART_TEXT
            ElseIf Me.enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.CHART_TEXT Then
                Me.enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf Me.enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.CHART_AND_ASIX_TEXT Then
                Me.enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.ASIX_TEXT
            Else
                Me.enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.NO_LABEL
            End If

            SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(Me.UltraChart_Main, Me.enum_ChartDisplay)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431017" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Scale 1 shows the whole axis range and scroll 0 puts the view at its start. Both axes are
    ''' reset here, although zoom and scroll below only change X.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()
        Try
            'scal se postavi na 1, a pozicija grafa (slider) na 0
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            Me.UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431018" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms in by removing a tenth of the current X scale, so repeated presses go 1, 0.9, 0.81,
    ''' 0.729. The step shrinks with the scale, and the floor of 0.0001 keeps it from reaching zero.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()
        Try
            'SCALE
            Dim i_Change_Temp As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim i_Next_Scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale - i_Change_Temp

            'REFILL
            If i_Next_Scale < 0.0001 Then i_Next_Scale = 0.0001 'minimum
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = i_Next_Scale
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431019" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms out by adding a tenth of the current scale, capped at 1. This is not the exact inverse
    ''' of zooming in: from 0.9, one press gives 0.99, not 1. From 0.9801 the next press would give
    ''' 1.078, which the cap brings back to 1.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()
        Try
            'SCALE
            Dim i_Change_Temp As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim i_Next_Scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale + i_Change_Temp

            'REFILL
            If i_Next_Scale > 1 Then i_Next_Scale = 1 'maximum
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = i_Next_Scale
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431020" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Scrolls left by a third of the visible fraction. For example, with scale 0.3 and scroll 0.5,
    ''' the new scroll is 0.4. The lower limit here is 0.0001, while F8 sets exactly 0.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()
        Try
            Dim i_Chart_Scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim i_Chart_Scroll As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll

            Dim i_Next_Scroll As Double = i_Chart_Scroll - (i_Chart_Scale / 3)
            If i_Next_Scroll < 0.0001 Then i_Next_Scroll = 0.0001 'minimum

            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = i_Next_Scroll
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431021" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the very start of the X axis, keeping the current zoom.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431022" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Scrolls right by a third of the visible fraction, capped at 1. For example, with scale 0.9
    ''' and scroll 0, one press gives 0.3.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()
        Try
            Dim i_Chart_Scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim i_Chart_Scroll As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll

            Dim i_Next_Scroll As Double = i_Chart_Scroll + (i_Chart_Scale / 3)
            If i_Next_Scroll > 1 Then i_Next_Scroll = 1 'maximum

            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = i_Next_Scroll
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431023" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the end of the X axis, keeping the current zoom.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("544431024" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

#Region "TISAK"

    ''' <summary>
    ''' Leaves silently when there is no view or it has no rows. Otherwise it asks for an output
    ''' type and runs it: 1 POS printer, 2 A4 print, 3 PDF, 4 Excel, 5 e-mail. Any other index from
    ''' the selection form does nothing.
    ''' </summary>
    Public Sub StartOption_TISAK()
        Try
            If var_CurrentObj.ResList_Dview Is Nothing Then Exit Sub
            If var_CurrentObj.ResList_Dview.Count = 0 Then Exit Sub

            Dim Obj_PrintSelection As New ZalnoNor.frm_Pub_PRINT_SELECT
            Obj_PrintSelection.ShowDialog()
            ' Repaints the form where the closed selection dialog was, before the chosen output
            ' runs on the same thread.
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            Select Case Obj_PrintSelection.v_Selected_Index
                Case 1
                    Me.StartOption_PRINT_POS()

                Case 2
                    Me.StartOption_PRINT_A4()

                Case 3
                    Me.StartOption_CREATE_PDF()

                Case 4
                    Me.StartOption_CREATE_EXCEL()

                Case 5
                    Me.StartOption_EMAIL_SEND()
            End Select
            Obj_PrintSelection.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450888900" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()
        Try
            ' Opens the POS print form with the configured POS printer and -1. The report object
            ' and print index then tell it which report to render.
            Dim obj As New ZalnoNor.frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            obj.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_PRODAJA_PO_SATIMA)
            obj.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450888901" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try
            Dim obj As New frm_Pub_PRINT_A4
            ' The A4 print form receives the same report object and print index as the POS path.
            obj.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_PRODAJA_PO_SATIMA)
            obj.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450888902" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try
            ' The file name is built from the two trimmed fiscal configuration values joined by an
            ' underscore, then a space, the report title, a space, and the start and end dates
            ' joined by a hyphen. Values "P1", "U2" and title "T" give "P1_U2 T <start>-<end>".
            ' Unlike most methods here, failures are also shown to the user in a message box, not
            ' only logged.
            Dim str_FileNameForPrint As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_PRODAJA_PO_SATIMA + " " + var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_PRODAJA_PO_SATIMA, str_FileNameForPrint, var_CurrentObj)

        Catch ex As Exception
            Dim obj As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450888903" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try
            ' Same file name rule as the PDF output. The grid is also passed to the Excel helper
            ' along with the report object.
            Dim str_FileNameForPrint As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_PRODAJA_PO_SATIMA + " " + var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_PRODAJA_PO_SATIMA, str_FileNameForPrint, var_CurrentObj, Me.UltraGrid_Main)

        Catch ex As Exception
            Dim obj As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450888904" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try
            ' Same file name rule as the PDF output. Errors are both shown to the user and logged.
            Dim str_FileNameForPrint As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_PRODAJA_PO_SATIMA + " " + var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_PRODAJA_PO_SATIMA, str_FileNameForPrint, var_CurrentObj)

        Catch ex As Exception
            Dim obj As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450888905" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

#End Region

End Class
