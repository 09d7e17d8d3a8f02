' A form that shows a daily turnover report as a grid, a set of totals and a line chart. SetData
' takes the report object, wraps its table in a DataView sorted by rz_dan, and binds that one view
' to both the grid and the chart. Key presses and on-screen buttons both lead to the same
' StartOption_* methods, which cycle the list/graph split, cycle the chart label mode, zoom and
' scroll the chart's X axis, or open print and export dialogs. Two private enum fields keep the
' layout and label state between calls. The constructor only styles and lays out the form, so
' SetData must run before any output option. Each method catches its own exceptions and logs them
' with a numeric code instead of passing them on.
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Izvj_List_DNEVNI_PROMETI_Osnovno
    ''' <summary>
    ''' Set only by SetData; the output options read the dates, totals and the object itself from
    ''' here, so calling them before SetData ends in their catch blocks.
    ''' </summary>
    Public var_CurrentObj As cls_izvj_List_DNEVNI_PROMETI_Osnovno

    ''' <summary>
    ''' Never assigned before the constructor calls DisplayGraphAndList, so the first layout is the
    ''' enum's zero value; after that only StartOption_Graf changes it.
    ''' </summary>
    Private enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Starts at the enum's zero value and changes only in StartOption_Graf_TEXT, which hands the
    ''' new value to the chart helper each time.
    ''' </summary>
    Private enum_ChartDisplay As Enum_ChartView

    ''' <summary>
    ''' Each function key calls the same StartOption_* method as its on-screen button, so keyboard
    ''' and touch use give the same result; keys not listed fall through and do nothing here.
    ''' </summary>
    Private Sub frm_adminReport_DnevniPromet_List_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F1 Then
                StartOption_Graf()
            ElseIf e.KeyCode = Keys.F5 Then
                StartOption_Graf_TEXT()
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_Graf_ALL()
            ElseIf e.KeyCode = Keys.Oemplus Then
                StartOption_Graf_PLUS()
            ElseIf e.KeyCode = Keys.OemMinus Then
                StartOption_Graf_MINUS()
            ElseIf e.KeyCode = Keys.Left Then
                ' The arrow keys are marked handled so that they only scroll the chart and are not
                ' also passed on as ordinary arrow navigation.
                StartOption_Graf_LEFT()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Right Then
                StartOption_Graf_RIGHT()
                e.Handled = True
            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_Graf_LEFT_ALL()
            ElseIf e.KeyCode = Keys.F9 Then
                StartOption_Graf_RIGHT_ALL()
            ElseIf e.KeyCode = Keys.F7 Then
                StartOption_TISAK()
            ElseIf e.KeyCode = Keys.F10 Then
                ' Opens dialogs held outside this form; ShowDialog blocks this handler until the
                ' user closes them.
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form shown with ShowDialog closes it, which is how
                ' Escape and the Cancel button both leave the report.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The chart raises this event when it cannot plot the data it was given, for example an empty
    ''' period; the handler swaps the chart's own message for a centred text in the skin's headline
    ''' colour.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try
            e.Text = frmReport_DnevPrometPoDanima_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18)
            ' Best fit lets the chart shrink or grow the 18 pt Tahoma font to fit the plot area
            ' instead of clipping the message.
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224037" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Called once from the constructor after Display_GUI; lbl_main is not set here but in SetData,
    ''' together with the period label.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_OSNOVNO
            lab_F_options_1.Text = frmReport_DnevPrometPoDanima_F_Options_1
            lab_F_options_2.Text = frmReport_DnevPrometPoDanima_F_Options_2
            lbl_stat_6.Text = str_PT_UKUPNO
            lbl_stat_7.Text = str_PT_PDV
            lbl_stat_8.Text = str_PT_PNP
            lbl_stat_9.Text = str_PT_OSNOVICA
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
            mod_log_ErrorFileWrite("91224003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the DataView is created and stored on the report object first, then bound and
    ''' sorted, and the same view is handed to the chart helper, so grid and chart show the same
    ''' rows in the same order.
    ''' </summary>
    Public Sub SetData(in_Obj As cls_izvj_List_DNEVNI_PROMETI_Osnovno)
        Try
            var_CurrentObj = in_Obj
            ' A new view is made on every call, so calling SetData again replaces any sort or
            ' filter left on the old view.
            var_CurrentObj.ListaPrometaDView = New DataView(in_Obj.ListaPrometa)

            lbl_main.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_OSNOVNO
            lbl_period.Text = frmReport_DnevPrometPoDanima_PERIOD_START & in_Obj.Selected_Day_Start.ToString("dd.MM.yyyy") & frmReport_DnevPrometPoDanima_PERIOD_END & in_Obj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' Sorting after binding is enough, because the grid follows the view's change
            ' notifications and re-reads the rows in rz_dan order.
            UltraGrid_Main.DataSource = var_CurrentObj.ListaPrometaDView
            var_CurrentObj.ListaPrometaDView.Sort = "rz_dan"

            ' The custom format groups the integer part and keeps two decimals, with the current
            ' culture's separators: 1234567.891 gives "1,234,567.89" under en-US, and 0 gives
            ' "0.00" because of the required zeros.
            lbl_OSNOVICA.Text = in_Obj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA.ToString("####,##0.00")
            lbl_total.Text = in_Obj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL.ToString("####,##0.00")
            lbl_PDV.Text = in_Obj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV.ToString("####,##0.00")
            lbl_PNP.Text = in_Obj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP.ToString("####,##0.00")

            ' Counted after binding, so the caption shows how many rows the view exposes.
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            '### ULTRA CHART ###
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_LINE(UltraChart_Main, in_Obj.ListaPrometa, in_Obj.ListaPrometaDView, "rz_dan", "TOTAL", "<ITEM_LABEL:dd.MM.yyyy>", "<DATA_VALUE:###,0.00>", "dd.MM.yyyy", "(<DATA_VALUE:#0.00>)")
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the stored layout state into a splitter position measured from the container's top: 0
    ''' collapses the first panel, a third of the height splits it, and the full height gives
    ''' everything to the first panel. With a height of 601, 601/3 = 200.33 and CInt makes it 200.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try
            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    ' CInt rounds to the nearest integer and takes halves to the even value, so
                    ' 602/3 = 200.67 becomes 201.
                    SplitContainerMain.SplitterDistance = CInt(SplitContainerMain.Height / 3)
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("42543566544" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' InitializeComponent has to run first because every later call touches designer controls.
    ''' Styling and button visibility come next, then the first split, then the texts. No data is
    ''' loaded here; the caller must follow with SetData.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
            Call DisplayGraphAndList()
            Call SetAllStaticStrings()
            ' A fixed border is used when the config switch is on; otherwise the form has no
            ' border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All styling goes through the shared mod_GUI_MAIN helpers so this form matches the skin. The
    ''' program type then decides between on-screen buttons and the F-key hint labels.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '### LABELS ###
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_OSNOVICA)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_total)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            '### GRID ###
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            '### BUTTONS ###
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' For the PC program type every on-screen button and both button panels are hidden and
            ' the grid is docked to fill, so the user works by keyboard and sees the F-key hints.
            ' Any other type shows the buttons and hides the hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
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
            mod_log_ErrorFileWrite("91224007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons to fill the panel height with var_RazmakIzmedjuBotuna
    ''' between them. For a height of 400 and a gap of 4: (400 - 3*4)/4 = 97, so the tops are 0,
    ''' 101, 202 and 303, and the last button ends at 400. Each button keeps its X position.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim varBroj_dugmeta As Integer = 4
            Dim varHeight_Panela As Integer = Panel_Buttons_UpDown.Height

            ' The division is done in Double and rounded by CInt, so the last button can end a few
            ' pixels above or below the panel's bottom edge: a height of 401 gives 97.25, which
            ' becomes 97.
            Dim varHeight_dugmeta As Integer = CInt((varHeight_Panela - (varBroj_dugmeta - 1) * var_RazmakIzmedjuBotuna) / varBroj_dugmeta)

            UltraButton_page_up.Height = varHeight_dugmeta
            UltraButton_up.Height = varHeight_dugmeta
            UltraButton_down.Height = varHeight_dugmeta
            UltraButton_page_down.Height = varHeight_dugmeta

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, varHeight_dugmeta + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * varHeight_dugmeta + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * varHeight_dugmeta + 3 * var_RazmakIzmedjuBotuna)
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224029" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays the eleven bottom buttons out left to right in equal widths with the same gap between
    ''' them; LeftAll sits before Left, and RightAll after Right. For a width of 1100 and a gap of
    ''' 4: (1100 - 40)/11 = 96.36, which becomes 96, so button k starts at k*100.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim varBroj_dugmeta As Integer = 11
            Dim varWidth_Panela As Integer = Panel_Bottom_Buttons.Width
            Dim varHeight_Panela As Integer = Panel_Bottom_Buttons.Height

            ' The subtracted term is the ten gaps between eleven buttons; changing the number of
            ' buttons needs both varBroj_dugmeta and the position list below changed together.
            Dim varWidth_dugmeta As Integer = CInt((varWidth_Panela - (varBroj_dugmeta - 1) * var_RazmakIzmedjuBotuna) / varBroj_dugmeta)

            UltraButton_Graf.Width = varWidth_dugmeta
            UltraButton_Graf_Text.Width = varWidth_dugmeta
            UltraButton_Graf_All.Width = varWidth_dugmeta
            UltraButton_Graf_Plus.Width = varWidth_dugmeta
            UltraButton_Graf_Minus.Width = varWidth_dugmeta
            UltraButton_Graf_LeftAll.Width = varWidth_dugmeta
            UltraButton_Graf_Left.Width = varWidth_dugmeta
            UltraButton_Graf_Right.Width = varWidth_dugmeta
            UltraButton_Graf_RightAll.Width = varWidth_dugmeta
            UltraButton_Tisak.Width = varWidth_dugmeta
            UltraButton_Cancel.Width = varWidth_dugmeta

            ' Only X is computed; each button keeps its Y from the designer.
            UltraButton_Graf.Location = New Point(0, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(varWidth_dugmeta + var_RazmakIzmedjuBotuna, UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(2 * varWidth_dugmeta + 2 * var_RazmakIzmedjuBotuna, UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(3 * varWidth_dugmeta + 3 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(4 * varWidth_dugmeta + 4 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(5 * varWidth_dugmeta + 5 * var_RazmakIzmedjuBotuna, UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(6 * varWidth_dugmeta + 6 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(7 * varWidth_dugmeta + 7 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point(8 * varWidth_dugmeta + 8 * var_RazmakIzmedjuBotuna, UltraButton_Graf_RightAll.Location.Y)
            UltraButton_Tisak.Location = New Point(9 * varWidth_dugmeta + 9 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(10 * varWidth_dugmeta + 10 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel is stretched or shrunk to end exactly at the panel edge, so it takes up the
            ' rounding error. With a width of 1105: the width is 96.8, which becomes 97, Cancel
            ' starts at 10*101 = 1010 and its width becomes 95.
            UltraButton_Cancel.Width = varWidth_Panela - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224030" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "--- GRID ---"
    ''' <summary>
    ''' Selects the row that becomes active, so the highlight follows the keyboard and the
    ''' navigation buttons. If ActiveRow is Nothing, the NullReferenceException is caught and
    ''' logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224740" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid binds its data source. The first helper is applied to the whole grid;
    ''' each following call sets one column's header, format, width, two alignments and position, 0
    ''' to 7.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The keys must match the column names in ListaPrometa; the same rz_dan key is also
            ' used for the view's sort and as the chart's label column.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "rz_dan", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 140, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "BR_RACUNA", str_GridHeader_BR_RACUNA, "N0", 160, HAlign.Right, HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PocetniRacunFull", str_GridHeader_POCETNI_RACUN, "", 170, HAlign.Right, HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ZavrsniRacunFull", str_GridHeader_ZAVRSNI_RACUN, "", 170, HAlign.Right, HAlign.Right, 3)
            ' "N2" is the standard .NET number format with group separators and two decimals, so
            ' 1234.5 shows as "1,234.50" under en-US; "N0" on BR_RACUNA shows no decimals.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "OSNOVICA", str_GridHeader_OSNOVICA, "N2", 140, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PDV", str_GridHeader_PDV, "N2", 110, HAlign.Right, HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PNP", str_GridHeader_PNP, "N2", 110, HAlign.Right, HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "TOTAL", str_GridHeader_UKUPNO, "N2", 150, HAlign.Right, HAlign.Right, 7)
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The four navigation buttons share this handler and pass their designer Name to the grid
    ''' helper, so that helper decides the movement from the name string alone.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            Dim Obj_Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Obj_Button.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the designer Name string. If a button is renamed, no Case matches and the
    ''' click silently does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_RightAll.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_All.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            Dim Obj_Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case Obj_Button.Name
                Case "UltraButton_Graf" : StartOption_Graf()
                Case "UltraButton_Graf_Text" : StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All" : StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus" : StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus" : StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left" : StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll" : StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right" : StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll" : StartOption_Graf_RIGHT_ALL()
                Case "UltraButton_Tisak" : StartOption_TISAK()
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224017" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "--- GRAF ---"
    ''' <summary>
    ''' Cycles LIST_FULL_SCREEN, then LIST_AND_GRAPH, then GRAPH_FULL_SCREEN, then back to
    ''' LIST_FULL_SCREEN. A value outside these three is left unchanged, but the splitter is still
    ''' reapplied.
    ''' </summary>
    Public Sub StartOption_Graf()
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
            mod_log_ErrorFileWrite("91224019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles NO_LABEL, CHART_TEXT, CHART_AND_ASIX_TEXT, ASIX_TEXT; the Else branch sends ASIX_TEXT
    ''' and any other value back to NO_LABEL, so the cycle always restarts.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()
        Try
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL
            End If
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_LINE_VIEW(UltraChart_Main, enum_ChartDisplay)
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets both axes to Scale 1 and Scroll 0, the same upper bound and start that the zoom and
    ''' scroll methods below clamp to. Unlike those methods it also touches the Y axis.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms in by cutting the X scale by a tenth of its current value, so the steps shrink
    ''' geometrically: 1, 0.9, 0.81, 0.729. The floor of 0.0001 stops it from ever reaching zero.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()
        Try
            Dim varDelta As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim varPoX As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - varDelta
            If varPoX < 0.0001 Then varPoX = 0.0001
            UltraChart_Main.Axis.X.ScrollScale.Scale = varPoX
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms out by adding a tenth of the current scale, capped at 1. The step is not the exact
    ''' inverse of PLUS: 0.9 + 0.09 = 0.99, not 1.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()
        Try
            Dim varDelta As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim varPoX As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + varDelta
            If varPoX > 1 Then varPoX = 1
            UltraChart_Main.Axis.X.ScrollScale.Scale = varPoX
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the view left by a third of the visible width, so that narrower zooms take smaller
    ''' steps. With scale 0.3 and scroll 0.5 the new scroll is 0.4. The floor is 0.0001, so repeated
    ''' presses stop just above 0, while LEFT_ALL sets exactly 0.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()
        Try
            Dim varPoX As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim varPoY As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim varPoNovo As Double = varPoY - (varPoX / 3)
            If varPoNovo < 0.0001 Then varPoNovo = 0.0001
            UltraChart_Main.Axis.X.ScrollScale.Scroll = varPoNovo
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_LEFT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of LEFT: with scale 0.3 and scroll 0.9, 0.9 + 0.1 = 1.0, and any larger result is
    ''' capped at 1.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()
        Try
            Dim varPoX As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim varPoY As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim varPoNovo As Double = varPoY + (varPoX / 3)
            If varPoNovo > 1 Then varPoNovo = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = varPoNovo
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps straight to the right end of the X axis without changing the zoom.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224028" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "--- IZLAZ ---"
    ''' <summary>
    ''' Shows the output-choice dialog modally and acts on its index: 1 POS print, 2 A4 print, 3
    ''' PDF, 4 Excel, 5 e-mail. Any other index, such as when the dialog is closed without a choice,
    ''' does nothing.
    ''' </summary>
    Public Sub StartOption_TISAK()
        Try
            Dim memFrm_Pub_Print_SELECT As New frm_Pub_PRINT_SELECT
            memFrm_Pub_Print_SELECT.ShowDialog()

            ' Repaints this form once the dialog has closed, so the area it covered is redrawn
            ' before a possibly slow output step starts.
            Me.Refresh()
            Application.DoEvents()

            Select Case memFrm_Pub_Print_SELECT.v_Selected_Index
                Case 1
                    StartOption_PRINT_POS()
                Case 2
                    StartOption_PRINT_A4()
                Case 3
                    StartOption_CREATE_PDF()
                Case 4
                    StartOption_CREATE_EXCEL()
                Case 5
                    StartOption_EMAIL_SEND()
            End Select
            ' Disposed only after the chosen output has finished, because v_Selected_Index is read
            ' from it above. The output methods catch their own errors, so this line is reached
            ' even when one of them fails.
            memFrm_Pub_Print_SELECT.Dispose()
        Catch ex As Exception
            mod_log_ErrorFileWrite("340065006000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()
        Try
            ' The POS dialog gets the configured POS printer and the report total in its
            ' constructor; the report object and print index are set before ShowDialog so that the
            ' dialog has them when it opens.
            Dim memFrmPub_Print_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL)
            memFrmPub_Print_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO)
            memFrmPub_Print_POS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("340065006001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try
            ' Data and print index are handed over before ShowDialog, the same order as the POS
            ' path.
            Dim memFrmPub_Print_A4 As New frm_Pub_PRINT_A4
            memFrmPub_Print_A4.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO)
            memFrmPub_Print_A4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("340065006002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try
            ' The file name is the two trimmed config values joined by "_", then a space, the
            ' report title, a space and the period as "dd.MM.yyyy-dd.MM.yyyy". With "P1" and "2"
            ' it starts "P1_2 ". The Excel and e-mail paths build the same name.
            Dim varFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                                        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_OSNOVNO & " " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO, varFileName, var_CurrentObj)
        Catch ex As Exception
            ' Unlike the rest of the form, the export paths show the error message to the user
            ' before logging it.
            Dim frm_POR_Msg_Box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_POR_Msg_Box.ShowDialog()
            mod_log_ErrorFileWrite("340065006003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim varFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                                        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_OSNOVNO & " " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' The Excel helper receives the grid as well as the report object.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO, varFileName, var_CurrentObj, UltraGrid_Main)
        Catch ex As Exception
            Dim frm_POR_Msg_Box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_POR_Msg_Box.ShowDialog()
            mod_log_ErrorFileWrite("340065006003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim varFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                                        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_OSNOVNO & " " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' The e-mail helper receives the same print index, file name and report object as the
            ' PDF path.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO, varFileName, var_CurrentObj)
        Catch ex As Exception
            Dim frm_POR_Msg_Box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_POR_Msg_Box.ShowDialog()
            mod_log_ErrorFileWrite("340065006004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
