''' <summary>
''' Shows a report object's result DataView as a grid and a column chart, and lets the user sort,
''' filter by category, resize the grid and chart panes, zoom and scroll the chart, and export to
''' Excel. The caller creates the form and must call SetData before any sort, filter or export
''' option, because those all read Var_CurObj_UtrosakSirovine. SetData binds the grid, applies the
''' default sort and builds the chart. Later actions change that same DataView's Sort or RowFilter,
''' so the grid follows without a new query. Keyboard keys and the touch buttons both route to the
''' same StartOption_* methods, and the form keeps only the pane layout and chart label mode as
''' state of its own.
''' </summary>
Public Class Frm_Custom_Jallero_UTROSAK_SIROVINE

    'Form objects
    Public Var_CurObj_UtrosakSirovine As cls_izvj_Mat_UTROSAK_SIROVINE

    'Variable
    Private FILTER_OPTIONS_dtable As DataTable        'filter
    ''' <summary>
    ''' Pane layout state that StartOption_Graf cycles and DisplayGraphAndList applies. It is never
    ''' initialised here, so the first layout is the enum's default value.
    ''' </summary>
    Private enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Chart label mode that StartOption_Graf_TEXT cycles through four values before passing it to
    ''' the chart helper.
    ''' </summary>
    Private enum_ChartDisplay As Enum_ChartView

