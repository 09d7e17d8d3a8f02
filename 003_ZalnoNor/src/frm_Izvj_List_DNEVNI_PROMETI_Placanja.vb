' Shows a daily-turnover report broken down by payment type, taken from a
' cls_izvj_List_DNEVNI_PROMETI_Placanja object that SetData receives after construction. SetData
' binds a two-band grid (day rows with payment rows beneath them), fills the total labels and the
' period caption, and draws a TOTAL-per-rz_dan line chart. Keyboard keys and on-screen buttons
' both go to the same StartOption_* methods: expand, collapse, headers, chart zoom and scroll, the
' grid/chart split, and the print/export menu. The form-level state is var_CurrentObj plus two
' view enums that the chart options cycle through. Every member catches its own exceptions and
' writes them to the error log with a numeric prefix.
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Data
Public Class frm_Izvj_List_DNEVNI_PROMETI_Placanja
#Region "MAIN VARIABLES"
    ''' <summary>
    ''' Assigned only in SetData. The print and export options read its totals and dates, so SetData
    ''' must run before any of them; otherwise the member access on Nothing throws and ends in that
    ''' option's catch block.
    ''' </summary>
    Public var_CurrentObj As cls_izvj_List_DNEVNI_PROMETI_Placanja 'var_CurrentObj..osnovni object kojega ispisujemo
    ''' <summary>
    ''' Never assigned here before first use, so it starts at the enum's zero value.
    ''' StartOption_Graf moves it to the next state and DisplayGraphAndList turns it into a splitter
    ''' position.
    ''' </summary>
    Dim enum_FrmListView As mod_CONSTANTS.Enum_FormListView 'enum_FrmListView..odredjuje dali se prikazuje lista ili grafika ili oboje..ovisno o tipu najvise se odnosi na velicinu grafike
    ''' <summary>
    ''' Also starts at the enum's zero value. Only StartOption_Graf_TEXT changes it, and the chart
    ''' does not receive it until that method's first call.
    ''' </summary>
    Dim enum_ChartDisplay As mod_CONSTANTS.Enum_ChartView 'enum_ChartDisplay..odredjuje stil prikaza grafike
