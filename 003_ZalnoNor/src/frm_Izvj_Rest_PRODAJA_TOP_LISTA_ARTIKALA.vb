' Shows a report of sold articles as a sortable grid and a column chart, with totals, and offers
' print, PDF, Excel and email output of the same data. The caller builds the form, which styles
' the controls, applies the list/chart layout and loads captions, then calls SetData to hand over
' the report object that every later action reads from CurObj. The grid and chart are both bound
' to one DataView over that object's table, so sorting it affects both. Keyboard keys and touch
' buttons route to the same StartOption_ methods, and those methods change the chart's zoom,
' scroll, labels or output through shared form state.
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Izvj_Rest_PRODAJA_TOP_LISTA_ARTIKALA
    '=============================================================
    '= Definicije VARIJABLI - GLOBALE
    '=============================================================
    Dim CurObj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno
    ''' <summary>
    ''' Current layout of list versus chart; it starts at the enum's default value and
    ''' StartOption_Graf cycles it before DisplayGraphAndList applies it to the splitter.
    ''' </summary>
    Dim enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Current chart label mode; StartOption_Graf_TEXT cycles it and then passes it to the chart
    ''' helper.
    ''' </summary>
    Dim enum_ChartDisplay As Enum_ChartView

#Region "Frm Load & Initialization"
    '=============================================================
    '= FORM LOAD & INITIALILZATION
    '=============================================================

    Public Sub New()
        ' InitializeComponent must run first so every control exists before Display_GUI styles it
        ' and DisplayGraphAndList moves the splitter, and SetAllStaticStrings fills captions after
        ' that. No data is shown yet; it arrives later through SetData.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            DisplayGraphAndList()
            SetAllStaticStrings()

            ' The toolbar setting picks the border: with it on, the window keeps a fixed single
            ' border; with it off, the form has no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Errors here and in every handler below are only logged with a fixed numeric code, so
            ' a failing step leaves the form partly set up rather than stopping it.
            mod_log_ErrorFileWrite("6744000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminMan_PosIzvj_TopListaArtikala_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Painting is held while the first row is activated; activating it raises
            ' AfterRowActivate, which also selects it, so the list opens with its top row
            ' highlighted.
            UltraGrid_Main.BeginUpdate()
            ' DoEvents lets pending window messages, such as the grid's data binding and layout,
            ' finish before the grid is asked to move to its first row.
            Application.DoEvents()
            UltraGrid_Main.PerformAction(UltraGridAction.FirstRowInGrid)
            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminMan_PosIzvj_TopListaArtikala_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Each key calls the same method as the matching touch button, so keyboard and touch
            ' users get identical behaviour; keys not listed here are ignored.
            Select Case e.KeyCode
                Case Keys.F1
                    StartOption_Graf()
                Case Keys.F5
                    StartOption_Graf_TEXT()
                Case Keys.F6
                    StartOption_Graf_ALL()
                Case Keys.Oemplus
                    StartOption_Graf_PLUS()
                Case Keys.OemMinus
                    StartOption_Graf_MINUS()
                ' Marking the arrow keys as handled stops the focused control from also treating
                ' them as its own row or cursor movement while the chart is being scrolled.
                Case Keys.Left
                    StartOption_Graf_LEFT()
                    e.Handled = True
                Case Keys.Right
                    StartOption_Graf_RIGHT()
                    e.Handled = True
                Case Keys.F8
                    StartOption_Graf_LEFT_ALL()
                Case Keys.F9
                    StartOption_Graf_RIGHT_ALL()
                Case Keys.F7
                    StartOption_TISAK()
                Case Keys.F10
                    ' F10 and F11 open shared dialogs held in module fields, not new instances,
                    ' and each waits until its dialog closes.
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult on a form opened with ShowDialog closes it and returns
                    ' Cancel to the caller, the same as the Cancel button.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Graf - Set Up"
    '=============================================================
    '= SET UP of GRAPH 
    '=============================================================

    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        ' The chart raises this when its data cannot be drawn, for example before SetData or with
        ' an empty table; the text set here replaces the chart's default message.
        Try

            e.Text = frmReport_PosIzv_PrintMsg_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            ' Best fit lets the 18-point Tahoma size shrink so the message still fits a small
            ' chart area.
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = Drawing.StringAlignment.Center

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744031" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Set All STRINGS"
    ''' <summary>
    ''' Only captions are set here, from shared string variables, so changing the shared strings
    ''' changes every form that uses them.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            'Form Caption
            Me.Text = frmReport_PosIzv_TopListaArt_MainLab1
            lbl_main.Text = frmReport_PosIzv_TopListaArt_MainLab1
            lbl_Stat1.Text = str_PT_UKUPNO
            lbl_Stat2.Text = str_PT_PDV
            lbl_Stat3.Text = str_PT_PNP
            lbl_Stat4.Text = str_PT_OSNOVICA
            lab_F_options_1.Text = frmReport_PosIzv_TopListaArt_Foption_1
            lab_F_options_2.Text = frmReport_PosIzv_TopListaArt_Foption_2

            ' =============================================================
            ' Graf operacije
            UltraButton_Graf.Text = str_Btn_GRAF
            UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL

            ' ISPIS / CANCEL
            UltraButton_Tisak.Text = str_Btn_ISPIS

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SET DATA"
    ''' <summary>
    ''' Entry point for data: it must be called before printing or export, because all of those read
    ''' CurObj. Calling it again replaces the view and rebinds the grid and chart to the new object.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno)
        Try

            ' The form keeps a reference to the caller's object and writes its new view back into
            ' ArticlesDView_FULL, so the caller's object also sees the view built here.
            CurObj = inObj

            ' Set DataView
            CurObj.ArticlesDView_FULL = New DataView(CurObj.ArticlesDTable)

            ' Set DataSource
            UltraGrid_Main.DataSource = CurObj.ArticlesDView_FULL

            ' Set Period Label
            lbl_period.Text = frmReport_PosIzv_TopListaArt_MainLab2a & CurObj.SelDate_Start.ToString("dd.MM.yyyy") & frmReport_PosIzv_TopListaArt_MainLab2b & CurObj.SelDate_End.ToString("dd.MM.yyyy")

            ' Sorting after binding still works because the grid and chart read through this view;
            ' descending order puts the rows with the largest Kolicina first.
            CurObj.ArticlesDView_FULL.Sort = "Kolicina DESC"
            ' The pattern groups thousands and always shows two decimals, so a total of 1234567.5
            ' appears as 1,234,567.50, with separators taken from the current culture.
            lbl_osnovica.Text = CurObj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00")
            lbl_total.Text = CurObj.v__T_O_T_A_L.ToString("####,##0.00")
            lbl_PDV.Text = CurObj.v__T_O_T_A_L__PDV.ToString("####,##0.00")
            lbl_PNP.Text = CurObj.v__T_O_T_A_L__PNP.ToString("####,##0.00")

            ' Rows in GRID
            UltraGrid_Main.Text = frmArtikliNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            ' Set DATA and DISPLAY to Chart
            Call SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, CurObj.ArticlesDTable, CurObj.ArticlesDView_FULL, "ar_naziv", "Kolicina", "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Display GRAF & LIST"
    ''' <summary>
    ''' SplitterDistance is the size of the split container's first panel, so each layout is set by
    ''' moving the splitter rather than by hiding panels.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try

            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    ' A distance of 0 collapses the first panel entirely.
                    SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    ' Height / 3 gives a Double that VB rounds when storing it as the Integer
                    ' distance, so a 600-pixel container gives 200, a third of the height.
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height / 3
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    ' A distance equal to the full height gives the whole container to the first
                    ' panel.
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6745436" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SET GUI"
    ''' <summary>
    ''' Applies the shared skin to each control, then shows either touch controls or F-key hints
    ''' depending on the program type; the two branches set the same controls to opposite
    ''' visibility.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            Call SET_GUI_FORMS_LABEL_COUNT(lbl_period)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat4)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_osnovica)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_total)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            ' ULTRA GRID
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            ' ULTRA BUTTON
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In the PC program type, the touch navigation and bottom button panels are hidden and
            ' the grid fills their space, while the two F-option labels show the keyboard
            ' shortcuts instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Graf.Visible = False
                UltraButton_Graf_Text.Visible = False
                UltraButton_Graf_All.Visible = False
                UltraButton_Graf_Plus.Visible = False
                UltraButton_Graf_Minus.Visible = False
                UltraButton_Graf_Left.Visible = False
                UltraButton_Graf_LeftAll.Visible = False
                UltraButton_Graf_Right.Visible = False
                UltraButton_Graf_RightAll.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                ' In any other program type, both button panels and all their buttons are shown
                ' and the keyboard hint labels are hidden.
                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons.Visible = True

                UltraButton_Graf.Visible = True
                UltraButton_Graf_Text.Visible = True
                UltraButton_Graf_All.Visible = True
                UltraButton_Graf_Plus.Visible = True
                UltraButton_Graf_Minus.Visible = True
                UltraButton_Graf_Left.Visible = True
                UltraButton_Graf_LeftAll.Visible = True
                UltraButton_Graf_Right.Visible = True
                UltraButton_Graf_RightAll.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "RESIZE"
    '=============================================================
    '= RESIZE 
    '=============================================================
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Splits the panel height evenly among the four navigation buttons, leaving
        ' var_RazmakIzmedjuBotuna pixels between each pair; the X positions set in the designer
        ' are kept.
        Try

            Dim Navigation_Buttons_count As Integer = 4
            Dim pan_height As Integer = Panel_Buttons_UpDown.Height
            ' Three gaps are subtracted for four buttons; with a 400-pixel panel and a gap of 5,
            ' (400 - 15) / 4 = 96.25, which rounds to 96 when stored as an Integer.
            Dim BTN_height As Integer = (pan_height - (Navigation_Buttons_count - 1) * var_RazmakIzmedjuBotuna) / Navigation_Buttons_count

            UltraButton_page_up.Height = BTN_height
            UltraButton_up.Height = BTN_height
            UltraButton_down.Height = BTN_height
            UltraButton_page_down.Height = BTN_height

            ' Each button starts one button height plus one gap below the previous one, so with a
            ' height of 96 and a gap of 5 the tops are at 0, 101, 202 and 303.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, BTN_height + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * BTN_height + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * BTN_height + 3 * var_RazmakIzmedjuBotuna)

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays the eleven bottom buttons out left to right at equal widths with fixed gaps, keeping
    ''' each button's designer Y position; the order here sets the on-screen order, which differs
    ''' from the declaration order for LeftAll and Left.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try

            Dim Bottom_Buttons_count As Integer = 11
            Dim pan_width As Integer = Panel_Bottom_Buttons.Width
            Dim pan_height As Integer = Panel_Bottom_Buttons.Height
            ' Ten gaps separate eleven buttons; with a 1200-pixel panel and a gap of 5, (1200 -
            ' 50) / 11 = 104.55, which rounds to 105 pixels.
            Dim BTN_width As Integer = (pan_width - (Bottom_Buttons_count - 1) * var_RazmakIzmedjuBotuna) / Bottom_Buttons_count

            UltraButton_Graf.Width = BTN_width
            UltraButton_Graf_Text.Width = BTN_width
            UltraButton_Graf_All.Width = BTN_width
            UltraButton_Graf_Plus.Width = BTN_width
            UltraButton_Graf_Minus.Width = BTN_width
            UltraButton_Graf_LeftAll.Width = BTN_width
            UltraButton_Graf_Left.Width = BTN_width
            UltraButton_Graf_Right.Width = BTN_width
            UltraButton_Graf_RightAll.Width = BTN_width

            UltraButton_Tisak.Width = BTN_width
            UltraButton_Cancel.Width = BTN_width

            UltraButton_Graf.Location = New Point(0, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(BTN_width + var_RazmakIzmedjuBotuna, UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(2 * BTN_width + 2 * var_RazmakIzmedjuBotuna, UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(3 * BTN_width + 3 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(4 * BTN_width + 4 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(5 * BTN_width + 5 * var_RazmakIzmedjuBotuna, UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(6 * BTN_width + 6 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(7 * BTN_width + 7 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point(8 * BTN_width + 8 * var_RazmakIzmedjuBotuna, UltraButton_Graf_RightAll.Location.Y)

            UltraButton_Tisak.Location = New Point(9 * BTN_width + 9 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(10 * BTN_width + 10 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' The last button takes whatever width is left, so rounding does not leave a strip or
            ' push past the edge; in the example above it starts at 10 * 105 + 50 = 1100 and gets
            ' 1200 - 1100 = 100 pixels.
            UltraButton_Cancel.Width = pan_width - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744025" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Grid Events"
    '=============================================================
    '= ULTRA GRID  EVENTS
    '=============================================================

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Selecting the active row keeps the highlight in step with keyboard, button and
            ' programmatic row changes, including the first-row activation done on Load.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Every column is first hidden and made read-only, so only the eight columns set below
            ' are shown; a column added to the data table stays hidden until it is listed here.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Two header lines let longer header captions wrap instead of being cut off at the set
            ' widths.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            ' Each call gives the column's header text, number format (N2 for two decimals, empty
            ' for text), width, header and cell alignment, and its position from 0 to 7 in the
            ' layout.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEGORIJA, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena", str_GridHeader_AKT_CIJENA, "N2", 90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina", str_GridHeader_KOLICINA, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PNP", str_GridHeader_PNP, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PDV", str_GridHeader_PDV, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total", str_GridHeader_UKUPNO, "N2", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744014" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Button Click"
    '=============================================================
    '= NAVIGATION - UP/DOWN Click 
    '=============================================================

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        ' The four navigation buttons share one handler and pass only the button's Name to the
        ' grid helper, so renaming one of these controls changes what the helper receives.
        Try

            Dim Btn As Infragistics.Win.Misc.UltraButton
            Btn = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Btn.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '=============================================================
    '= Graph and ISPIS 
    '=============================================================
    Private Sub UltraButton_AllButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles UltraButton_Tisak.Click, UltraButton_Cancel.Click,
                UltraButton_Graf.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click,
                UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click

        Try

            Dim Btn As Infragistics.Win.Misc.UltraButton
            Btn = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case Btn.Name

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
            mod_log_ErrorFileWrite("6744012" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "ULTRA GRAPH FUNCTIONS"

#Region "Ultra GRAPH - SHOW/HIDE"
    ''' <summary>
    ''' Each call moves to the next layout, LIST_FULL_SCREEN to LIST_AND_GRAPH to GRAPH_FULL_SCREEN
    ''' and back to LIST_FULL_SCREEN; any other value also returns to LIST_FULL_SCREEN. The new
    ''' value is applied at once through DisplayGraphAndList.
    ''' </summary>
    Public Sub StartOption_Graf()
        Try

            ' Prvi klik show Chart 
            ' Drugi klik hide List
            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH

            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN

            Else
                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If

            Call DisplayGraphAndList()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The code's cycle is NO_LABEL, CHART_TEXT, CHART_AND_ASIX_TEXT, ASIX_TEXT and back to
    ''' NO_LABEL; any value not matched resets to NO_LABEL. The chosen mode is passed to the shared
    ''' chart helper to apply.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()
        Try

            ' First CLICK - display values on chart
            ' Second CLICK - display values on asix
            ' Third CLICK - display both
            ' FourthCLICK - display NO

            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT

            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT

            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT

            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL

            End If

            Call SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets zoom and position on both axes: a scale of 1.0 shows the full range and a scroll of 0
    ''' starts it at the left or bottom.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()
        Try

            UltraChart_Main.Axis.X.ScrollScale.Scale = 1.0
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1.0
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms in by shrinking the visible part of the X axis by a tenth of its current value, so
    ''' each step is smaller than the last: 1.0 becomes 0.9, then 0.81, then 0.729.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()
        Try

            Dim step_scale As Double
            Dim curr_scale As Double
            Dim new_scale As Double

            step_scale = UltraChart_Main.Axis.X.ScrollScale.Scale / 10

            curr_scale = UltraChart_Main.Axis.X.ScrollScale.Scale

            new_scale = curr_scale - step_scale

            ' The floor of 0.0001 keeps the scale positive however many times the key is pressed.
            If new_scale < 0.0001 Then
                new_scale = 0.0001
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scale = new_scale

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms out by growing the scale by a tenth of its current value: 0.81 becomes 0.891, then
    ''' 0.98; the next step would give 1.078 and is capped at 1, which is the full axis again.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()
        Try

            Dim step_scale As Double
            Dim curr_scale As Double
            Dim new_scale As Double

            step_scale = UltraChart_Main.Axis.X.ScrollScale.Scale / 10

            curr_scale = UltraChart_Main.Axis.X.ScrollScale.Scale

            new_scale = curr_scale + step_scale

            If new_scale > 1 Then
                new_scale = 1
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scale = new_scale

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the visible window left by a third of its current scale, so the step follows the zoom
    ''' level: at scale 0.5 and scroll 0.4, the next values are 0.233 and then 0.067.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()
        Try

            Dim current_SCALE As Double
            Dim current_SCROLL As Double
            Dim new_SCROLL As Double

            current_SCALE = UltraChart_Main.Axis.X.ScrollScale.Scale
            current_SCROLL = UltraChart_Main.Axis.X.ScrollScale.Scroll


            new_SCROLL = current_SCROLL - current_SCALE / 3

            ' A result below 0.0001, such as the negative value after one more press in the
            ' example above, is held at 0.0001.
            If new_SCROLL < 0.0001 Then
                new_SCROLL = 0.0001
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scroll = new_SCROLL

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps straight to the start of the X axis, unlike LEFT, which stops at 0.0001.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT_ALL()
        Try

            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the window right by a third of the current scale: at scale 0.5 and scroll 0.8 the next
    ''' value would be 0.967, and one more press gives 1.13, which is capped at 1.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()
        Try

            Dim current_SCALE As Double
            Dim current_SCROLL As Double
            Dim new_SCROLL As Double

            current_SCALE = UltraChart_Main.Axis.X.ScrollScale.Scale
            current_SCROLL = UltraChart_Main.Axis.X.ScrollScale.Scroll


            new_SCROLL = current_SCROLL + current_SCALE / 3

            If new_SCROLL > 1 Then
                new_SCROLL = 1
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scroll = new_SCROLL

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the end of the X axis, the same value RIGHT is capped at.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try

            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1

        Catch ex As Exception
            mod_log_ErrorFileWrite("6744023" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#End Region

#Region "Options PRINT / EXCEL"
    ''' <summary>
    ''' Lets the user pick one output for the current report and runs it; nothing is offered when
    ''' the table is missing or has no rows.
    ''' </summary>
    Public Sub StartOption_TISAK()

        Try

            ' If SetData has not run, CurObj itself is Nothing and this check throws, which the
            ' Catch below logs, so no output dialog opens.
            If CurObj.ArticlesDTable Is Nothing Then Exit Sub
            If CurObj.ArticlesDTable.Rows.Count = 0 Then Exit Sub

            ' SELECT PRINT
            Dim frm_Print As New frm_Pub_PRINT_SELECT
            frm_Print.ShowDialog()
            ' Refresh and DoEvents repaint this form after the selection dialog closes, before a
            ' possibly slow print or export starts.
            Me.Refresh()
            Application.DoEvents()

            ' Indexes 1 to 5 map to POS print, A4 print, PDF, Excel and email; any other value,
            ' such as when the dialog is closed without a choice, does nothing.
            Select Case frm_Print.v_Selected_Index

                Case 1
                    Call StartOption_PRINT_POS()

                Case 2
                    Call StartOption_PRINT_A4()

                Case 3
                    Call StartOption_CREATE_PDF()

                Case 4
                    Call StartOption_CREATE_EXCEL()

                Case 5
                    Call StartOption_EMAIL_SEND()

            End Select
            ' The selection form is disposed only after its index has been read, because the index
            ' is read from that same instance.
            frm_Print.Dispose()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56430600" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the configured POS printer and the report total to the print dialog, then the report
    ''' object with the top-list print index, which picks the layout used.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try

            Dim frm_print As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, CurObj.v__T_O_T_A_L)
            frm_print.SetPrintObjectAndIndex(CurObj, Enum_PrintIndex.PRINT_IZVJ_TOP_LISTA_ARTIKALA)
            frm_print.ShowDialog()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56430601" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The A4 form receives the same object and print index as the POS path, so both printouts draw
    ''' from the same data.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try

            Dim frm_PrintA4 As New frm_Pub_PRINT_A4
            frm_PrintA4.StartPrint_A4_SetData(CurObj, Enum_PrintIndex.PRINT_IZVJ_TOP_LISTA_ARTIKALA)
            frm_PrintA4.ShowDialog()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56430602" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a header from the trimmed business location and device values joined by an
    ''' underscore, then the report title and date, and hands it to the shared PDF routine with the
    ''' report object.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try

            Dim PageHeader As String

            PageHeader = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            ' A daily report shows SelDate; a period report shows SelDate_Start and SelDate_End
            ' joined by a hyphen. For any other period type, the header holds only the location
            ' and device prefix.
            If CurObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                PageHeader = PageHeader & str_Report_Title_TOP_LISTA_ARTIKALA & " " & CurObj.SelDate.ToString("dd.MM.yyyy")

            ElseIf CurObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                PageHeader = PageHeader & str_Report_Title_TOP_LISTA_ARTIKALA & " " & CurObj.SelDate_Start.ToString("dd.MM.yyyy") & "-" & CurObj.SelDate_End.ToString("dd.MM.yyyy")
            End If

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_TOP_LISTA_ARTIKALA, PageHeader, CurObj)

        Catch ex As Exception
            ' Unlike most handlers on this form, the export paths show the error text to the user
            ' before logging it, so a failed export does not pass silently.
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            Call mod_log_ErrorFileWrite("56430603" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same header as the PDF path; the grid is also passed, so the Excel routine can
    ''' draw on the grid as currently laid out as well as on the report object.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim PageHeader As String
            PageHeader = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If CurObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                PageHeader = PageHeader & str_Report_Title_TOP_LISTA_ARTIKALA & " " & CurObj.SelDate.ToString("dd.MM.yyyy")

            ElseIf CurObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                PageHeader = PageHeader & str_Report_Title_TOP_LISTA_ARTIKALA & " " & CurObj.SelDate_Start.ToString("dd.MM.yyyy") & "-" & CurObj.SelDate_End.ToString("dd.MM.yyyy")
            End If

            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_TOP_LISTA_ARTIKALA, PageHeader, CurObj, UltraGrid_Main)

        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            Call mod_log_ErrorFileWrite("56430604" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EMAIL SEND"
    ''' <summary>
    ''' Builds the same header as the PDF and Excel paths and passes it with the report object to
    ''' the shared email routine; any error is shown to the user and then logged.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try

            Dim PageHeader As String
            PageHeader = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If CurObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                PageHeader = PageHeader & str_Report_Title_TOP_LISTA_ARTIKALA & " " & CurObj.SelDate.ToString("dd.MM.yyyy")

            ElseIf CurObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                PageHeader = PageHeader & str_Report_Title_TOP_LISTA_ARTIKALA & " " & CurObj.SelDate_Start.ToString("dd.MM.yyyy") & "-" & CurObj.SelDate_End.ToString("dd.MM.yyyy")
            End If

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_TOP_LISTA_ARTIKALA, PageHeader, CurObj)

        Catch ex As Exception
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()
            Call mod_log_ErrorFileWrite("56430605" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
