' Shows a yearly sales-by-month report as a grid and a column chart, with keyboard or touch
' controls for the layout, the chart's labels, zoom and scroll, and for printing or exporting. The
' caller creates the form, passes the report object to SetData and then shows it. SetData keeps
' that object, binds the grid and fills the chart. The F-keys and the bottom buttons both call the
' same StartOption_ routines, so each action behaves the same either way. The layout and label
' modes are kept in two enum fields that each press moves one step through a fixed cycle.
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.UltraChart.Resources

Public Class frm_Izvj_Rest_PRODAJA_PO_MJESECIMA
    ''' <summary>
    ''' Report object stored by SetData; the print, PDF, Excel and e-mail options read its TOTAL,
    ''' SelYear and tables, so SetData must run before any of them, otherwise the call fails inside
    ''' its Try.
    ''' </summary>
    Public var_CurrentObj As cls_izvj_Rest_PRODAJA_PO_MJESECIMA

    ''' <summary>
    ''' Current split between grid and chart, moved through a cycle by StartOption_Graf and applied
    ''' by DisplayGraphAndList; it starts at the enum's zero value until the first press.
    ''' </summary>
    Dim enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Current chart label mode, moved through a cycle by StartOption_Graf_TEXT; it starts at the
    ''' enum's zero value.
    ''' </summary>
    Dim enum_ChartDisplay As Enum_ChartView

    ''******************************************************************************************************

    Sub New()
        ' Styling runs before the splitter is placed and before the texts are set, so the controls
        ' exist and are skinned by the time they are sized and labelled; any failure is only
        ' logged and the form still opens.
        Try
            Me.InitializeComponent()
            Me.Display_GUI()
            Call DisplayGraphAndList()
            Call SetAllStaticStrings()

            '' OBAVEZNO U VEZI TASTATURE I  PRINTERA 
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                ' The border is kept only when the shared toolbar setting is on; otherwise the
                ' form has no frame.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092100" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Izvjesca_PrometPoMjesecima_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Maps keys to the same routines the bottom buttons call, so PC users who have no visible
        ' buttons get every option from the keyboard.
        Try
            If e.KeyCode = Keys.F1 Then
                Call StartOption_Graf()
            ElseIf e.KeyCode = Keys.F5 Then
                Call StartOption_Graf_TEXT()
            ElseIf e.KeyCode = Keys.F6 Then
                Call StartOption_Graf_ALL()
            ElseIf e.KeyCode = Keys.Oemplus Then
                Call StartOption_Graf_PLUS()
            ElseIf e.KeyCode = Keys.OemMinus Then
                Call StartOption_Graf_MINUS()
            ElseIf e.KeyCode = Keys.Left Then
                Call StartOption_Graf_LEFT()
                ' Marking Left and Right as handled stops the key from also doing its default
                ' work, such as moving focus or the grid's active cell, while the chart scrolls.
                e.Handled = True
            ElseIf e.KeyCode = Keys.Right Then
                Call StartOption_Graf_RIGHT()
                e.Handled = True
            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOption_Graf_LEFT_ALL()
            ElseIf e.KeyCode = Keys.F9 Then
                Call StartOption_Graf_RIGHT_ALL()

            ElseIf e.KeyCode = Keys.F7 Then
                Call StartOption_TISAK()
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092101" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraChart_Main_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        ' Raised when the chart has no usable data, for example an empty year; a centred, best-fit
        ' caption in the headline colour replaces the blank chart area.
        Try
            e.Text = frmReport_DnevPrometPoDanima_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092102" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub SetAllStaticStrings()
        ' Fills every caption from the shared string variables, so all visible text follows
        ' whatever those hold when the form is built.
        Try
            Me.Text = frmReport_PrometPoMjesecima_MAIN_LABEL_OSNOVNO
            lbl_main.Text = frmReport_PrometPoMjesecima_MAIN_LABEL_OSNOVNO
            lab_F_options_1.Text = frmReport_PrometPoMjesecima_F_Options_1
            lab_F_options_2.Text = frmReport_PrometPoMjesecima_F_Options_2
            lbl_stat_1.Text = str_PT_UKUPNO ' "x Ukupno:"

            UltraButton_Graf.Text = str_Btn_GRAF
            UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL

            UltraButton_Tisak.Text = str_Btn_ISPIS
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092103" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub SetData(ByVal in_Obj As cls_izvj_Rest_PRODAJA_PO_MJESECIMA)
        ' Binds the grid to the DataView and the chart to the DataTable and DataView of the same
        ' object, so grid and chart show the same rows.
        Try
            var_CurrentObj = in_Obj

            lbl_godina.Text = str_PT_POSLOVNA_GODINA & in_Obj.SelYear
            ' The custom format groups thousands and keeps two decimals; for example, 1234567.5
            ' becomes 1,234,567.50 with the culture's separators.
            lbl_total.Text = in_Obj.TOTAL.ToString("####,##0.00")

            UltraGrid_Main.DataSource = var_CurrentObj.Result_DView
            ' The grid caption is read after binding, so the count is the number of rows the grid
            ' now shows.
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            ' The chart takes its category labels from the month column rz_mjesec and its bar
            ' heights from TOTAL, and each value label uses the same thousands-and-two-decimals
            ' format.
            SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, in_Obj.Result_DTable, in_Obj.Result_DView, "rz_mjesec", "TOTAL", "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092104" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub DisplayGraphAndList()
        ' Places the splitter for the current layout mode: 0 gives the whole height to the second
        ' panel, the full height gives it to the first, and the middle mode gives the first panel
        ' a third.
        Try
            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    ' The "/" operator gives a Double that is rounded when stored; for example, a
                    ' height of 601 gives 200.33, stored as 200.
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height / 3
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092105" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        ' Applies the skin to every label, the grid and all fifteen buttons, then shows one of two
        ' control sets depending on the program type.
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_COUNT(lbl_godina)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_total)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' On a PC all touch buttons and both button panels are hidden, and the grid fills its
            ' area; the F-key hint labels are shown instead, since the keyboard is the only way
            ' in.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                '' SKRIJ SVE NEPOTREBNO
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_Graf.Visible = False
                UltraButton_Graf_Text.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                UltraButton_Graf_All.Visible = False
                UltraButton_Graf_Plus.Visible = False
                UltraButton_Graf_Minus.Visible = False
                UltraButton_Graf_Left.Visible = False
                UltraButton_Graf_LeftAll.Visible = False
                UltraButton_Graf_Right.Visible = False
                UltraButton_Graf_RightAll.Visible = False

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                '' IZBOR S DODIROM
                UltraButton_Graf.Visible = True
                UltraButton_Graf_Text.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                UltraButton_Graf_All.Visible = True
                UltraButton_Graf_Plus.Visible = True
                UltraButton_Graf_Minus.Visible = True
                UltraButton_Graf_Left.Visible = True
                UltraButton_Graf_LeftAll.Visible = True
                UltraButton_Graf_Right.Visible = True
                UltraButton_Graf_RightAll.Visible = True

                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092106" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Stacks the four navigation buttons at equal heights with a fixed gap between them,
        ' recalculated whenever the panel's height changes.
        Try
            Dim intCountButtons As Integer = 4
            Dim intTotalNormalHeight As Integer = Panel_Buttons_UpDown.Height
            ' The height left after three gaps is split four ways and rounded when stored; for
            ' example, a panel height of 430 with a gap of 10 gives (430 - 30) / 4 = 100.
            Dim intButtonHeight As Integer = (intTotalNormalHeight - (intCountButtons - 1) * var_RazmakIzmedjuBotuna) / intCountButtons

            UltraButton_page_up.Height = intButtonHeight
            UltraButton_up.Height = intButtonHeight
            UltraButton_down.Height = intButtonHeight
            UltraButton_page_down.Height = intButtonHeight

            ' Each button sits one button height plus one gap below the one before it; with the
            ' numbers above that is y = 0, 110, 220 and 330.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, intButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * intButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * intButtonHeight + 3 * var_RazmakIzmedjuBotuna)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092107" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        ' Lays the eleven bottom buttons out in one row of equal width, with a fixed gap between
        ' them, recalculated on every resize.
        Try
            Dim intCountButtons As Integer = 11
            Dim intTotalNormalWidth As Integer = Panel_Bottom_Buttons.Width
            Dim intTotalNormalHeight As Integer = Panel_Bottom_Buttons.Height
            ' For example, a width of 1200 and a gap of 10 give (1200 - 100) / 11 = 100 for each
            ' button.
            Dim intButtonWidth As Integer = (intTotalNormalWidth - (intCountButtons - 1) * var_RazmakIzmedjuBotuna) / intCountButtons

            UltraButton_Graf.Width = intButtonWidth
            UltraButton_Graf_Text.Width = intButtonWidth
            UltraButton_Graf_All.Width = intButtonWidth
            UltraButton_Graf_Plus.Width = intButtonWidth
            UltraButton_Graf_Minus.Width = intButtonWidth
            ' LeftAll is placed before Left in the row, so the order on screen is all-left, left,
            ' right, all-right.
            UltraButton_Graf_LeftAll.Width = intButtonWidth
            UltraButton_Graf_Left.Width = intButtonWidth
            UltraButton_Graf_Right.Width = intButtonWidth
            UltraButton_Graf_RightAll.Width = intButtonWidth
            UltraButton_Tisak.Width = intButtonWidth
            UltraButton_Cancel.Width = intButtonWidth

            UltraButton_Graf.Location = New Point(0, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(intButtonWidth + var_RazmakIzmedjuBotuna, UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(2 * intButtonWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(3 * intButtonWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(4 * intButtonWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(5 * intButtonWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(6 * intButtonWidth + 6 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(7 * intButtonWidth + 7 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point(8 * intButtonWidth + 8 * var_RazmakIzmedjuBotuna, UltraButton_Graf_RightAll.Location.Y)
            UltraButton_Tisak.Location = New Point(9 * intButtonWidth + 9 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(10 * intButtonWidth + 10 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' The last button is stretched to the panel's right edge to take up the rounding
            ' remainder; for example, a width of 1205 gives 1105 / 11 = 100.45, stored as 100, so
            ' Cancel starts at 1100 and gets a width of 105.
            UltraButton_Cancel.Width = intTotalNormalWidth - UltraButton_Cancel.Location.X
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092108" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the row that has just been activated keeps the highlight on the current
            ' row, including when it moves by keyboard or by the navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092109" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Runs when the grid is bound in SetData. Every column is first hidden and made
            ' read-only, so only the six set up below are shown and any other column in the view
            ' stays out of sight.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The month column has no format string; the invoice count uses N0 and the money
            ' columns use N2. The last argument runs from 0 to 5 along the six calls.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "rz_mjesec", str_GridHeader_MJESEC, "", 110, HAlign.Left, HAlign.Left, 0)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "BR_RACUNA", str_GridHeader_BR_RACUNA, "N0", 120, HAlign.Right, HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "OSNOVICA", str_GridHeader_OSNOVICA, "N2", 150, HAlign.Right, HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PDV", str_GridHeader_PDV, "N2", 120, HAlign.Right, HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PNP", str_GridHeader_PNP, "N2", 120, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "TOTAL", str_GridHeader_UKUPNO, "N2", 160, HAlign.Right, HAlign.Right, 5)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092110" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' The four navigation buttons share one handler, which passes the clicked control's
            ' Name to the grid helper, so the choice depends on that name and not on the button
            ' instance.
            Dim SenderButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, SenderButton.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092111" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles _
    UltraButton_Graf.Click, _
    UltraButton_Graf_Text.Click, _
    UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click, _
    UltraButton_Tisak.Click, UltraButton_Cancel.Click

        Try
            ' Dispatches on the button's Name string. A button whose Name matches no Case does
            ' nothing, so renaming a button in the designer needs the matching Case changed too.
            Dim SenderButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case SenderButton.Name
                Case "UltraButton_Graf"
                    Call StartOption_Graf()
                Case "UltraButton_Graf_Text"
                    Call StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All"
                    Call StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus"
                    Call StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus"
                    Call StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left"
                    Call StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll"
                    Call StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right"
                    Call StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll"
                    Call StartOption_Graf_RIGHT_ALL()

                Case "UltraButton_Tisak"
                    Call StartOption_TISAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092112" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub StartOption_Graf()
        ' Cycles through the three layouts, list only, then list and graph, then graph only, and
        ' back; a value outside these three is left as it is. The new layout is applied right
        ' away.
        Try
            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
            ElseIf enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If
            Call DisplayGraphAndList()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092113" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_TEXT()
        Try
            ' Cycles through four label modes, no labels, chart text, chart and axis text, axis
            ' text only, and back to none; any other value falls through to no labels.
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL ' ukvljucuje slucaj kada je ENUM_LOOK  =  ASIX_TEXT
            End If

            ' The chosen mode is handed to the shared chart helper to apply.
            SET_GUI_FORMS_ULTRACHART_LINE_VIEW(UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092114" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_ALL()
        Try
            ' Scale 1 and Scroll 0 on both axes undo every zoom and scroll, so the whole data
            ' range is shown again.
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092115" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_PLUS()
        Try
            ' Zooms in by shrinking the visible X fraction by a tenth of its current size, for
            ' example 1, then 0.9, then 0.81, with a floor of 0.0001 so Scale never reaches zero.
            Dim scaleStep As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim scaleTemp As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - scaleStep
            If scaleTemp < 0.0001 Then scaleTemp = 0.0001
            UltraChart_Main.Axis.X.ScrollScale.Scale = scaleTemp

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092116" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_MINUS()
        Try
            ' Zooms out by growing Scale by a tenth of its current value, capped at 1; for
            ' example, 0.81 becomes 0.891, then 0.9801, then 1. A PLUS followed by a MINUS is not
            ' an exact round trip: 1 × 0.9 × 1.1 = 0.99.
            Dim scaleStep As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim scaleTemp As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + scaleStep
            If scaleTemp > 1 Then scaleTemp = 1
            UltraChart_Main.Axis.X.ScrollScale.Scale = scaleTemp
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092117" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_LEFT()
        Try
            Dim scaleValue As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim scrollValue As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            ' Moves the view back by a third of the visible width; for example, Scale 0.3 and
            ' Scroll 0.5 give 0.4. The floor is 0.0001, so only LEFT_ALL sets Scroll to exactly 0.
            Dim scrollNewValue As Double = scrollValue - scaleValue / 3
            If scrollNewValue < 0.0001 Then scrollNewValue = 0.0001
            UltraChart_Main.Axis.X.ScrollScale.Scroll = scrollNewValue
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092118" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_LEFT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092119" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_RIGHT()
        Try
            Dim scaleValue As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim scrollValue As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            ' Moves the view forward by a third of the visible width, capped at 1; for example,
            ' Scale 0.3 and Scroll 0.5 give 0.6.
            Dim scrollNewValue As Double = scrollValue + scaleValue / 3
            If scrollNewValue > 1 Then scrollNewValue = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = scrollNewValue
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092120" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_RIGHT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092121" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub StartOption_TISAK()
        Try
            ' Asks which output to produce, then runs the matching routine; an index other than 1
            ' to 5 does nothing.
            Dim frmTemp As New frm_Pub_PRINT_SELECT

            frmTemp.ShowDialog()

            ' Repainting and pumping messages after the selection dialog closes clears its image
            ' from the form before the possibly slow output starts.
            Me.Refresh()
            Application.DoEvents()

            Select Case frmTemp.v_Selected_Index
                Case 1 ' Enum_PrintType.PRINT_POS_K80
                    Call StartOption_PRINT_POS()
                Case 2  'Enum_PrintType.PRINT_A4
                    Call StartOption_PRINT_A4()
                Case 3  'Enum_PrintType.CREATE_PDF
                    Call StartOption_CREATE_PDF()
                Case 4  'Enum_PrintType.CREATE_EXCEL
                    Call StartOption_CREATE_EXCEL()
                Case 5  'Enum_PrintType.SEND_EMAIL
                    Call StartOption_EMAIL_SEND()
            End Select
            ' The selection form is disposed only after its index has been read.
            frmTemp.Dispose()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092122" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_PRINT_POS()
        Try
            ' The receipt-printer form gets the POS printer setting and the report total up front,
            ' then the report object and its print index before it is shown.
            Dim frmPrint_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.TOTAL)

            frmPrint_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_PROMET_PO_MJESECIMA)
            frmPrint_POS.ShowDialog()
            frmPrint_POS.Dispose()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092123" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_PRINT_A4()
        Try
            Dim frmPrint_A4 As New frm_Pub_PRINT_A4

            ' The A4 form gets the data before ShowDialog, so the preview or print has its content
            ' when it opens.
            frmPrint_A4.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_PROMET_PO_MJESECIMA)
            frmPrint_A4.ShowDialog()
            frmPrint_A4.Dispose()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4092124" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_CREATE_PDF()
        Try
            ' The title is the trimmed business-premises and device values joined by "_", then the
            ' report title and the year; for example, " P1 " and "2" give "P1_2 " followed by the
            ' title and the year.
            Dim strPrintTitle As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_PROMET_PO_MJESECIMA & " " & var_CurrentObj.SelYear.ToString
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_PROMET_PO_MJESECIMA, strPrintTitle, var_CurrentObj)
        Catch ex As Exception
            ' Unlike the other options, a failure here is also shown to the user in an error
            ' message box before being logged.
            Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()
            frmMsg.Dispose()
            Call mod_log_ErrorFileWrite("4092125" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_CREATE_EXCEL()
        Try
            Dim strPrintTitle As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_PROMET_PO_MJESECIMA & " " & var_CurrentObj.SelYear.ToString
            ' The Excel export also gets the grid, along with the report object and title.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_PROMET_PO_MJESECIMA, strPrintTitle, var_CurrentObj, UltraGrid_Main)
        Catch ex As Exception
            Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()
            frmMsg.Dispose()
            Call mod_log_ErrorFileWrite("4092126" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Sub StartOption_EMAIL_SEND()
        Try
            ' Builds the same title as the PDF and Excel exports, so all three name their output
            ' the same way.
            Dim strPrintTitle As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_PROMET_PO_MJESECIMA & " " & var_CurrentObj.SelYear.ToString

            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_PROMET_PO_MJESECIMA, strPrintTitle, var_CurrentObj)
        Catch ex As Exception
            ' As with PDF and Excel, a failed send is shown to the user and then logged.
            Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()
            frmMsg.Dispose()

            Call mod_log_ErrorFileWrite("4092127" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