#Region "FORM EVENTS"


    ''' <summary>
    ''' Builds the form in a fixed order: skin first, then texts, then the initial split. SetData is
    ''' not called here, so the grid and chart stay empty until the caller supplies data.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            ' Texts are assigned after Display_GUI, so the skin helpers set colours and fonts
            ' before any text is written.
            SetAllStaticStrings()
            ' Applies whatever pane layout the uninitialised enum_FrmListView field holds.
            DisplayGraphAndList()

            'hide unused labels
            lbl_Stat_TOTAL_PICE.Visible = False
            ' The total labels are hidden here, but SetData and ApplyFilter still write values
            ' into them, so showing them again needs no other change.
            lbl_Stat_TOTAL_HRANA.Visible = False
            lbl_Stat_TOTAL_OSTALO.Visible = False
            lbl_Stat_TOTAL_TRGOVINA.Visible = False
            lbl_Stat_TOTAL.Visible = False
            lbl_TOTAL_PICE.Visible = False
            lbl_TOTAL_HRANA.Visible = False
            lbl_TOTAL_OSTALO.Visible = False
            lbl_TOTAL_TRGOVINA.Visible = False
            lbl_TOTAL.Visible = False


            ' The config flag decides between a fixed single border and no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                'resizable
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            Else
                'top form without border
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Any failure in construction is only logged, so the form can still open with part of
            ' its setup done.
            mod_log_ErrorFileWrite(98023000 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts that mirror the touch buttons, each calling the same StartOption_* method
    ''' the matching button uses in UltraButton_AllButtons_Click.
    ''' </summary>
    Private Sub frm_adminReport_ResultList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Keys not listed fall through with no action.
            Select Case e.KeyCode

                Case Keys.F1

                    StartOption_Graf()

                Case Keys.F2

                    StartOption_REDOSLIJED()

                Case Keys.F5

                    StartOption_Graf_TEXT()

                Case Keys.F6

                    StartOption_Graf_ALL()

                Case Keys.Oemplus

                    StartOption_Graf_PLUS()

                Case Keys.OemMinus

                    StartOption_Graf_MINUS()

                Case Keys.Left

                    StartOption_Graf_LEFT()
                    ' The arrow keys are marked handled so that, besides scrolling the chart, they
                    ' are not processed further as well.
                    e.Handled = True

                Case Keys.Right

                    StartOption_Graf_RIGHT()
                    e.Handled = True

                Case Keys.F8

                    StartOption_Graf_LEFT_ALL()

                Case Keys.F9

                    StartOption_Graf_RIGHT_ALL()

                Case Keys.F7

                    StartOption_CREATE_EXCEL()


                Case Keys.F10

                    'start kalkulator
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11

                    'Display the calendar.
                    memFrm_Calendar.ShowDialog()

                Case Keys.F12

                    StartOption_FILTER()

                Case Keys.Escape

                    ' Setting DialogResult on a form shown with ShowDialog closes it, so Escape
                    ' acts like the Cancel button.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023001 & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region

#Region "CHART EVENTS"


    ''' <summary>
    ''' Runs when the chart gets data it cannot draw, such as an empty view. It replaces the chart
    ''' with a centred message in the headline colour.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived

        Try

            e.Text = frmReport_UtrosakSirovine_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18.0!)
            ' With best fit on, the label size can change from the 18-point Tahoma base to fit the
            ' chart area.
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023034 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "FORM SETTINGS - I/O"

    ''' <summary>
    ''' Fills every caption from the shared string resources. The only literal is the Excel button
    ''' text.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            'Content of form
            Me.Text = frmReport_UtrosakSirovine_Caption   'Element of internazionalization
            lab_F_options_1.Text = frmReport_UtrosakSirovine_F_option_1
            lab_F_options_2.Text = frmReport_UtrosakSirovine_F_option_2

            lbl_Stat_TOTAL_PICE.Text = str_PT_UKUPNO_PICE
            lbl_Stat_TOTAL_HRANA.Text = str_PT_UKUPNO_HRANA
            lbl_Stat_TOTAL_OSTALO.Text = str_PT_UKUPNO_OSTALO
            lbl_Stat_TOTAL_TRGOVINA.Text = str_PT_UKUPNO_TRGOVINA
            lbl_Stat_TOTAL.Text = str_PT_UKUPNO
            ' The filter label starts with a dash meaning no filter; ApplyFilter writes the same
            ' text when the filter is cleared.
            lbl_Filter.Text = str_PT_FILTER & " -"

            'Top menue
            UltraButton_Graf.Text = str_Btn_GRAF
            UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL
            UltraButton_Redoslijed.Text = str_Btn_RED
            UltraButton_Filter.Text = str_Btn_FILTER
            UltraButton_Tisak.Text = "EXCEL"

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023002 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the report object and drives the whole display from it: header labels, grid binding,
    ''' default sort, totals, row count and chart. Grid and chart both read the object's
    ''' ResultDView, so sorting and filtering later only touch that view.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_izvj_Mat_UTROSAK_SIROVINE)

        Try

            'Save local objects & variable
            Var_CurObj_UtrosakSirovine = inObj

            'Initialize content of form
            Select Case inObj.enum_PeriodType
                ' A daily report shows one date, a period report shows start and end. Any other
                ' period type leaves both labels as they were.
                Case Enum_Period_Type.DNEVNO
                    lbl_main.Text = frmReport_UtrosakSirovine_DNEVNO_IZVJESCE
                    lbl_period.Text = str_PT_ZA_DAN & " " & inObj.Selected_Day.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.PERIOD
                    lbl_main.Text = frmReport_UtrosakSirovine_PERIOD_IZVJESCE
                    lbl_period.Text = str_PT_ZA_PERIOD & " " & inObj.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & inObj.Selected_Day_End.ToString("dd.MM.yyyy")
            End Select

            'payment type
            If inObj.PayType_Name <> "" Then
                ' A named payment type takes priority. If none is named, an excluded payment type
                ' is shown instead, and if neither is set the label is cleared.
                lbl_pay_type.Text = str_PT_VRSTA_PLACANJA & " " & inObj.PayType_Name
            ElseIf inObj.PayType_Exclude_Name <> "" Then
                lbl_pay_type.Text = str_PT_ZA_SVA_PLACANJA_OSIM & " " & inObj.PayType_Exclude_Name
            Else
                lbl_pay_type.Text = ""
            End If

            ' The description label reflects the object's SviSkladisniDokumenti flag and switches
            ' between two fixed texts.
            If inObj.SviSkladisniDokumenti Then
                lbl_description.Text = str_UKLJUCENI_SVI_SKLADISNI_DOKUMENTI
            Else
                lbl_description.Text = str_UKLJUCENI_IZLAZNI_RACUNI
            End If

            'fill grid and chart
            UltraGrid_Main.DataSource = Var_CurObj_UtrosakSirovine.ResultDView
            ' Each call to SetData resets sorting to index 1, the si_ime case in
            ' Apply_SortByCurrentIndex, whatever sort was chosen before.
            Var_CurObj_UtrosakSirovine.SortBy_Index = 1
            Apply_SortByCurrentIndex()

            'Totals 
            lbl_TOTAL_PICE.Text = Var_CurObj_UtrosakSirovine.Total_PICE.ToString("####,##0.00")
            lbl_TOTAL_HRANA.Text = Var_CurObj_UtrosakSirovine.Total_HRANA.ToString("####,##0.00")
            lbl_TOTAL_OSTALO.Text = Var_CurObj_UtrosakSirovine.Total_OSTALO.ToString("####,##0.00")
            lbl_TOTAL_TRGOVINA.Text = Var_CurObj_UtrosakSirovine.Total_TRGOVINA.ToString("####,##0.00")
            lbl_TOTAL.Text = Var_CurObj_UtrosakSirovine.Total.ToString("####,##0.00")
            ' The count comes from the grid's rows, so it matches what the bound view shows,
            ' including any RowFilter already on it.
            UltraGrid_Main.Text = frmSirovineNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            'Chart
            SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, Var_CurObj_UtrosakSirovine.ResultDTable, Var_CurObj_UtrosakSirovine.ResultDView, "si_ime", "KOLICINA", "<DATA_VALUE:###,0.0000>")


        Catch ex As Exception
            mod_log_ErrorFileWrite(98023007 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the category filter stored on the report object to the shared DataView, asks the
    ''' object to recalculate its totals, and refreshes the totals labels and the row count. It is
    ''' called by StartOption_FILTER after the two filter fields are set.
    ''' </summary>
    Public Sub ApplyFilter()

        Try

            'Filter data
            If Var_CurObj_UtrosakSirovine.Filter_Main_Index = 0 Then
                ' Index 0 is the no-filter row that StartOption_FILTER adds to the option table,
                ' so choosing it clears the RowFilter.
                Var_CurObj_UtrosakSirovine.ResultDView.RowFilter = ""
                lbl_Filter.Text = str_PT_FILTER & " -"
            Else
                ' A substring LIKE match on sysk_name. Single quotes are doubled so the name stays
                ' one DataView string literal: for example, ab'c becomes '%ab''c%'. Any category
                ' whose name contains the chosen name also matches.
                Var_CurObj_UtrosakSirovine.ResultDView.RowFilter = "sysk_name LIKE'%" & Replace(Var_CurObj_UtrosakSirovine.Filter_Main_Description, "'", "''") & "%'"
                ' The label shows the chosen description without the quote doubling.
                lbl_Filter.Text = str_PT_FILTER & " " & Var_CurObj_UtrosakSirovine.Filter_Main_Description
            End If

            'Set total variable
            Var_CurObj_UtrosakSirovine.RecalculateTotalBasedOnFilter()

            'Totals
            lbl_TOTAL_PICE.Text = Var_CurObj_UtrosakSirovine.Total_PICE.ToString("####,##0.00")
            lbl_TOTAL_HRANA.Text = Var_CurObj_UtrosakSirovine.Total_HRANA.ToString("####,##0.00")
            lbl_TOTAL_OSTALO.Text = Var_CurObj_UtrosakSirovine.Total_OSTALO.ToString("####,##0.00")
            lbl_TOTAL_TRGOVINA.Text = Var_CurObj_UtrosakSirovine.Total_TRGOVINA.ToString("####,##0.00")
            lbl_TOTAL.Text = Var_CurObj_UtrosakSirovine.Total.ToString("####,##0.00")
            ' After a filter the count drops to the rows the RowFilter keeps.
            UltraGrid_Main.Text = frmSirovineNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_log_ErrorFileWrite(2004500200 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "SORTING"


    ''' <summary>
    ''' Create DataTable with all sort for Grid. By clicking on column. This is only manual sort. By using "SQL KEYWORD" in SQL query. Or by "SORTING OF DATAVIEW"
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOrderDatatable() As DataTable

        ' Row SortIndex values must match the cases in Apply_SortByCurrentIndex, because
        ' StartOption_REDOSLIJED copies the chosen row's SortIndex straight into SortBy_Index.
        Try

            Dim dataTable = New DataTable()

            'Create Columns
            dataTable.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
            dataTable.Columns.Add("SortByName", System.Type.GetType("System.String"))

            'Add Rows
            dataTable.Rows.Add(New Object() {"1", str_SortBy_NAZIV_SIROVINE})
            dataTable.Rows.Add(New Object() {"2", str_SortBy_KATEGORIJA})
            dataTable.Rows.Add(New Object() {"3", str_SortBy_KOLICINA})

            Return dataTable

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023003 & vbNewLine & ex.ToString)
            ' On failure the caller gets Nothing, and StartOption_REDOSLIJED passes that on to the
            ' selection dialog.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Turns SortBy_Index into a DataView sort column and keeps the object's SortBy_Description and
    ''' the label in step with it. The chart text is then refilled from the same view, so chart
    ''' order follows the grid.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()

        Try

            'Changed "Grid & Chart" only by "SortBy_Index".
            Select Case Var_CurObj_UtrosakSirovine.SortBy_Index
                ' Three indices are handled: 1 sorts by si_ime, 2 by sysk_name, and 3 by KOLICINA,
                ' all ascending. Any other value keeps the previous sort and description, but the
                ' chart text is still refilled.
                Case 1
                    'naziv_sirovine
                    Var_CurObj_UtrosakSirovine.ResultDView.Sort = "si_ime"
                    Var_CurObj_UtrosakSirovine.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                Case 2
                    'kategorija
                    Var_CurObj_UtrosakSirovine.ResultDView.Sort = "sysk_name"
                    Var_CurObj_UtrosakSirovine.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                Case 3
                    'Kolicina
                    Var_CurObj_UtrosakSirovine.ResultDView.Sort = "KOLICINA"
                    Var_CurObj_UtrosakSirovine.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_KOLICINA
            End Select

            ' Refilling after the Sort change keeps chart labels in the new row order. The value
            ' format has four decimals, matching the N4 grid format of KOLICINA.
            SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(UltraChart_Main, Var_CurObj_UtrosakSirovine.ResultDView, "si_ime", "<DATA_VALUE:###,0.0000>")

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023004 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "DISPLAYS"


    ''' <summary>
    ''' Sets the splitter from enum_FrmListView. Distance 0 is used for the full-list layout and the
    ''' full container height for the full-graph layout.
    ''' </summary>
    Public Sub DisplayGraphAndList()

        Try

            'Display GRAPH and LIST
            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    ' For the mixed layout the split sits at a third of the height. The Double
                    ' result is rounded when stored as Integer, so a 601-pixel container gives
                    ' 200.
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height / 3
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite(45552522556 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies skin styles to labels, grid and buttons, then shows either the touch button panels
    ''' or the F-key hint labels depending on program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            ' The back colour comes from the shared form skin object, which the chart message also
            ' uses for its headline colour.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABELS
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_pay_type)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_TOTAL_PICE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_TOTAL_HRANA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_TOTAL_OSTALO)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_TOTAL_TRGOVINA)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_TOTAL)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_PICE)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_HRANA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_OSTALO)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_TRGOVINA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            'Grid
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'ULTRA_BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Filter)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'navigation buttons
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            'DISABLE UNUSED OBJECTS
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                'hide unused Buttons
                Panel_Buttons_UpDown.Visible = False
                ' On the PC program type both button panels are hidden and the grid fills its
                ' area, so only keyboard shortcuts and the F-key labels remain.
                Panel_Bottom_Buttons.Visible = False
                ' Fill docking lets the grid take the space left by the hidden navigation panel.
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
                UltraButton_Redoslijed.Visible = False
                UltraButton_Filter.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' The F-key hint labels appear only when the touch buttons are hidden, and the two
                ' branches set them opposite ways.
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                'show Buttons
                Panel_Buttons_UpDown.Visible = True
                ' In the other branch, every button and both panels that the PC branch hid are
                ' shown again.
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
                UltraButton_Redoslijed.Visible = True
                UltraButton_Filter.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                ' The hint labels are hidden while the touch buttons are on screen.
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023005 & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Resize navigator buttons - Dynamicly. Procedure is called in RESIZE event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        ' Stacks the four navigation buttons to fill the panel height with a fixed gap between
        ' them.
        Try

            ' The count must match the four buttons placed below, or the heights will not add up
            ' to the panel height.
            Dim numOfButtons As Integer = 4
            Dim srednjaVrijednost As Integer = Panel_Buttons_UpDown.Height
            ' Panel height minus three gaps, split four ways. For example, a 400-pixel panel with
            ' a gap of 4 gives (400 - 12) / 4 = 97, and the "/" result is rounded when it is
            ' stored as Integer.
            Dim visina As Integer = (srednjaVrijednost - (numOfButtons - 1) * var_RazmakIzmedjuBotuna) / numOfButtons

            UltraButton_page_up.Height = visina
            UltraButton_up.Height = visina
            UltraButton_down.Height = visina
            UltraButton_page_down.Height = visina

            'LOCATIONS   (NOT For all buttons on X asix you must have FIXED sizes)
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            ' Each Y is the number of buttons above times (visina + gap). With the numbers above,
            ' the four buttons start at 0, 101, 202 and 303.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, visina + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * visina) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * visina) + (3 * var_RazmakIzmedjuBotuna))

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023027 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Resize Bottom buttons - Dynamicly. Procedure is called in RESIZE event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            ' Thirteen buttons share the panel width, and this count must match the buttons sized
            ' and placed below.
            Dim numOfButtons As Integer = 13

            Dim srednjaVrijednostX As Integer = Panel_Bottom_Buttons.Width
            Dim srednjaVrijednostY As Integer = Panel_Bottom_Buttons.Height


            ' Width minus twelve gaps, split thirteen ways. For example, 1300 pixels with a gap of
            ' 4 gives 1252 / 13 = 96.3, stored as 96.
            Dim sirina As Integer = (srednjaVrijednostX - (numOfButtons - 1) * var_RazmakIzmedjuBotuna) / numOfButtons

            UltraButton_Graf.Width = sirina
            UltraButton_Graf_Text.Width = sirina
            UltraButton_Graf_All.Width = sirina
            UltraButton_Graf_Plus.Width = sirina
            UltraButton_Graf_Minus.Width = sirina
            UltraButton_Graf_LeftAll.Width = sirina
            UltraButton_Graf_Left.Width = sirina
            UltraButton_Graf_Right.Width = sirina
            UltraButton_Graf_RightAll.Width = sirina
            UltraButton_Redoslijed.Width = sirina
            UltraButton_Filter.Width = sirina
            UltraButton_Tisak.Width = sirina
            UltraButton_Cancel.Width = sirina

            'LOCATION   (NOT For all buttons on X asix you must have FIXED sizes)
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y) 'fix
            ' Buttons are placed left to right by slot: slot n starts at n * (sirina + gap). The
            ' slot order here sets the on-screen order, not the order of the Width lines above.
            UltraButton_Filter.Location = New Point(sirina + var_RazmakIzmedjuBotuna, UltraButton_Filter.Location.Y) 'fix
            ' Graf is slot 2, so with the example numbers it starts at 2 * 96 + 2 * 4 = 200.
            UltraButton_Graf.Location = New Point(2 * sirina + 2 * var_RazmakIzmedjuBotuna, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(3 * sirina + 3 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(4 * sirina + 4 * var_RazmakIzmedjuBotuna, UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(5 * sirina + 5 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(6 * sirina + 6 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(7 * sirina + 7 * var_RazmakIzmedjuBotuna, UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(8 * sirina + 8 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(9 * sirina + 9 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point(10 * sirina + 10 * var_RazmakIzmedjuBotuna, UltraButton_Graf_RightAll.Location.Y)
            UltraButton_Tisak.Location = New Point(11 * sirina + 11 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            ' Cancel takes the last slot. The next line stretches it to the panel's right edge so
            ' that rounding loss does not leave a gap: in the example it starts at 1200 and
            ' becomes 100 wide instead of 96.
            UltraButton_Cancel.Location = New Point(12 * sirina + 12 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)


            'size x. This button is last.
            UltraButton_Cancel.Width = srednjaVrijednostX - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023028 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "ULTRAGRID SPECIFIC EVENTS"

    ''' <summary>
    ''' Keeps the active row selected, so the selection follows activation when the navigation
    ''' buttons move through the grid.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        ' ActiveRow is read without a check, so an activation that leaves no active row throws,
        ' and the exception is only logged.
        Try

            'select row - this is important to directy move mouse on scroll buttons
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023013 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid gets its data source. The shared helper first runs on all columns, then
    ''' the nine listed columns are set up with header, number format, width, alignment and the
    ''' final argument, which runs 0 to 8 in the order listed.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            'initialize grid
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            'Setups
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            ' Two lines for headers give long column captions room to wrap.
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            ' The si_sifra, gs_name and np_name headers are literal texts, while the others come
            ' from the string resources.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_sifra", "Šifra", "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 80, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gs_name", "Grupa", "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)
            ' N4 shows quantities with four decimals, while the two price columns below use N2.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA", str_GridHeader_KOLICINA, "N4", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ProsNabCijena_VPC", str_GridHeader_ZADNJA_PROS_NAB_VPC, "N2", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Ukupno_VPC", str_GridHeader_UK_POS_NAB_VPC, "N2", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "np_name", "Plaćanje", "", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)


        Catch ex As Exception
            mod_log_ErrorFileWrite(98023014 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "ULTRA BUTTONS"

    ''' <summary>
    ''' All four navigation buttons share this handler. Each passes its own control name to the grid
    ''' helper, so renaming one of these buttons changes what the helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click

        Try

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CType(sender, Infragistics.Win.Misc.UltraButton).Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023008 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches every toolbar button by its control Name string. A button renamed in the designer
    ''' matches no Case and silently does nothing.
    ''' </summary>
    Private Sub UltraButton_AllButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Redoslijed.Click, UltraButton_Filter.Click, UltraButton_Cancel.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_RightAll.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_All.Click, UltraButton_Graf.Click

        Try

            Dim inButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The cases call the same methods as the keyboard shortcuts in the KeyDown handler, so
            ' the two paths behave the same.
            Select Case inButton.Name

                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_Tisak"
                    StartOption_CREATE_EXCEL()
                Case "UltraButton_Filter"
                    StartOption_FILTER()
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
            mod_log_ErrorFileWrite(98023012 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a modal sort-choice list built from GetOrderDatatable. On OK it stores the chosen
    ''' index and re-sorts the existing view.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()

        Try

            ' List filter SortBy
            Dim FORM_LIST_SELECT_SMALL_SortBy = New frm_Pub_LIST_SELECT_SORTBY()
            FORM_LIST_SELECT_SMALL_SortBy.SetData(GetOrderDatatable)
            ' ShowDialog blocks until the list closes, so DialogResult can be read right after.
            FORM_LIST_SELECT_SMALL_SortBy.ShowDialog()

            ' Cancelling the list leaves SortBy_Index and the current sort as they were.
            If FORM_LIST_SELECT_SMALL_SortBy.DialogResult = DialogResult.OK Then

                'set index from table sortingOptions
                Var_CurObj_UtrosakSirovine.SortBy_Index = FORM_LIST_SELECT_SMALL_SortBy.sel_SortByRow.Cells("SortIndex").Value

                'with datagrid you don't need new query :) just change sort
                Apply_SortByCurrentIndex()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023017 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a modal list of categories plus a no-filter entry. On OK it copies the chosen id and
    ''' name to the report object and calls ApplyFilter.
    ''' </summary>
    Public Sub StartOption_FILTER()

        Try

            ' The category table is loaded on first use and reused later, so the database is
            ' queried once per form instance.
            If FILTER_OPTIONS_dtable Is Nothing Then
                FILTER_OPTIONS_dtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA
                ' The no-filter row is added once, right after loading, with id 0, which
                ' ApplyFilter treats as clearing the filter. It assumes the table's first two
                ' columns are the id and the name read back below.
                FILTER_OPTIONS_dtable.Rows.Add(0, frm_StanjeSklad_FilterOption_BEZ_FILTERA)
            End If

            ' List filter SortBy
            Dim FORM_LIST_SELECT_SMALL_SortBy = New frm_Pub_LIST_SELECT_SMALL
            ' The list mode tells the selection form which kind of data it is showing.
            FORM_LIST_SELECT_SMALL_SortBy.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_SIROVINA
            FORM_LIST_SELECT_SMALL_SortBy.SetData(FILTER_OPTIONS_dtable)
            FORM_LIST_SELECT_SMALL_SortBy.ShowDialog()

            'refresh form
            Me.Refresh()
            ' Repaints this form after the dialog closes and before the filter work starts.
            Application.DoEvents()

            If FORM_LIST_SELECT_SMALL_SortBy.DialogResult = DialogResult.OK Then

                ' The sysk_id_pk cell of the chosen row becomes Filter_Main_Index, so the added
                ' no-filter row yields 0.
                Var_CurObj_UtrosakSirovine.Filter_Main_Index = FORM_LIST_SELECT_SMALL_SortBy.sel_SortByRow.Cells.Item("sysk_id_pk").Value
                Var_CurObj_UtrosakSirovine.Filter_Main_Description = FORM_LIST_SELECT_SMALL_SortBy.sel_SortByRow.Cells.Item("sysk_name").Value

                ' Nothing is applied when the dialog is cancelled, so the previous filter stays.
                ApplyFilter()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite(32221219 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "NAVIGATION BUTTONS"

    ''' <summary>
    ''' Cycles the layout: full list, then list and graph, then full graph, then back to full list.
    ''' Any other value also goes to full list.
    ''' </summary>
    Public Sub StartOption_Graf()

        Try

            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
            Else
                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If

            DisplayGraphAndList()

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023018 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Cycles four label modes: none, chart text, chart and axis text, axis text only, then none
    ''' again. Any value not listed goes back to none.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()

        Try

            'switch 4 options
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL
            End If

            'set on chart
            SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023019 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets both axes back to Scale 1 and Scroll 0, the upper bound that StartOption_Graf_MINUS
    ''' clamps to and the value StartOption_Graf_LEFT_ALL sets.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()

        Try

            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0


        Catch ex As Exception
            mod_log_ErrorFileWrite(98023020 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Lowers the X-axis Scale by a tenth of its current value. From 1 it goes to 0.9, then 0.81,
    ''' so each step is smaller in absolute terms.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()

        Try

            Dim var_FaktorPromjeneScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim var_NovaScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - var_FaktorPromjeneScale

            ' The floor of 0.0001 keeps Scale above zero however often the key is pressed.
            If var_NovaScale < 0.0001 Then var_NovaScale = 0.0001

            UltraChart_Main.Axis.X.ScrollScale.Scale = var_NovaScale


        Catch ex As Exception
            mod_log_ErrorFileWrite(98023021 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Raises the X-axis Scale by a tenth of its current value. For example, 0.81 becomes 0.891.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()

        Try

            Dim var_FaktorPromjeneScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim var_NovaScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + var_FaktorPromjeneScale

            ' Capped at 1, the same value StartOption_Graf_ALL sets.
            If var_NovaScale > 1 Then var_NovaScale = 1

            UltraChart_Main.Axis.X.ScrollScale.Scale = var_NovaScale

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023022 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the X-axis Scroll back by a third of the current Scale, so the step shrinks as Scale
    ''' shrinks. For example, scroll 0.5 at scale 0.3 becomes 0.4.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()

        Try

            Dim var_Scale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim var_Scroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim var_CalculatedScroll As Double = var_Scroll - var_Scale / 3

            ' The lower clamp is 0.0001 rather than 0, so only StartOption_Graf_LEFT_ALL sets
            ' Scroll to exactly 0.
            If var_CalculatedScroll < 0.0001 Then var_CalculatedScroll = 0.0001

            UltraChart_Main.Axis.X.ScrollScale.Scroll = var_CalculatedScroll

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023023 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Jumps the X-axis Scroll to 0 without changing the Scale.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT_ALL()

        Try

            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023024 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the X-axis Scroll forward by a third of the current Scale. For example, scroll 0.5 at
    ''' scale 0.3 becomes 0.6.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()

        Try

            Dim var_Scale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim var_Scroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim var_CalculatedScroll As Double = var_Scroll + var_Scale / 3

            ' Capped at 1, the value StartOption_Graf_RIGHT_ALL sets directly.
            If var_CalculatedScroll > 1 Then var_CalculatedScroll = 1

            UltraChart_Main.Axis.X.ScrollScale.Scroll = var_CalculatedScroll

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023025 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Jumps the X-axis Scroll to 1 without changing the Scale.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()

        Try

            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1

        Catch ex As Exception
            mod_log_ErrorFileWrite(98023026 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "EXCEL"

    ''' <summary>
    ''' Builds a file name from two trimmed config values, the report title and the report's date or
    ''' date range, then hands the name, report object and grid to the shared Excel export.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()

        Try

            ' The two config values are joined with an underscore and followed by a space before
            ' the title is appended.
            Dim NameForExcelReport As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            ' Dates use dd.MM.yyyy, and a period is written as start-end with no spaces. Any other
            ' period type leaves only the config prefix in the name.
            If Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                NameForExcelReport &= str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE & " " & Var_CurObj_UtrosakSirovine.Selected_Day.ToString("dd.MM.yyyy")
            ElseIf Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.PERIOD Then
                NameForExcelReport &= str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE & " " & Var_CurObj_UtrosakSirovine.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & Var_CurObj_UtrosakSirovine.Selected_Day_End.ToString("dd.MM.yyyy")
            End If

            ' The grid itself is passed, not just the data, so the export can work from what the
            ' grid holds, including its current sort and filter.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE, NameForExcelReport, Var_CurObj_UtrosakSirovine, UltraGrid_Main)

        Catch ex As Exception

            ' Unlike the other handlers in this form, an export failure is also shown to the user
            ' in a modal error box before it is logged.
            Dim FORM_MESSAGEBOX_DB_ERROR As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FORM_MESSAGEBOX_DB_ERROR.ShowDialog()

            mod_log_ErrorFileWrite(30097704 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Class
