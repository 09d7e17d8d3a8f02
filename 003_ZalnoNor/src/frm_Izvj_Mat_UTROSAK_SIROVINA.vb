' A report form that takes a result object through SetData and shows it three ways: a grid bound
' to the object's ResultDView, a column chart built from the same view, and formatted total
' labels. The constructor applies skin styling, static texts and the list/graph split, but holds
' no data until SetData runs. Sorting, filtering, layout switching, chart zoom and scroll, and
' print or export all start from StartOption_* methods, which both the F-key handler and the touch
' buttons call. Sort and filter work by editing the shared DataView's Sort and RowFilter, so the
' grid follows without rebinding. Every method catches its own exceptions and logs them with a
' fixed code.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Izvj_Mat_UTROSAK_SIROVINA
    ''' <summary>
    ''' The result object currently on screen. SetData assigns it, and every sort, filter, total and
    ''' print path reads it, so those paths need SetData to have run first.
    ''' </summary>
    Public Var_CurObj_UtrosakSirovine As cls_izvj_Mat_UTROSAK_SIROVINE
    ''' <summary>
    ''' Cached list of filter choices. StartOption_FILTER loads it from the database on first use,
    ''' and it then stays for the life of this form instance, including the extra "no filter" row
    ''' added with id 0.
    ''' </summary>
    Private FILTER_OPTIONS_dtable As DataTable
    ''' <summary>
    ''' Current split between list and chart. StartOption_Graf cycles it and DisplayGraphAndList
    ''' applies it. The constructor applies whatever default the field starts with.
    ''' </summary>
    Dim enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Current chart label mode, cycled by StartOption_Graf_TEXT and passed on to
    ''' SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW.
    ''' </summary>
    Dim enum_ChartDisplay As Enum_ChartView

#Region "FORM CONSTRUCTOR"
    Public Sub New()
        ' Styling runs first, then texts, then the split layout. None of these steps touch the
        ' result object, so the form can be built before any data exists.
        Try

            ' This call is required by the Windows Form Designer.
            Me.InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            'MAKE GUI
            Display_GUI()

            'STATIC STRINGS
            SetAllStaticStrings()

            'GRAPH AND LIST VIEW
            DisplayGraphAndList()

            ' The configuration flag decides whether the form keeps a fixed single border or shows
            ' with no border at all.
            If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023000" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "FUNKCIONALNOST"
    ''' <summary>
    ''' Maps function keys to the same StartOption methods the bottom buttons call, so keyboard and
    ''' touch use share one code path for each action.
    ''' </summary>
    Private Sub frm_adminReport_ResultList_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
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
                ' Marking Left and Right as handled stops the key from also reaching the focused
                ' control, such as moving inside the grid, after the chart has been scrolled.
                Case Keys.Left ' 37
                    StartOption_Graf_LEFT()
                    e.Handled = True
                Case Keys.Right '39
                    StartOption_Graf_RIGHT()
                    e.Handled = True
                Case Keys.F8
                    StartOption_Graf_LEFT_ALL()
                Case Keys.F9
                    StartOption_Graf_RIGHT_ALL()
                Case Keys.F7
                    StartOption_TISAK()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.F12
                    StartOption_FILTER()
                ' Setting DialogResult closes the form when it was shown modally, and the caller
                ' sees Cancel.
                Case Keys.Escape
                    'CANCEL
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    'CHART INVALID DATA
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try

            ' Raised when the chart has no usable data, for example an empty result. Instead of an
            ' empty plot, a centred headline-coloured message is shown, with its size fitted to
            ' the chart area.
            e.Text = frmReport_UtrosakSirovine_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023034" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "SET DATA"
    ''' <summary>
    ''' Fills captions, total headings and button texts from the language strings. The filter label
    ''' starts as the filter caption plus " -", the same text ApplyFilter sets when no filter is
    ''' active.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = mod_LANGUAGE.frmReport_UtrosakSirovine_Caption

            Me.lab_F_options_1.Text = frmReport_UtrosakSirovine_F_option_1
            Me.lab_F_options_2.Text = frmReport_UtrosakSirovine_F_option_2

            'PERIOD TOTAL
            lbl_Stat_TOTAL_PICE.Text = str_PT_UKUPNO_PICE
            lbl_Stat_TOTAL_HRANA.Text = str_PT_UKUPNO_HRANA
            lbl_Stat_TOTAL_OSTALO.Text = str_PT_UKUPNO_OSTALO
            lbl_Stat_TOTAL_TRGOVINA.Text = str_PT_UKUPNO_TRGOVINA

            lbl_Stat_TOTAL.Text = str_PT_UKUPNO
            'FILTER
            lbl_Filter.Text = str_PT_FILTER & " -"

            'BUTTONS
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
            UltraButton_Tisak.Text = str_Btn_ISPIS

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023002" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds a result object to the form: headings, pay-type and source lines, grid, default sort,
    ''' totals and chart. Calling it again replaces the object and resets the sort to index 1.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_izvj_Mat_UTROSAK_SIROVINE)
        Try
            '#######################################################
            '#### RESULT VIEW
            Var_CurObj_UtrosakSirovine = inObj

            'STATIC STRINGS
            Select Case inObj.enum_PeriodType
                ' Daily results show one day and period results show a start-end range, both as
                ' dd.MM.yyyy. Any other period type leaves the title and period labels unchanged.
                Case Enum_Period_Type.DNEVNO
                    'TITLE
                    lbl_main.Text = frmReport_UtrosakSirovine_DNEVNO_IZVJESCE
                    'DESRIPTION
                    lbl_period.Text = str_PT_ZA_DAN + " " + inObj.Selected_Day.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.PERIOD
                    'TITLE
                    lbl_main.Text = frmReport_UtrosakSirovine_PERIOD_IZVJESCE
                    'DESRIPTION
                    lbl_period.Text = str_PT_ZA_PERIOD + " " + inObj.Selected_Day_Start.ToString("dd.MM.yyyy") + " - " + inObj.Selected_Day_End.ToString("dd.MM.yyyy")
            End Select

            'pay type
            If inObj.PayType_Name <> "" Then
                ' An included pay-type name wins over an excluded one. When both are empty, the
                ' label is cleared.
                lbl_pay_type.Text = str_PT_VRSTA_PLACANJA + " " + inObj.PayType_Name
            ElseIf inObj.PayType_Exclude_Name <> "" Then
                lbl_pay_type.Text = str_PT_ZA_SVA_PLACANJA_OSIM + " " + inObj.PayType_Exclude_Name
            Else
                'ciste sve 
                lbl_pay_type.Text = ""
            End If

            'DESRIPTION
            If inObj.SviSkladisniDokumenti Then
                ' SviSkladisniDokumenti chooses which of two source description texts is shown.
                lbl_description.Text = str_UKLJUCENI_SVI_SKLADISNI_DOKUMENTI
            Else
                lbl_description.Text = str_UKLJUCENI_IZLAZNI_RACUNI
            End If

            ' The grid is bound to the DataView, not the table, so later changes to Sort and
            ' RowFilter on that view show up in the grid directly.
            Me.UltraGrid_Main.DataSource = Var_CurObj_UtrosakSirovine.ResultDView
            ' Forces sort index 1 (the si_ime column) on every SetData, and
            ' Apply_SortByCurrentIndex also refreshes the chart labels for that order.
            Var_CurObj_UtrosakSirovine.SortBy_Index = 1
            Apply_SortByCurrentIndex()

            '#######################################################
            '#### LABELS
            'PERIOD TOTAL
            lbl_TOTAL_PICE.Text = Var_CurObj_UtrosakSirovine.Total_PICE.ToString("####,##0.00")
            ' The "####,##0.00" format always shows two decimals with group separators, e.g.
            ' 1234567.5 becomes "1,234,567.50" under a culture that uses comma grouping.
            lbl_TOTAL_HRANA.Text = Var_CurObj_UtrosakSirovine.Total_HRANA.ToString("####,##0.00")
            lbl_TOTAL_OSTALO.Text = Var_CurObj_UtrosakSirovine.Total_OSTALO.ToString("####,##0.00")
            lbl_TOTAL_TRGOVINA.Text = Var_CurObj_UtrosakSirovine.Total_TRGOVINA.ToString("####,##0.00")
            lbl_TOTAL.Text = Var_CurObj_UtrosakSirovine.Total.ToString("####,##0.00")


            ' The row count is read after binding and sorting, so the caption shows the number of
            ' rows the grid currently displays.
            UltraGrid_Main.Text = frmSirovineNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            '#######################################################
            '#### CHART
            SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, Var_CurObj_UtrosakSirovine.ResultDTable, Var_CurObj_UtrosakSirovine.ResultDView, _
                                        "si_ime", "KOLICINA", "<DATA_VALUE:###,0.0000>") 'BARS UtrosakSirovine 4 decimal - cik i cestice

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023007" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "FILTERI"
    ''' <summary>
    ''' Applies Filter_Main_Index and Filter_Main_Description from the result object to the shared
    ''' view, then recomputes and redisplays the totals. StartOption_FILTER sets both values before
    ''' calling this.
    ''' </summary>
    Public Sub ApplyFilter()
        Try
            ' Index 0 means no filter. StartOption_FILTER adds a row with id 0 for exactly this
            ' choice, and an empty RowFilter shows every row.
            If Me.Var_CurObj_UtrosakSirovine.Filter_Main_Index = 0 Then
                Me.Var_CurObj_UtrosakSirovine.ResultDView.RowFilter = ""
                lbl_Filter.Text = str_PT_FILTER & " -"

            Else
                ' Matches rows whose sysk_name contains the selected description. Single quotes
                ' are doubled so the expression stays valid: a description a'b becomes sysk_name
                ' LIKE'%a''b%'.
                Me.Var_CurObj_UtrosakSirovine.ResultDView.RowFilter = "sysk_name LIKE'%" + Me.Var_CurObj_UtrosakSirovine.Filter_Main_Description.Replace("'", "''") + "%'"
                lbl_Filter.Text = str_PT_FILTER + " " + Me.Var_CurObj_UtrosakSirovine.Filter_Main_Description
            End If

            'FILTER 
            Var_CurObj_UtrosakSirovine.RecalculateTotalBasedOnFilter()

            'PERIOD TOTAL
            lbl_TOTAL_PICE.Text = Var_CurObj_UtrosakSirovine.Total_PICE.ToString("####,##0.00")
            lbl_TOTAL_HRANA.Text = Var_CurObj_UtrosakSirovine.Total_HRANA.ToString("####,##0.00")
            lbl_TOTAL_OSTALO.Text = Var_CurObj_UtrosakSirovine.Total_OSTALO.ToString("####,##0.00")
            lbl_TOTAL_TRGOVINA.Text = Var_CurObj_UtrosakSirovine.Total_TRGOVINA.ToString("####,##0.00")
            lbl_TOTAL.Text = Var_CurObj_UtrosakSirovine.Total.ToString("####,##0.00")

            ' With a filter active, the grid row count drops to the visible rows, and the caption
            ' shows that number.
            UltraGrid_Main.Text = frmSirovineNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2004500200" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "SORT BY"
    ''' <summary>
    ''' Builds the two-column table shown in the sort picker. Each SortIndex value must match a Case
    ''' in Apply_SortByCurrentIndex, because the picked index is stored and applied there.
    ''' </summary>
    Public Function GetOrderDatatable() As DataTable
        Try
            Dim dtable As New DataTable
            '######################################
            'struktura
            dtable.Columns.Add("SortIndex", Type.GetType("System.Int32")) '1
            dtable.Columns.Add("SortByName", Type.GetType("System.String")) '2

            'redoslijed
            dtable.Rows.Add("1", str_SortBy_NAZIV_SIROVINE)
            ' The indexes are given as strings, and the DataTable converts them into the Int32
            ' SortIndex column.
            dtable.Rows.Add("2", str_SortBy_KATEGORIJA)
            dtable.Rows.Add("3", str_SortBy_KOLICINA)

            Return dtable

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023003" + vbNewLine + ex.ToString)
            ' On failure this returns Nothing, and StartOption_REDOSLIJED passes that on to the
            ' picker unchanged.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Turns SortBy_Index into a DataView sort column and writes the same description to the result
    ''' object and to the sort label. An index other than 1, 2 or 3 leaves the sort and texts
    ''' unchanged, but the chart text refresh still runs.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            Select Case Me.Var_CurObj_UtrosakSirovine.SortBy_Index
                Case 1
                    Me.Var_CurObj_UtrosakSirovine.ResultDView.Sort = "si_ime"
                    Me.Var_CurObj_UtrosakSirovine.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAZIV_SIROVINE 'naziv u listi reda
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_NAZIV_SIROVINE 'naziv u MAIN titleu
                Case 2
                    Me.Var_CurObj_UtrosakSirovine.ResultDView.Sort = "sysk_name"
                    Me.Var_CurObj_UtrosakSirovine.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA 'naziv u listi reda
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA 'naziv u MAIN titleu
                Case 3
                    Me.Var_CurObj_UtrosakSirovine.ResultDView.Sort = "KOLICINA"
                    Me.Var_CurObj_UtrosakSirovine.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINA 'naziv u listi reda
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_KOLICINA 'naziv u MAIN titleu
            End Select

            ' After the view is re-sorted, the chart labels are refilled from the view using
            ' si_ime, so the chart follows the new order.
            SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(UltraChart_Main, Var_CurObj_UtrosakSirovine.ResultDView, _
                                        "si_ime", "<DATA_VALUE:###,0.0000>") 'BARS UtrosakSirovine 4 decimal - cik i cestice

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023004" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "GRAPH AND LIST DISPLAY"
    ''' <summary>
    ''' Sets the splitter from enum_FrmListView: 0 gives all height to the second panel, and the
    ''' full height gives it all to the first. Any other value leaves the splitter where it is.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try
            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    Me.SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    ' For the split view, the first panel gets a third of the height, e.g. a
                    ' 600-pixel container puts the splitter at 200.
                    Me.SplitContainerMain.SplitterDistance = CInt(SplitContainerMain.Height / 3)
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    Me.SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45552522556" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "GUI DISPLAY MANAGEMENT"
    ''' <summary>
    ''' Applies skin styles to labels, grid and buttons, then picks the layout by program type. The
    ''' PC type hides every touch button and panel and shows the F-key help labels. Any other type
    ''' does the opposite.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            'FORM BACK COLCOR
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'HEADLINES
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_pay_type)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            'listSapratorInfo & FILTER
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
            'totali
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
            'OPTIONS
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            'DATAGRID
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)


            'BUTTONS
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

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' On PC, the button panels are hidden and the grid is docked to fill, so it takes the
            ' space the panels leave free.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                'DATAGRID dock
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Graf.Visible = False
                UltraButton_Graf_Text.Visible = False
                UltraButton_Graf_All.Visible = False
                UltraButton_Graf_Plus.Visible = False
                UltraButton_Graf_Minus.Visible = False
                UltraButton_Graf_Left.Visible = False
                UltraButton_Graf_LeftAll.Visible = False
                UltraButton_Graf_Right.Visible = False
                UltraButton_Graf_RightAll.Visible = False

                'BUTTONS
                UltraButton_Redoslijed.Visible = False
                UltraButton_Filter.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False

                'BUTTONS UP/DOWN
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                'HELP
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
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

                'BUTTONS
                UltraButton_Redoslijed.Visible = True
                UltraButton_Filter.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True

                'BUTTONS UP/DOWN
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                'HELP
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023005" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height evenly across the four navigation buttons, with
    ''' var_RazmakIzmedjuBotuna between each pair. It runs on every resize, so the buttons keep
    ''' filling the panel.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim NumBtns As Integer = 4
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height
            ' Height is (panel height - 3 gaps) / 4. With height 200 and a gap of 5 this is (200 -
            ' 15) / 4 = 46.25, rounded by CInt to 46.
            Dim BtnHeight As Integer = CInt((PanelHeight - (NumBtns - 1) * var_RazmakIzmedjuBotuna) / NumBtns)

            UltraButton_page_up.Height = BtnHeight
            UltraButton_up.Height = BtnHeight
            UltraButton_down.Height = BtnHeight
            UltraButton_page_down.Height = BtnHeight

            ' Each button sits at n * (height + gap). With the numbers above, the tops are 0, 51,
            ' 102 and 153.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, BtnHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * BtnHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * BtnHeight + 3 * var_RazmakIzmedjuBotuna)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023027" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lays the 13 bottom buttons out left to right in one row at equal width. Their order here
    ''' (sort, filter, chart buttons, print, cancel) sets the on-screen order, independent of the
    ''' designer positions.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim NumBtns As Integer = 13
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width
            Dim PanelHeight As Integer = Panel_Bottom_Buttons.Height

            'width & height
            'skaliranje mora biti inv jer trebaju na sirinu
            Dim BtnWidth As Integer = CInt((PanelWidth - (NumBtns - 1) * var_RazmakIzmedjuBotuna) / NumBtns)
            ' Width is (panel width - 12 gaps) / 13. With width 1000 and a gap of 5 this is (1000
            ' - 60) / 13 = 72.3, rounded to 72.
            UltraButton_Graf.Width = BtnWidth
            UltraButton_Graf_Text.Width = BtnWidth
            UltraButton_Graf_All.Width = BtnWidth
            UltraButton_Graf_Plus.Width = BtnWidth
            UltraButton_Graf_Minus.Width = BtnWidth
            UltraButton_Graf_LeftAll.Width = BtnWidth
            UltraButton_Graf_Left.Width = BtnWidth
            UltraButton_Graf_Right.Width = BtnWidth
            UltraButton_Graf_RightAll.Width = BtnWidth
            '
            UltraButton_Redoslijed.Width = BtnWidth
            UltraButton_Filter.Width = BtnWidth
            UltraButton_Tisak.Width = BtnWidth
            UltraButton_Cancel.Width = BtnWidth

            'LOCATION
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            '
            UltraButton_Filter.Location = New Point(BtnWidth + var_RazmakIzmedjuBotuna, UltraButton_Filter.Location.Y)
            '
            UltraButton_Graf.Location = New Point(2 * BtnWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(3 * BtnWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(4 * BtnWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(5 * BtnWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(6 * BtnWidth + 6 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(7 * BtnWidth + 7 * var_RazmakIzmedjuBotuna, UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(8 * BtnWidth + 8 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(9 * BtnWidth + 9 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point(10 * BtnWidth + 10 * var_RazmakIzmedjuBotuna, UltraButton_Graf_RightAll.Location.Y)
            '
            UltraButton_Tisak.Location = New Point(11 * BtnWidth + 11 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            ' The last button is then stretched to the panel's right edge to absorb rounding. With
            ' the numbers above, Cancel starts at 12 * 77 = 924 and gets width 1000 - 924 = 76.
            UltraButton_Cancel.Location = New Point(12 * BtnWidth + 12 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            'zadnji izaidje iz ekrana stoga rucno 
            UltraButton_Cancel.Width = PanelWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023028" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "GRID MANAGEMNT"
    'ACTIVE ROW
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the activated row keeps the highlight on the row that keyboard or button
            ' navigation moved to.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023013" + vbNewLine + ex.ToString)
        End Try
    End Sub

    'UltraGrid_Main_InitializeLayout
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only. Only the six set up below are
            ' shown, at header positions 0 to 5, so a new column in the result table stays hidden
            ' unless it is added here.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            'bands linije dva
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", _
                                 str_GridHeader_NAZIV_SIROVINE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", _
                                 str_GridHeader_JMJ, "", 80, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", _
                                  str_GridHeader_KATEGORIJA, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)

            ' KOLICINA uses N4, four decimals, while the two price columns use N2.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA", _
                                 str_GridHeader_KOLICINA, "N4", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ProsNabCijena_VPC", _
                                 str_GridHeader_ZADNJA_PROS_NAB_VPC, "N2", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Ukupno_VPC", _
                                 str_GridHeader_UK_POS_NAB_VPC, "N2", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023014" + vbNewLine + ex.ToString)
        End Try
    End Sub

    'BUTTON CLICK
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The button's Name is passed as the navigation command, so renaming these buttons
            ' changes what the shared helper receives.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023008" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "BUTTON CLICK HANDLERS"
    Private Sub UltraButton_AllButtons_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Redoslijed.Click, UltraButton_Filter.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click, UltraButton_Graf_Text.Click, UltraButton_Graf.Click, UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch goes by the designer Name string. A renamed button matches no Case and does
            ' nothing, without any error.
            Select Case btn.Name

                Case "UltraButton_Redoslijed" : StartOption_REDOSLIJED()
                Case "UltraButton_Tisak" : StartOption_TISAK()
                Case "UltraButton_Filter" : StartOption_FILTER()
                Case "UltraButton_Cancel" : Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case "UltraButton_Graf" : StartOption_Graf() 'LIST > GRAPH > LIST & GRAPH
                Case "UltraButton_Graf_Text" : StartOption_Graf_TEXT() 'LABEL
                Case "UltraButton_Graf_All" : StartOption_Graf_ALL() '100 percent
                Case "UltraButton_Graf_Plus" : StartOption_Graf_PLUS() ' 10 percent zoom in
                Case "UltraButton_Graf_Minus" : StartOption_Graf_MINUS() ' 10 percent zoom out
                Case "UltraButton_Graf_Left" : StartOption_Graf_LEFT() ' 1/3 left
                Case "UltraButton_Graf_LeftAll" : StartOption_Graf_LEFT_ALL() ' zero
                Case "UltraButton_Graf_Right" : StartOption_Graf_RIGHT() ' 1/3 right
                Case "UltraButton_Graf_RightAll" : StartOption_Graf_RIGHT_ALL() 'max
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023012" + vbNewLine + ex.ToString)
        End Try
    End Sub

    'SORT BY
    Public Sub StartOption_REDOSLIJED()
        Try
            ' Opens the sort picker on the table from GetOrderDatatable. Only an OK result changes
            ' the sort, and the picked row's SortIndex is then applied.
            Dim frmSortByList As New frm_Pub_LIST_SELECT_SORTBY
            'set format
            frmSortByList.SetData(GetOrderDatatable)

            frmSortByList.ShowDialog()

            If frmSortByList.DialogResult = Windows.Forms.DialogResult.OK Then

                'current order index
                Me.Var_CurObj_UtrosakSirovine.SortBy_Index = CInt(frmSortByList.sel_SortByRow.Cells("SortIndex").Value)

                'CALL SORT FUNCTION
                Apply_SortByCurrentIndex()

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'FILTER
    Public Sub StartOption_FILTER()
        ' Offers the filter choices in a small picker and, on OK, stores the picked id and name on
        ' the result object before calling ApplyFilter.
        Try
            'DATATABLE INIT IF NONE
            If FILTER_OPTIONS_dtable Is Nothing Then
                'database
                FILTER_OPTIONS_dtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA()
                'dodati svima 0 ID s imenom bez filtera
                FILTER_OPTIONS_dtable.Rows.Add(0, frm_StanjeSklad_FilterOption_BEZ_FILTERA)
            End If

            '
            Dim frmFilterList As New frm_Pub_LIST_SELECT_SMALL
            frmFilterList.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_SIROVINA
            'set format
            frmFilterList.SetData(FILTER_OPTIONS_dtable)

            'DONOSIM IZLAZ
            frmFilterList.ShowDialog()

            ' Repainting and pumping messages right after the dialog closes redraws the area it
            ' covered before the filter work runs.
            Me.Refresh()
            Application.DoEvents()

            If frmFilterList.DialogResult = Windows.Forms.DialogResult.OK Then

                'CALL FILTER FUNCTION
                Me.Var_CurObj_UtrosakSirovine.Filter_Main_Index = CInt(frmFilterList.sel_SortByRow.Cells("sysk_id_pk").Value)
                Me.Var_CurObj_UtrosakSirovine.Filter_Main_Description = CStr(frmFilterList.sel_SortByRow.Cells("sysk_name").Value)

                ApplyFilter()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32221219" + vbNewLine + ex.ToString)
        End Try
    End Sub

    'GRAPH VIEW
    Public Sub StartOption_Graf()
        Try
            ' Cycles the layout list-only, then list and graph, then graph-only, then back to
            ' list-only. Any other value also returns to list-only.
            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
            Else
                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If
            DisplayGraphAndList()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023018" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_TEXT()
        Try
            ' Cycles the label modes NO_LABEL, CHART_TEXT, CHART_AND_ASIX_TEXT, ASIX_TEXT and back
            ' to NO_LABEL. Any value outside the cycle resets to NO_LABEL.
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL
            End If

            SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023019" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_ALL()
        Try

            ' To show a range of values on the X-axis.
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0 ' Full left


            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0 ' Full left

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023020" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_PLUS()
        Try
            Dim val As Double
            Dim valSCALA As Double
            ' Zooms the X axis in by shrinking its scale by a tenth of its current value, so steps
            ' shrink geometrically: 1 goes to 0.9, then 0.81.
            val = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            valSCALA = UltraChart_Main.Axis.X.ScrollScale.Scale - val
            ' The floor of 0.0001 keeps the scale positive after repeated zooming.
            If valSCALA < 0.0001 Then
                valSCALA = 0.0001
            End If
            UltraChart_Main.Axis.X.ScrollScale.Scale = valSCALA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023021" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_MINUS()
        Try
            Dim val As Double
            Dim valSCALA As Double
            ' Zooms out by adding a tenth of the current scale, capped at 1. This is not the exact
            ' inverse of PLUS: 0.9 goes to 0.99, not back to 1.
            val = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            valSCALA = UltraChart_Main.Axis.X.ScrollScale.Scale + val
            If valSCALA > 1 Then
                valSCALA = 1
            End If
            UltraChart_Main.Axis.X.ScrollScale.Scale = valSCALA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023022" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_LEFT()
        Try
            Dim val As Double
            Dim valSCALA As Double
            ' Scrolls left by a third of the visible fraction. With scale 0.3 and scroll 0.5, the
            ' new scroll is 0.5 - 0.1 = 0.4.
            val = UltraChart_Main.Axis.X.ScrollScale.Scale
            valSCALA = UltraChart_Main.Axis.X.ScrollScale.Scroll
            valSCALA = valSCALA - val / 3
            ' This step stops at 0.0001 rather than 0. Only LEFT_ALL sets the scroll to exactly 0.
            If valSCALA < 0.0001 Then
                valSCALA = 0.0001
            End If
            UltraChart_Main.Axis.X.ScrollScale.Scroll = valSCALA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023023" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_LEFT_ALL()
        Try

            ' Scroll 0 jumps to the left end without changing the zoom.
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023024" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_RIGHT()
        Try
            Dim val As Double
            Dim valSCALA As Double
            ' Scrolls right by a third of the visible fraction, capped at 1, the same position
            ' RIGHT_ALL jumps to.
            val = UltraChart_Main.Axis.X.ScrollScale.Scale
            valSCALA = UltraChart_Main.Axis.X.ScrollScale.Scroll
            valSCALA = valSCALA + val / 3
            If valSCALA > 1 Then
                valSCALA = 1
            End If
            UltraChart_Main.Axis.X.ScrollScale.Scroll = valSCALA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023025" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try

            ' Scroll 1 jumps to the right end without changing the zoom.
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1 'max right


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98023026" + vbNewLine + ex.ToString)
        End Try
    End Sub

    'EXCEL TISAK - EXPORT
    Public Sub StartOption_TISAK()
        Try
            ' With no table or no rows nothing is offered, so none of the print or export paths
            ' runs on an empty result.
            If Me.Var_CurObj_UtrosakSirovine.ResultDTable Is Nothing Then Exit Sub
            If Me.Var_CurObj_UtrosakSirovine.ResultDTable.Rows.Count = 0 Then Exit Sub

            'CREATE FORM
            Dim frmPrintSelect As New frm_Pub_PRINT_SELECT

            'SHOW
            frmPrintSelect.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            ' The chosen index picks the output: 1 POS printer, 2 A4, 3 PDF, 4 Excel, 5 e-mail.
            ' Any other index does nothing.
            Select Case frmPrintSelect.v_Selected_Index
                Case 1 : StartOption_PRINT_POS() 'POS PRINTER
                Case 2 : StartOption_PRINT_A4() 'A4 PRINT
                Case 3 : StartOption_CREATE_PDF()
                Case 4 : StartOption_CREATE_EXCEL()
                Case 5 : StartOption_EMAIL_SEND()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30097700" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()
        Try

            'create form
            If Me.Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.DNEVNO Then

                ' The POS print form gets the configured POS printer and the report total, then
                ' the whole result object with the print index for this report.
                Dim frmPrintPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Me.Var_CurObj_UtrosakSirovine.Total)
                frmPrintPOS.SetPrintObjectAndIndex(Me.Var_CurObj_UtrosakSirovine, Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE)
                frmPrintPOS.ShowDialog()
            Else
                Dim frmPrintPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Me.Var_CurObj_UtrosakSirovine.Total)
                frmPrintPOS.SetPrintObjectAndIndex(Me.Var_CurObj_UtrosakSirovine, Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE)
                frmPrintPOS.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30097701" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try

            'Create form
            Dim frmPrintA4 As New frm_Pub_PRINT_A4

            'show form
            frmPrintA4.StartPrint_A4_SetData(Me.Var_CurObj_UtrosakSirovine, Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE)
            ' The A4 form receives the result object and print index before it is shown.
            frmPrintA4.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30097702" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_PDF()
        Try

            ' The file name starts with the trimmed v_PoslProstor and v_NapUredaj joined by "_"
            ' and a space. The report title and the day, or the start-end range as
            ' dd.MM.yyyy-dd.MM.yyyy, follow.
            Dim NAZIV_IZBORNI As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " "
            If Me.Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                'DNEVNI NAZIV
                NAZIV_IZBORNI = NAZIV_IZBORNI + str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE + " " + Me.Var_CurObj_UtrosakSirovine.Selected_Day.ToString("dd.MM.yyyy")

            ElseIf Me.Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.PERIOD Then
                'PERIODNI NAZIV
                NAZIV_IZBORNI = NAZIV_IZBORNI + str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE + " " + Me.Var_CurObj_UtrosakSirovine.Selected_Day_Start.ToString("dd.MM.yyyy") + "-" + Me.Var_CurObj_UtrosakSirovine.Selected_Day_End.ToString("dd.MM.yyyy")

            End If

            'PRINTING PDF
            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE, NAZIV_IZBORNI, Me.Var_CurObj_UtrosakSirovine)

        Catch ex As Exception
            ' Unlike most methods here, export failures are shown to the user in a message box
            ' before being logged.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30097703" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim NAZIV_IZBORNI As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " "
            If Me.Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                'DNEVNI NAZIV
                NAZIV_IZBORNI = NAZIV_IZBORNI + str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE + " " + Me.Var_CurObj_UtrosakSirovine.Selected_Day.ToString("dd.MM.yyyy")

            ElseIf Me.Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.PERIOD Then
                'PERIODNI NAZIV
                NAZIV_IZBORNI = NAZIV_IZBORNI + str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE + " " + Me.Var_CurObj_UtrosakSirovine.Selected_Day_Start.ToString("dd.MM.yyyy") + "-" + Me.Var_CurObj_UtrosakSirovine.Selected_Day_End.ToString("dd.MM.yyyy")

            End If

            ' The Excel export also gets the grid, beside the result object, and the file name
            ' built above.
            mod_PRINT_EXCEL.mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE, NAZIV_IZBORNI, Me.Var_CurObj_UtrosakSirovine, UltraGrid_Main)

        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30097704" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EMAIL_SEND()
        Try

            Dim NAZIV_IZBORNI As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " "
            If Me.Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                'DNEVNI NAZIV
                NAZIV_IZBORNI = NAZIV_IZBORNI + str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE + " " + Me.Var_CurObj_UtrosakSirovine.Selected_Day.ToString("dd.MM.yyyy")

            ElseIf Me.Var_CurObj_UtrosakSirovine.enum_PeriodType = Enum_Period_Type.PERIOD Then
                'PERIODNI NAZIV
                NAZIV_IZBORNI = NAZIV_IZBORNI + str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE + " " + Me.Var_CurObj_UtrosakSirovine.Selected_Day_Start.ToString("dd.MM.yyyy") + "-" + Me.Var_CurObj_UtrosakSirovine.Selected_Day_End.ToString("dd.MM.yyyy")

            End If

            ' E-mail sending takes the same name pattern and result object as the PDF export, and
            ' failures are shown to the user, then logged.
            mod_PRINT_EMAIL.mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE, NAZIV_IZBORNI, Me.Var_CurObj_UtrosakSirovine)
        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30097705" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region


End Class