#End Region
#Region "FORM EVENTS"
    ''' <summary>
    ''' InitializeComponent must run first because the three helper calls after it work on
    ''' designer-created controls. DisplayGraphAndList runs here with the default enum value and the
    ''' designer height of the split container. Texts that depend on the report come later, from
    ''' SetData.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            '-DISPLAY GUI ON FORM-
            Call Display_GUI()
            '-DISPLAY GRAPH AND LIST SCREEN SPACE(SPLIT CONTAINER)-
            Call DisplayGraphAndList()
            '-GUI FORM MAIN MENU LANGUAGE-
            Call SetAllStaticStrings()

            ' Select Case on a Boolean comparison works like an If: FixedSingle when the
            ' toolbar-on-forms flag is True, otherwise no border at all.
            Select Case mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True
                Case Is = True
                    Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                Case Else
                    Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End Select
        Catch ex As Exception
            ' Each member logs under its own numeric prefix, so a log entry can be traced back to
            ' the method that raised it.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'OPCENITE POSLOVNE FUNKCIONALNOSTI PRILIKOM KLIKA NA TIPKOVNICU MIŠEM ILI TIPKOVNICOM NA KEY.PREVIEW
    Private Sub frm_adminReport_DnevniPromet_List_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Select Case True runs the first case whose comparison holds, so each key triggers
        ' exactly one action. The mapping matches UltraButton_All_Click, so the keyboard on PC and
        ' the buttons on POS reach the same StartOption methods.
        Try
            Dim KeyCodeValue = e.KeyCode
            Select Case True
                Case KeyCodeValue = Windows.Forms.Keys.F1
                    StartOption_Graf()
                Case KeyCodeValue = Windows.Forms.Keys.F5
                    StartOption_Graf_TEXT()
                Case KeyCodeValue = Windows.Forms.Keys.F6
                    StartOption_Graf_ALL()
                Case KeyCodeValue = Windows.Forms.Keys.Oemplus
                    StartOption_Graf_PLUS()
                Case KeyCodeValue = Windows.Forms.Keys.OemMinus
                    StartOption_Graf_MINUS()
                ' Marking Left and Right as handled keeps the focused control from also getting
                ' the arrow key, so these keys scroll the chart without moving inside the grid.
                ' The other keys are not marked and still reach the focused control.
                Case KeyCodeValue = Windows.Forms.Keys.Left
                    StartOption_Graf_LEFT()
                    e.Handled = True
                Case KeyCodeValue = Windows.Forms.Keys.Right
                    StartOption_Graf_RIGHT()
                    e.Handled = True
                Case KeyCodeValue = Windows.Forms.Keys.F8
                    StartOption_Graf_LEFT_ALL()
                Case KeyCodeValue = Windows.Forms.Keys.F9
                    StartOption_Graf_RIGHT_ALL()
                Case KeyCodeValue = Windows.Forms.Keys.F7
                    StartOption_TISAK()
                ' A and N are checked without any modifier test, so any press of these letters,
                ' with or without Shift or Ctrl, expands or collapses every grid row.
                Case KeyCodeValue = Windows.Forms.Keys.A
                    StartOption_EXPAND_ALL()
                Case KeyCodeValue = Windows.Forms.Keys.N
                    StartOption_COLLAPSE_ALL()
                Case KeyCodeValue = Windows.Forms.Keys.Enter
                    StartOption_ENTER()
                Case KeyCodeValue = Windows.Forms.Keys.F4
                    StartOption_SHOW_HEADERS()
                Case KeyCodeValue = Windows.Forms.Keys.F10
                    ' F10 and F11 open the shared calculator and calendar forms held in
                    ' mod_STARTUP as modal dialogs, so this form waits until they close.
                    mod_STARTUP.memFrm_Calculator.ShowDialog()
                Case KeyCodeValue = Windows.Forms.Keys.F11
                    mod_STARTUP.memFrm_Calendar.ShowDialog()
                ' Setting DialogResult closes the form when it was opened with ShowDialog. The
                ' Cancel button does the same in UltraButton_All_Click.
                Case KeyCodeValue = Windows.Forms.Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'KONTROLA IF DATA ARE VALID..IF NOT THEN DISPLAY TEXT
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        ' Fires when the chart cannot draw its data. It swaps the chart's message for the
        ' localized empty-chart text, centred both ways, and FontSizeBestFit lets the label shrink
        ' the 18-point Tahoma font to fit.
        Try
            e.Text = mod_LANGUAGE.frmReport_DnevPrometPoDanima_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "SetAllStaticStrings ON FORM"
    'POSTAVLJANJE TEXTOVA
    Public Sub SetAllStaticStrings()
        Try
            ' The caption is cleared here because the constructor calls this method before any
            ' report exists. SetData later sets the caption to the report title.
            Me.Text = ""
            ' These three labels only show on PC, where Display_GUI hides the touch buttons and
            ' shows the function-key hints instead.
            lab_F_options_1.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_1
            lab_F_options_2.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_2
            lab_F_options_3.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_3
            ' Captions for the four total labels that SetData fills with TOTAL, PDV, PNP and
            ' OSNOVICA figures.
            lbl_stat_6.Text = str_PT_UKUPNO
            lbl_stat_7.Text = str_PT_PDV
            lbl_stat_8.Text = str_PT_PNP
            lbl_stat_9.Text = str_PT_OSNOVICA
            ' Button captions come from language strings. Their click handlers pick the action by
            ' the button's Name, not by this text, so changing the text does not change the
            ' behaviour.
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
            UltraButton_PrikazZaglavlja.Text = str_Btn_PRIKAZ_ZAGLAVLJA
            UltraButton_Plus.Text = str_Btn_PLUS
            UltraButton_Minus.Text = str_Btn_MINUS
            UltraButton_CurItem.Text = str_Btn_RIGHT
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "SetData AND READ DATA FROM FORM"
    ''' <summary>
    ''' Must be called after the constructor and before the form is shown or any print or export
    ''' option runs. It stores the report object, picks the title, binds the grid, which triggers
    ''' UltraGrid_Main_InitializeLayout, fills the totals and the row count, and builds the chart
    ''' from the sorted view.
    ''' </summary>
    Public Sub SetData(in_Obj As cls_izvj_List_DNEVNI_PROMETI_Placanja)
        Try
            'var_CurrentObj ... OSNOVNI objekt kojega ispisujemo na formi
            var_CurrentObj = in_Obj
            'IZVJESTAWS_INDEX -> 0 = PO PLACANJIMA -> SISTEMSKA FORMULA  1= PO PLACANJIMA -> OSNOVNA FORMULA
            If var_CurrentObj.Izvjestaj_Index = 0 Then
                'IZVJESTAJ = Dnevni promet po danima ispisujemo PO PLACANJIMA (sistemskom formulom)
                lbl_main.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_SISTEMSKA
                Me.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_SISTEMSKA
            Else
                'IZVJESTAJ = Dnevni promet po danima ispisujemo PO PLACANJIMA (osnovnom formulom)
                lbl_main.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_OSNOVNA
                Me.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_OSNOVNA
            End If
            ' Both period ends use the dd.MM.yyyy pattern, the same one the export file names and
            ' the grid's day column use.
            lbl_period.Text = frmReport_DnevPrometPoDanima_PERIOD_START & in_Obj.Selected_Day_Start.ToString("dd.MM.yyyy") & frmReport_DnevPrometPoDanima_PERIOD_END & in_Obj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' Binding the data set raises InitializeLayout. That handler expects at least two
            ' bands and the named columns, so the data set must provide them or the layout stops
            ' at the first missing one.
            UltraGrid_Main.DataSource = var_CurrentObj.DnevniPrometPoDanima_Po_Placanjima_DSet
            ' A DataView sort with no direction is ascending, so the view given to the chart below
            ' lists days in date order whatever the row order in the table.
            var_CurrentObj.ListaPrometaDView.Sort = "rz_dan"
            ' The pattern "####,##0.00" always gives two decimals and at least one integer digit,
            ' with the current culture's group and decimal separators. For example, 1234.5 shows
            ' as 1,234.50 under en-US and 0 shows as 0.00.
            lbl_OSNOVICA.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_OSNOVICA.ToString("####,##0.00")
            lbl_total.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL.ToString("####,##0.00")
            lbl_PDV.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PDV.ToString("####,##0.00")
            lbl_PNP.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PNP.ToString("####,##0.00")
            ' The grid's Rows collection holds only top-level rows, so the caption counts day rows
            ' and not the payment rows nested under them.
            UltraGrid_Main.Text = mod_LANGUAGE.frmItemNr_GridCaption & ":  " & CStr(UltraGrid_Main.Rows.Count)
            'DISPLAY CHART
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_LINE(UltraChart_Main, in_Obj.ListaPrometaDTable, in_Obj.ListaPrometaDView, "rz_dan", "TOTAL", "<ITEM_LABEL:dd.MM.yyyy>", "<DATA_VALUE:###,0.00>", "dd.MM.yyyy", "(<DATA_VALUE:#0.00>)")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "GRAF ENVIRONMENT"
    'PRIKAZ OVISNO O ODABRANOJ OPCIJI..LISTA ILI GRAFIKA ILI SPA
    Public Sub DisplayGraphAndList()
        ' Turns enum_FrmListView into a splitter position. Full list gives 0, full graph gives the
        ' whole container height, and the combined view gives a third of the height. For example,
        ' a height of 500 gives CInt(166.67) = 167. Any other enum value leaves the splitter where
        ' it is.
        Try
            Select Case enum_FrmListView
                Case mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0
                Case mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH
                    SplitContainerMain.SplitterDistance = CInt(SplitContainerMain.Height / 3)
                Case mod_CONSTANTS.Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843005" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "DisplayGUI"
    '========================================================================SET MAIN GUI ON FORM=========================================================================================
    Private Sub Display_GUI()
        ' Applies the shared skin to every label and button first. Then it picks a PC or a POS
        ' layout from the licence program type, so every control gets styled even if the chosen
        ' layout hides it.
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '-LABEL-
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_OSNOVICA)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_total)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_3)
            '-GRID-
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            '-ULTRA BUTTON-GRID-
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Minus)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Plus)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PrikazZaglavlja)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_CurItem)
            '-ULTRA BUTTON-GRAF-
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)
            '-ULTRA BUTTON-DESNO-DOLJE-
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '-ULTRA BUTTON-UP-DOWN-OFFSET-
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            '-NAMJESTANJE NA PC-U ILI POS-U-premjestanje onih sa tabele
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                '-NA PC -I GRID NA SPLIT SCREEN-
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_Minus.Visible = False
                UltraButton_Plus.Visible = False
                UltraButton_PrikazZaglavlja.Visible = False
                UltraButton_CurItem.Visible = False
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
                lab_F_options_3.Visible = True
            Else
                '-NA POS-U IDU VIDLJIVI-
                UltraButton_Minus.Visible = True
                UltraButton_Plus.Visible = True
                UltraButton_PrikazZaglavlja.Visible = True
                UltraButton_CurItem.Visible = True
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
                lab_F_options_3.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "EVENTS ON GUI EVENT BUTTON FORMS"
#Region "FORM RESIZE"
    'RESIZE CONTROLS FOR BOTTOM PANEL BUTTONS
    'UP-DOWN..GRID
    Private Sub Panel_Buttons_UpDown_Resize(sender As System.Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Stacks the four navigation buttons from the top of the panel with a gap of
        ' var_RazmakIzmedjuBotuna between them. Height = (panel - 3 gaps) / 4. For example, a
        ' height of 400 with a gap of 4 gives 97 px buttons at Y 0, 101, 202 and 303, so the last
        ' one ends exactly at 400.
        Try
            'DUGMAD KANE
            Dim cntGrid As Integer = 4
            Dim HeightPanel As Integer = Panel_Buttons_UpDown.Height
            'MNOZIMO S BROJEM KOJI HOCEMO DA IH IMA VISE..IZMENJU DVA DUGMETA
            Dim ButtonHeight As Integer = CInt(((HeightPanel - (((cntGrid - 1) * var_RazmakIzmedjuBotuna)))) / cntGrid)
            'Nove dimenzije Height()
            Me.UltraButton_page_up.Height = ButtonHeight
            Me.UltraButton_up.Height = ButtonHeight
            Me.UltraButton_down.Height = ButtonHeight
            Me.UltraButton_page_down.Height = ButtonHeight
            'Nove Poyicije
            Me.UltraButton_page_up.Location = New System.Drawing.Point(UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New System.Drawing.Point(UltraButton_up.Location.X, ButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New System.Drawing.Point(UltraButton_down.Location.X, (2 * ButtonHeight + (2 * var_RazmakIzmedjuBotuna)))
            Me.UltraButton_page_down.Location = New System.Drawing.Point(UltraButton_page_down.Location.X, (3 * ButtonHeight + (3 * var_RazmakIzmedjuBotuna)))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'RESIZE CONTROLS FOR BOTTOM PANEL BUTTONS
    'DONJE DUGMADI
    Private Sub Panel_Bottom_Buttons_Resize(sender As System.Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        ' Lays out two button rows across the full panel width, each on its own Y position kept
        ' from the designer. The nine chart buttons each get (width - 8 gaps) / 9. For example,
        ' 900 px with a gap of 4 gives 96 px buttons, with the first eight starting every 100 px.
        Try
            'DUGMAD KANE
            Dim cntFullButtons As Integer = 9
            Dim WidthPanel As Integer = Panel_Bottom_Buttons.Width
            Dim HeightPanel As Integer = Panel_Bottom_Buttons.Height
            'MNOZIMO S BROJEM KOJI HOCEMO DA IH IMA VISE..IZMENJU DVA DUGMETA
            Dim WidthButton As Integer = CInt(((WidthPanel - (((cntFullButtons - 1) * var_RazmakIzmedjuBotuna)))) / cntFullButtons)
            'Nove dimenzije Width()
            Me.UltraButton_Graf.Width = WidthButton
            Me.UltraButton_Graf_Text.Width = WidthButton
            Me.UltraButton_Graf_All.Width = WidthButton
            Me.UltraButton_Graf_Plus.Width = WidthButton
            Me.UltraButton_Graf_Minus.Width = WidthButton
            Me.UltraButton_Graf_LeftAll.Width = WidthButton
            Me.UltraButton_Graf_Left.Width = WidthButton
            Me.UltraButton_Graf_Right.Width = WidthButton
            Me.UltraButton_Graf_RightAll.Width = WidthButton
            'Nove Poyicije
            Me.UltraButton_Graf.Location = New System.Drawing.Point(0, UltraButton_Graf.Location.Y)
            Me.UltraButton_Graf_Text.Location = New System.Drawing.Point(WidthButton + (var_RazmakIzmedjuBotuna), UltraButton_Graf_Text.Location.Y)
            Me.UltraButton_Graf_All.Location = New System.Drawing.Point((2 * WidthButton + (2 * var_RazmakIzmedjuBotuna)), UltraButton_Graf_All.Location.Y)
            Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point((3 * WidthButton + (3 * var_RazmakIzmedjuBotuna)), UltraButton_Graf_Plus.Location.Y)
            Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point((4 * WidthButton + (4 * var_RazmakIzmedjuBotuna)), UltraButton_Graf_Minus.Location.Y)
            Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point((5 * WidthButton + (5 * var_RazmakIzmedjuBotuna)), UltraButton_Graf_LeftAll.Location.Y)
            Me.UltraButton_Graf_Left.Location = New System.Drawing.Point((6 * WidthButton + (6 * var_RazmakIzmedjuBotuna)), UltraButton_Graf_Left.Location.Y)
            Me.UltraButton_Graf_Right.Location = New System.Drawing.Point((7 * WidthButton + (7 * var_RazmakIzmedjuBotuna)), UltraButton_Graf_Right.Location.Y)
            ' RightAll is placed against the right edge instead of at 8 steps, so rounding never
            ' leaves it past the panel. With 900 px it starts at 804, which leaves an 8 px gap
            ' after Right, which ends at 796.
            Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point((WidthPanel - WidthButton), UltraButton_Graf_RightAll.Location.Y)
            '-DESNA STRANA DUGMETA
            'DUGMAD KANE
            Dim cntDESNAbuttons As Integer = 6
            ' The second row uses six slots. With 900 px and a gap of 4, each button is
            ' CInt(146.67) = 147, placed at 0, 151, 302, 453, 604 and 755.
            Dim WidthButtonDESNA As Integer = CInt(((WidthPanel - (((cntDESNAbuttons - 1) * var_RazmakIzmedjuBotuna)))) / cntDESNAbuttons)
            'Nove dimenzije Width()
            Me.UltraButton_PrikazZaglavlja.Width = WidthButtonDESNA
            Me.UltraButton_CurItem.Width = WidthButtonDESNA
            Me.UltraButton_Minus.Width = WidthButtonDESNA
            Me.UltraButton_Plus.Width = WidthButtonDESNA
            Me.UltraButton_Tisak.Width = WidthButtonDESNA
            Me.UltraButton_Cancel.Width = WidthButtonDESNA
            'Nove Poyicije
            Me.UltraButton_PrikazZaglavlja.Location = New System.Drawing.Point(0, UltraButton_PrikazZaglavlja.Location.Y)
            Me.UltraButton_CurItem.Location = New System.Drawing.Point(WidthButtonDESNA + (var_RazmakIzmedjuBotuna), UltraButton_CurItem.Location.Y)
            Me.UltraButton_Minus.Location = New System.Drawing.Point((2 * WidthButtonDESNA + (2 * var_RazmakIzmedjuBotuna)), UltraButton_Minus.Location.Y)
            Me.UltraButton_Plus.Location = New System.Drawing.Point((3 * WidthButtonDESNA + (3 * var_RazmakIzmedjuBotuna)), UltraButton_Plus.Location.Y)
            Me.UltraButton_Tisak.Location = New System.Drawing.Point((4 * WidthButtonDESNA + (4 * var_RazmakIzmedjuBotuna)), UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New System.Drawing.Point((5 * WidthButtonDESNA + (5 * var_RazmakIzmedjuBotuna)), UltraButton_Cancel.Location.Y)
            ' Cancel is widened or narrowed to end exactly at the panel edge, which absorbs
            ' rounding. In the 900 px example it becomes 900 - 755 = 145 px wide.
            Me.UltraButton_Cancel.Width = WidthPanel - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843008" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "GRID"
    'ACTIVE ROW ALWAYS SELECTED
    'SELECTED ROW -> UVIJEK PRIKAZI PLAVO POD ODABRANIM
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Selecting the row on activation makes the bold selected-row look set in InitializeLayout
        ' follow keyboard and navigation-button moves, not only clicks.
        Try
            'IF POTREBNO
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'SET GUI ON GRID GUI OBJECTS
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' Runs when the data set is bound in SetData. Each step depends on band 1 and on the exact
        ' column names. If one is missing, the exception skips every later layout step and goes to
        ' the catch block, so the grid is left partly styled.
        Try
            'EXPAND ALL ROWS
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_ExpandAll(UltraGrid_Main)
            'MAKNUTI SVE HEADERE'S PRVE CHILD TABELE
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False
            'MAKNUTI SVE COLUMN HEADERE'S PRVE CHILD TABELE
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            '-Shift Right Column Indent
            UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            ' The large indentation on band 1 pushes the payment rows far to the right under their
            ' day row, so they read as a breakdown of that day rather than as a separate table.
            UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 400
            '---------------------------------------------------------
            '-CELL-
            UltraGrid_Main.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            ' With CellClickAction set to RowSelect, clicking anywhere selects the whole row
            ' instead of entering a cell. Together with the disabled cells below, this leaves the
            ' grid view-only.
            UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            '-GRID-
            UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor
            '-TABELA 1-SECTION-
            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor
            '-TABELA 2-SECTION-
            UltraGrid_Main.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_RowBorderColor
            '-HEADERS-
            'VRH KOJI SPAJA SVE
            UltraGrid_Main.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            'ZAGLAVLJE TABELE KOJE SPAJA KOLONE TABELE
            '-TABELA 1-SECTION-
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            '-TABELA 2-SECTION-
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_ForeColor
            '-ROWS-
            '-TABELA 1-SECTION-
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            '-TABELA 2-SECTION-
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            '-SELECT ROWS-
            '-TABELA 1-SECTION-
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2
            '-TABELA 2-SECTION-
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor2
            'SELECTED ROW BOLDED
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            '-SCROOLERS IF APPLICABLE-
            UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            'DEFINIRAMO VARIJABLE ZA FOR
            Dim I As Integer
            Dim cntCOLS1 As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim cntCOLS2 As Integer = UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count
            'ONEMOGUCI SVE KOLONE DA SE MOGU EDITOVATI==
            For I = 0 To cntCOLS1 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(I).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            Next
            For I = 0 To cntCOLS2 - 1
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(I).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            Next
            ''======FIRST CHILD BAND====
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("KeyIndex").Hidden = True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Hidden = False
            '======SECOND CHILD BAND=
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("KeyIndex").Hidden = True
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").Hidden = False

            '===========================
            'HEADER CAPTION
            '===========================
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.Caption = str_GridHeader_NADNEVAK
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.Caption = str_GridHeader_OSNOVICA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.Caption = str_GridHeader_PNP
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.Caption = str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.Caption = str_GridHeader_UKUPNO
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.Caption = str_GridHeader_BR_RACUNA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.Caption = str_GridHeader_POCETNI_RACUN
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.Caption = str_GridHeader_ZAVRSNI_RACUN

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Header.Caption = str_GridHeader_PLACANJE
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").Header.Caption = str_GridHeader_UKUPNO

            'SET COLUMN WIDTH
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Width = 140
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Width = 140

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Width = 180
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").Width = 130
            'SET COLUMN FORMAT 
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Format = "dd.MM.yyyy"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Format = "N0"

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").Format = "N2"
            'HorizontalOriantationCOLUMN 
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            'VisiblePosition
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.VisiblePosition = 1
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.VisiblePosition = 3
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.VisiblePosition = 5
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.VisiblePosition = 6
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.VisiblePosition = 7

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").Header.VisiblePosition = 1

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843010" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "NAVIGATION BUTTONS"
#Region "NAVIGATION BUTTONS EVENTS"
    'NAVIGATION BUTTON CLICK - UP..DOWN
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_page_up.Click
        ' The helper receives the button's Name string, so the up, down, page-up and page-down
        ' behaviour depends on those designer names. Renaming a button means changing the names
        ' the helper checks for.
        Try
            Dim SenderButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, SenderButton.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843011" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#End Region
#Region "BUTTON-ENTER BUTTON-SEARCH BUTTON-ArrowKey SEARCH CLICK-WORK WITH GRID"
    'PARENT..CHILD BUTTON PLUS MINUS CLIK FOR CHILD AND PARENT..ENTER KEY
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_PrikazZaglavlja.Click, UltraButton_Minus.Click, UltraButton_Plus.Click, UltraButton_CurItem.Click, UltraButton_Graf.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click
        ' Dispatches on the sender's Name, so renaming a button in the designer silently turns its
        ' click into a no-op. The actions mirror the key handler, and Cancel sets DialogResult
        ' just like Escape.
        Try
            Dim SenderButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case True
                Case SenderButton.Name = "UltraButton_Minus"
                    StartOption_COLLAPSE_ALL()
                Case SenderButton.Name = "UltraButton_Plus"
                    StartOption_EXPAND_ALL()
                Case SenderButton.Name = "UltraButton_PrikazZaglavlja"
                    StartOption_SHOW_HEADERS()
                Case SenderButton.Name = "UltraButton_CurItem"
                    StartOption_ENTER()
                Case SenderButton.Name = "UltraButton_Graf"
                    StartOption_Graf()
                Case SenderButton.Name = "UltraButton_Graf_Text"
                    StartOption_Graf_TEXT()
                Case SenderButton.Name = "UltraButton_Graf_All"
                    StartOption_Graf_ALL()
                Case SenderButton.Name = "UltraButton_Graf_Plus"
                    StartOption_Graf_PLUS()
                Case SenderButton.Name = "UltraButton_Graf_Minus"
                    StartOption_Graf_MINUS()
                Case SenderButton.Name = "UltraButton_Graf_Left"
                    StartOption_Graf_LEFT()
                Case SenderButton.Name = "UltraButton_Graf_LeftAll"
                    StartOption_Graf_LEFT_ALL()
                Case SenderButton.Name = "UltraButton_Graf_Right"
                    StartOption_Graf_RIGHT()
                Case SenderButton.Name = "UltraButton_Graf_RightAll"
                    StartOption_Graf_RIGHT_ALL()
                Case SenderButton.Name = "UltraButton_Tisak"
                    StartOption_TISAK()
                Case SenderButton.Name = "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843012" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "START OPTION FUNCTION"
#Region "START OPTION SHOW OR HIDE HEADERS ON TABLE BAND"
    '========================================================================SHOW-HIDE BOLDED HEADERS=========================================================================================
    'POKAZATI OR SAKRITI NASLOVNU Zaglavlje TABELE
    Sub StartOption_SHOW_HEADERS()
        ' The state of band 0 decides the toggle and band 1 is forced to match it. Because
        ' InitializeLayout hides both, the first call shows them.
        Try
            If UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True Then
                'IF POKAZANO
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            Else
                'IF SAKRIVEN
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843013" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "START OPTION ENTER ON GRID"
    '========================================================================ENTER PRESSED OPOSITE OPTION ON GRID=========================================================================================
    'DEFINISANE AKOJE NA ENTER KEY KLIK
    Sub StartOption_ENTER()
        ' Toggles only the active row. With no active row nothing happens, so Enter and
        ' UltraButton_CurItem do nothing until a row has been activated.
        Try
            'AKO JE ZASIGURNO OBJEKT
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                If UltraGrid_Main.ActiveRow.IsExpanded = True Then
                    'STANISE
                    UltraGrid_Main.ActiveRow.Expanded = False
                Else
                    'RASIRI
                    UltraGrid_Main.ActiveRow.Expanded = True
                End If
            End If
        Catch ex As Exception
            ' This handler's prefix does not follow the sequence used by the neighbouring methods.
            ' Search the log by this exact value.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88430104" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "START OPTION EXPAND ALL ROWS-COLLAPSE ALL ROWS-SORT"
    'ROWS EXPAND ALL
    'FIRST PARAMETER ZA EXPAND IS TOTAL LEVEL
    Sub StartOption_EXPAND_ALL()
        ' Uses the same helper that InitializeLayout calls on binding, so pressing Plus or A
        ' brings back the initial fully expanded state after a collapse.
        Try
            'Ovo je dodano u Layout Initialised
            '1 tip -sve ostale prosiriti
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_ExpandAll(UltraGrid_Main)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'ROWS COLLAPS ALL
    'FIRST PARAMETER ZA COLAPS IS TOTAL LEVEL
    Sub StartOption_COLLAPSE_ALL()
        Try
            ' Collapsing hides the payment rows under each day. Rows can still be opened one at a
            ' time with Enter or UltraButton_CurItem.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_CollapseAll(UltraGrid_Main)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843016" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "START OPTIONS GRAF"
    'PRIKAZ GRAFICKE POVRSINE - obuhvata PRIKAZ SAMO LISTE - KOMBINOVANI PRIKAZ (OD 10% DO 90% POVRSINE U ZAVISNOSTI OD TIPA DEVICE) + FULL SCREEN GRAF
    Public Sub StartOption_Graf()
        ' Cycles list only → list and graph → graph only → list only, then reapplies the splitter.
        ' A value outside these three matches no branch and the layout is reapplied unchanged.
        Try
            'OVDJE MJENJAMO PROMJENU VELICINE
            If enum_FrmListView = mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = mod_CONSTANTS.Enum_FormListView.GRAPH_FULL_SCREEN
            ElseIf enum_FrmListView = mod_CONSTANTS.Enum_FormListView.GRAPH_FULL_SCREEN Then
                enum_FrmListView = mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN
            End If
            Call DisplayGraphAndList()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles NO_LABEL → CHART_TEXT → CHART_AND_ASIX_TEXT → ASIX_TEXT → NO_LABEL. Any other value,
    ''' including one the enum may hold before the first call, also lands on NO_LABEL through the
    ''' Else. The chosen view is then handed to the chart helper.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()
        Try
            If enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = mod_CONSTANTS.Enum_ChartView.NO_LABEL
            End If
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_LINE_VIEW(UltraChart_Main, enum_ChartDisplay)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'First menu
    Public Sub StartOption_Graf_ALL()
        ' Resets zoom and scroll on both axes. The other chart options treat Scale as a fraction
        ' in (0, 1], with 1 as the widest, and Scroll as a position in [0, 1], so this shows the
        ' whole chart. The Plus, Minus and scroll options below change only the X axis.
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_PLUS()
        Try
            ' Zooms in by cutting Scale by a tenth of its current value, so each press multiplies
            ' it by 0.9: 1 → 0.9 → 0.81. The floor of 0.0001 keeps it above zero.
            Dim lastCurrentScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim tmpCurrentVALUE As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - lastCurrentScale
            If tmpCurrentVALUE < 0.0001 Then
                tmpCurrentVALUE = 0.0001
            End If
            UltraChart_Main.Axis.X.ScrollScale.Scale = tmpCurrentVALUE
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_MINUS()
        Try
            ' Zooms out by adding a tenth of the current value, capped at 1. This step is not the
            ' exact inverse of Plus: 1 → 0.9 after Plus, then 0.9 → 0.99 after Minus.
            Dim lastCurrentScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim tmpCurrentVALUE As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + lastCurrentScale
            If tmpCurrentVALUE > 1 Then
                tmpCurrentVALUE = 1
            End If
            UltraChart_Main.Axis.X.ScrollScale.Scale = tmpCurrentVALUE
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_LEFT()
        Try
            ' Scrolls left by a third of the visible fraction. For example, Scale 0.3 and Scroll
            ' 0.5 give 0.4. The result is floored at 0.0001, so only LEFT_ALL sets Scroll to
            ' exactly 0.
            Dim CurrentScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim CurrentSCROLL As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim newCurrentSCROLL As Double = CurrentSCROLL - (CurrentScale / 3)
            If newCurrentSCROLL < 0.0001 Then
                newCurrentSCROLL = 0.0001
            End If
            UltraChart_Main.Axis.X.ScrollScale.Scroll = newCurrentSCROLL
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843022" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_LEFT_ALL()
        Try
            ' Jumps to the start of the X axis and leaves the zoom level as it is.
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_RIGHT()
        Try
            ' Mirror of LEFT: adds a third of the current Scale and caps at 1. For example, Scale
            ' 0.3 and Scroll 0.95 give 1.
            Dim CurrentScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim CurrentSCROLL As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim newCurrentSCROLL As Double = CurrentSCROLL + (CurrentScale / 3)
            If newCurrentSCROLL > 1 Then
                newCurrentSCROLL = 1
            End If
            UltraChart_Main.Axis.X.ScrollScale.Scroll = newCurrentSCROLL
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            ' Jumps to the end of the X axis and leaves the zoom level as it is.
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843025" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region
#Region "START ISPIS TISAK PRINT"
    'ISPIS TISAK PRINTAJ..F7 KLIK
    Sub StartOption_TISAK()
        ' Opens the output chooser modally and then acts on its v_Selected_Index: 1 through 5 each
        ' call one StartOption method below, and any other value, such as a cancelled chooser,
        ' does nothing.
        Try
            'VARIJABLE INDEX
            '1 -  TISAK NA POS
            '2 -  TISAK NA A4
            '3 -  KREIRAJ PDF
            '4 -  KREIRAJ EXCEL
            '5 -  PROSLIJEDI NA EMAIL
            '6 -  CANCEL..NOTHING
            'F7 KAD JE KLIK NA FORMI STAMPAJ..OTVORI PRINT SELECT BOC
            Dim frm_print_select As New frm_Pub_PRINT_SELECT()
            frm_print_select.ShowDialog()
            'FRESH SCREEN
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            'AKO JE 0=NOTHING = ESC-CANCEL..BIRANJE PRINT EXTENZIJE EXPORT
            Select Case frm_print_select.v_Selected_Index
                Case Is = 1
                    Call StartOption_PRINT_POS()
                Case Is = 2
                    Call StartOption_PRINT_A4()
                Case Is = 3
                    Call StartOption_CREATE_PDF()
                Case Is = 4
                    Call StartOption_CREATE_EXCEL()
                Case Is = 5
                    Call StartOption_EMAIL_SEND()
                Case Else
                    'nista nemoj
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843026" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_POS()
        Try
            ' The POS print form gets the configured POS printer and the report's TOTAL figure in
            ' its constructor, then receives the whole report object with the print index that
            ' selects this report's layout.
            Dim FRM_PRINT_POS As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, var_CurrentObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL)
            FRM_PRINT_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA)
            Call FRM_PRINT_POS.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843027" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try
            ' The A4 form gets the same report object and print index as the POS path, through
            ' StartPrint_A4_SetData, before it is shown modally.
            Dim FRM_PRINT_A4 As New frm_Pub_PRINT_A4()
            FRM_PRINT_A4.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA)
            FRM_PRINT_A4.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843028" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_PDF()
        Try
            Dim str_file_name As String
            ' File name = trimmed v_PoslProstor + "_" + trimmed v_NapUredaj + " " + report title +
            ' " " + start-end dates as dd.MM.yyyy. The same expression is repeated for Excel and
            ' email, so change all three together to keep names consistent.
            str_file_name = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA & " " & Me.var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & Me.var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA, str_file_name, Me.var_CurrentObj)
        Catch ex As Exception
            ' Unlike the other options, the three file-producing methods also show the exception
            ' message in the shared message box before logging, so the user sees why no file
            ' appeared.
            Dim FrmMsgBox As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FrmMsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843029" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim str_file_name As String
            str_file_name = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA & " " & Me.var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & Me.var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            'EXPORT EXECL------------------------------------------------------------------------------------------------------------------------------------------
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA, str_file_name, var_CurrentObj, UltraGrid_Main)
        Catch ex As Exception
            Dim FrmMsgBox As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FrmMsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843030" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim str_file_name As String
            str_file_name = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA & " " & Me.var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & Me.var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' Email uses the same print index, file name and report object as the PDF path.
            ' Failures are shown and logged the same way.
            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA, str_file_name, Me.var_CurrentObj)
        Catch ex As Exception
            Dim FrmMsgBox As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FrmMsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8843031" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#End Region
#End Region
End Class
