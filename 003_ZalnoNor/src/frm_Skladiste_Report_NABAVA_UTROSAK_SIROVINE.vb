''' <summary>
''' Shows a report object's rows in an Infragistics grid and a column chart, and lets the user
''' re-sort them, filter by group and category, open one row's details, zoom and scroll the chart,
''' and print or export. SetData must be called after construction: it stores the report object,
''' binds the grid to its ResultDataView and applies the first sort, and nearly every later action
''' reads that object. Sorting and filtering only change Sort and RowFilter on that shared DataView,
''' so the grid, the chart rebuild and the recalculated totals all follow one view. Most commands
''' can be started from a function key or from an on-screen button, and both paths call the same
''' StartOption_ methods. Each method wraps its body in Try/Catch and writes failures to the error
''' log, so an error leaves the form open instead of propagating.
''' </summary>
Public Class frm_Skladiste_Report_NABAVA_UTROSAK_SIROVINE

    ''' <summary>
    ''' Report object supplied by SetData and Nothing until then, so any command run before SetData
    ''' fails inside its Try block and is only logged. This form changes the Sort and RowFilter of
    ''' its ResultDataView in place, so the caller's object keeps those changes after the form
    ''' closes.
    ''' </summary>
    Public var_CurrentObj As cls_sklad_REPORT_Nabava_Utrosak_Sirovine

    ''' <summary>
    ''' Filled on the first use of StartOption_GRUPA_SIROVINA and reused for the rest of this form
    ''' instance's life. An extra row with id -1 is appended to it, and choosing that row means no
    ''' group filter.
    ''' </summary>
    Private GRUPE_SIROVINA_dtable As DataTable
    ''' <summary>
    ''' Filled on the first use of StartOption_KATEGORIJA_SIROVINA and kept for this form instance,
    ''' with an appended row of id -1 that clears the category filter.
    ''' </summary>
    Private KATEGORIJE_SIROVINA_dtable As DataTable

    ''' <summary>
    ''' Never assigned before the constructor reads it, so it starts at the enum member whose value
    ''' is zero. StartOption_Graf cycles it through the three layouts and DisplayGraphAndList
    ''' applies it.
    ''' </summary>
    Private enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Starts at the zero-valued member of Enum_ChartView. StartOption_Graf_TEXT cycles it through
    ''' four label modes and passes it to the chart helper.
    ''' </summary>
    Private enum_ChartDisplay As Enum_ChartView

    ''' <summary>
    ''' InitializeComponent has to run first so the controls exist before they are skinned,
    ''' captioned and laid out. No report data appears until SetData is called.
    ''' </summary>
    Public Sub New()
        Try
            Me.InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
            DisplayGraphAndList()
            lbl_CurGroup_Filter.Text = ""

            ' The configuration flag picks a fixed single border when the toolbar-on-forms option
            ' is on. Otherwise the form has no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite(88220200 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Maps keys to the same StartOption_ methods that the touch buttons use, so keyboard and
    ''' button behaviour stay identical. A key not listed here is ignored.
    ''' </summary>
    Private Sub frm_adminSklad_PosObr_NabavaUtrosakDoDana_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.F1 : Call StartOption_Graf()
                Case Keys.F2 : Call StartOption_REDOSLIJED()
                Case Keys.F3 : Call StartOption_GRUPA_SIROVINA()
                Case Keys.F4 : Call StartOption_KATEGORIJA_SIROVINA()

                Case Keys.F5 : Call StartOption_Graf_TEXT()
                Case Keys.F6 : Call StartOption_Graf_ALL()
                Case Keys.Oemplus : Call StartOption_Graf_PLUS()
                Case Keys.OemMinus : Call StartOption_Graf_MINUS()

                ' The arrow keys scroll the chart. Setting Handled stops the default arrow-key
                ' processing for that key press.
                Case Keys.Left
                    Call StartOption_Graf_LEFT()
                    e.Handled = True

                Case Keys.Right
                    Call StartOption_Graf_RIGHT()
                    e.Handled = True

                Case Keys.F8 : Call StartOption_Graf_LEFT_ALL()
                Case Keys.F9 : Call StartOption_Graf_RIGHT_ALL()

                Case Keys.F7 : Call StartOption_TISAK()
                ' F10 and F11 open shared calculator and calendar dialogs modally, and they do not
                ' touch this report.
                Case Keys.F10 : memFrm_Calculator.ShowDialog()
                Case Keys.F11 : memFrm_Calendar.ShowDialog()

                ' Enter opens the read-only detail view for the grid's active row. It does nothing
                ' when no row is active.
                Case Keys.Enter : Call StartOption_PREGLED_SIROVINE()
                ' Setting DialogResult on a form shown with ShowDialog closes it. Here it closes
                ' the form and returns Cancel to the caller.
                Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite(88220201 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the localized global strings into the form title, labels and button captions. It is
    ''' called once from the constructor, so a later language change only shows on a new instance.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_MainString
            lbl_main.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_MainString

            lbl_stat_1.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_1
            lbl_stat_2.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_2

            lab_F_options_1.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_1
            lab_F_options_2.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_2
            lab_F_options_3.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_3

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED


            UltraButton_Graf.Text = str_Btn_GRAF
            UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL

            UltraButton_GrupaSirovina.Text = str_Btn_GRUPA_SIROVINA
            UltraButton_KategorijaSirovina.Text = str_Btn_KATEGORIJA_SIROVINA
            UltraButton_PregledPodataka.Text = str_Btn_DETALJI_SIROVINE
            UltraButton_Tisak.Text = str_Btn_ISPIS


        Catch ex As Exception
            mod_log_ErrorFileWrite(88220202 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Entry point for the report data. It must be called before the form is shown with data,
    ''' because the sort, the labels, the totals and the chart all read var_CurrentObj.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_sklad_REPORT_Nabava_Utrosak_Sirovine)
        Try

            var_CurrentObj = InObj
            ' Binding the grid to the DataView rather than to the table is what lets later Sort
            ' and RowFilter changes show in the grid without rebinding.
            UltraGrid_Main.DataSource = var_CurrentObj.ResultDataView
            ' Forcing index 1 means every report passed in starts sorted by si_ime, whatever
            ' SortBy_Index the object carried before.
            var_CurrentObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()

            ' Both dates use the dd.MM.yyyy pattern and are joined with " - " after the period
            ' caption.
            lbl_period.Text = str_PT_ZA_PERIOD & " " & var_CurrentObj.DateStart.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")
            ' The "####,##0.00" format always shows two decimals and group separators, so
            ' 1234567.5 becomes 1,234,567.50, using the current culture's separator characters.
            lbl_uk_fin_vrijednost_nabave.Text = var_CurrentObj.Total_FinVrijednostNabave.ToString("####,##0.00")
            lbl_uk_utrosena_fin_vrijednost.Text = var_CurrentObj.Total_UtrosenaFinVrijednost.ToString("####,##0.00")

            ' The caption counts the grid's rows after binding, so it reflects any RowFilter
            ' already on the view.
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count


            ' Apply_SortByCurrentIndex has already built the chart. This call builds it once more
            ' from the same table and view, with si_ime as the labels and stanjeNaDan as the
            ' values shown with four decimals.
            Call SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, var_CurrentObj.ResultDataTable, var_CurrentObj.ResultDataView, "si_ime", "stanjeNaDan", "<DATA_VALUE:###,0.0000>")

        Catch ex As Exception
            mod_log_ErrorFileWrite(88220203 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sizes the first panel of the split container from enum_FrmListView. With a container height
    ''' of 600, LIST_AND_GRAPH puts the splitter at CInt(600 / 3) = 200, LIST_FULL_SCREEN at 0 and
    ''' GRAPH_FULL_SCREEN at 600.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try

            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    SplitContainerMain.SplitterDistance = CInt(SplitContainerMain.Height / 3)
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("145635545" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the choices for the sort dialog. The SortIndex values 1 to 7 must stay the same as
    ''' the Case values in Apply_SortByCurrentIndex, because the chosen index is passed straight
    ''' through. On an exception it returns whatever rows were added before the failure.
    ''' </summary>
    Private Function CreateSortBy_Datatable() As DataTable
        Dim RetDTable As New DataTable

        Try
            RetDTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            RetDTable.Columns.Add("SortByName", Type.GetType("System.String"))

            RetDTable.Rows.Add(1, str_SortBy_NAZIV_SIROVINE) '1
            RetDTable.Rows.Add(2, str_SortBy_KATEGORIJA_SIROVINE) '2
            RetDTable.Rows.Add(3, str_SortBy_GRUPA_SIROVINE) '3
            RetDTable.Rows.Add(4, str_SortBy_KOLICINSKI_NABAVLJENO) '4
            RetDTable.Rows.Add(5, str_SortBy_KOLICINSKI_UTROSENO) '5
            RetDTable.Rows.Add(6, str_SortBy_VRIJEDNOSNO_NABAVLJENO) '6
            RetDTable.Rows.Add(7, str_SortBy_VRIJEDNOSNO_UTROSENO) '7

            Return RetDTable

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294002" & vbNewLine & ex.ToString)
            Return RetDTable
        End Try
    End Function
    ''' <summary>
    ''' Turns SortBy_Index into a DataView sort column and stores a matching description on the
    ''' report object and on lbl_SortBy. The description is kept on the object so printouts can show
    ''' the same order.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try

            ' An index outside 1 to 7 matches no Case, so the previous sort and labels stay as
            ' they were, but the chart below is still rebuilt.
            Select Case var_CurrentObj.SortBy_Index
                Case 1 ' "Prema nazivu sirovine"
                    ' A Sort expression without DESC is ascending, so every option here sorts
                    ' ascending, including the numeric quantity and value columns.
                    var_CurrentObj.ResultDataView.Sort = "si_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAZIV_SIROVINE
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_NAZIV_SIROVINE

                Case 2 ' "Prema kategorija sirovine"
                    var_CurrentObj.ResultDataView.Sort = "sysk_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA_SIROVINE
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA_SIROVINE

                Case 3 ' "Prema grupi sirovine"
                    var_CurrentObj.ResultDataView.Sort = "gs_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_GRUPA_SIROVINE
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_GRUPA_SIROVINE

                Case 4 ' "Prema kolicini nabavljeno"
                    var_CurrentObj.ResultDataView.Sort = "kol_nabavljeno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINSKI_NABAVLJENO
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_KOLICINSKI_NABAVLJENO

                Case 5 ' "Prema kolicini utroseno"
                    var_CurrentObj.ResultDataView.Sort = "kol_utroseno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINSKI_UTROSENO
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_KOLICINSKI_UTROSENO

                Case 6 ' "Prema vrijednosti nabavljeno"
                    var_CurrentObj.ResultDataView.Sort = "vrijednost_nabavljeno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_VRIJEDNOSNO_NABAVLJENO
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_VRIJEDNOSNO_NABAVLJENO

                Case 7 ' "Prema vrijednosti utroseno"
                    var_CurrentObj.ResultDataView.Sort = "vrijednost_utroseno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_VRIJEDNOSNO_UTROSENO
                    lbl_SortBy.Text = str_REDOSLIJED + " " + str_SortBy_VRIJEDNOSNO_UTROSENO
            End Select


            ' The chart is rebuilt after the sort so that its bars follow the new row order of the
            ' view.
            Call SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, var_CurrentObj.ResultDataTable, var_CurrentObj.ResultDataView, "si_ime", "stanjeNaDan", "<DATA_VALUE:###,0.0000>")


        Catch ex As Exception
            mod_log_ErrorFileWrite("3294004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the filter caption and refreshes the totals and the row count. It is meant to run
    ''' after ApplyFilter, which recalculates the totals this method then displays.
    ''' </summary>
    Public Sub Redisplay_HeaderLabels()
        Try
            Dim str_1 As String = ""
            Dim str_2 As String = ""
            Dim str_Final As String = ""

            ' An empty filter value contributes nothing, so with no filters the caption becomes
            ' empty.
            If var_CurrentObj.Filter_GrupaSirovina <> "" Then str_1 = str_PT_GRUPA_SIROVINA + " " + var_CurrentObj.Filter_GrupaSirovina
            If var_CurrentObj.Filter_KategorijaSirovina <> "" Then str_2 = str_PT_KATEGORIJA_SIROVINA + " " + var_CurrentObj.Filter_KategorijaSirovina

            ' With both filters set, the caption is the group part, ten spaces, then the category
            ' part. With only one filter set, that part stands alone and no padding is added.
            If str_1 <> "" Then str_Final = str_1
            If str_2 <> "" Then
                If str_1 <> "" Then str_Final += "          "
                str_Final += str_2
            End If

            lbl_CurGroup_Filter.Text = str_Final


            lbl_uk_fin_vrijednost_nabave.Text = var_CurrentObj.Total_FinVrijednostNabave.ToString("####,##0.00")
            lbl_uk_utrosena_fin_vrijednost.Text = var_CurrentObj.Total_UtrosenaFinVrijednost.ToString("####,##0.00")
            ' Grid rows are counted after the RowFilter has been applied, so the caption shows the
            ' number of visible, filtered rows.
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_log_ErrorFileWrite("3215624" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the DataView RowFilter from the group and category filter values stored on the report
    ''' object and then recalculates its totals. Both filters are exact equality tests joined with
    ''' AND.
    ''' </summary>
    Public Sub ApplyFilter()
        Try
            Dim str_final As String = ""

            ' Each single quote is doubled so that a name containing a quote stays inside the
            ' literal. For example a group A'B produces gs_name  = 'A''B'.
            If var_CurrentObj.Filter_GrupaSirovina <> "" Then str_final += "gs_name  = '" & var_CurrentObj.Filter_GrupaSirovina.Replace("'", "''") & "'"
            If var_CurrentObj.Filter_KategorijaSirovina <> "" Then
                If str_final <> "" Then
                    str_final += " AND "
                End If

                ' With both filters set, the result reads gs_name  = 'X' AND sysk_name  = 'Y'.
                ' With only the category set, the AND is left out.
                str_final += "sysk_name  = '" & var_CurrentObj.Filter_KategorijaSirovina.Replace("'", "''") & "'"
            End If

            ' When both filters are empty, str_final stays "", and assigning an empty RowFilter
            ' shows every row again.
            var_CurrentObj.ResultDataView.RowFilter = str_final

            ' The totals are recalculated after the filter is set so that they cover only the
            ' visible rows. Redisplay_HeaderLabels relies on this order.
            Call var_CurrentObj.Recalculate_Total_Values()

        Catch ex As Exception
            mod_log_ErrorFileWrite("2004500200" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies skin colours and styles to every label and button, then picks the input mode from
    ''' the licence program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_period)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_uk_fin_vrijednost_nabave)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_uk_utrosena_fin_vrijednost)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_3)


            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_GrupaSirovina)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KategorijaSirovina)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledPodataka)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)



            ' In PC mode the touch buttons and their panels are hidden, the grid fills the space
            ' and the F-key hint labels are shown. Any other program type gets the opposite
            ' arrangement. The grid's Dock is only changed in the PC branch.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons_2.Visible = False
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Redoslijed.Visible = False

                UltraButton_Graf.Visible = False
                UltraButton_Graf_Text.Visible = False
                UltraButton_Graf_All.Visible = False
                UltraButton_Graf_Plus.Visible = False
                UltraButton_Graf_Minus.Visible = False
                UltraButton_Graf_Left.Visible = False
                UltraButton_Graf_LeftAll.Visible = False
                UltraButton_Graf_Right.Visible = False
                UltraButton_Graf_RightAll.Visible = False

                UltraButton_GrupaSirovina.Visible = False
                UltraButton_KategorijaSirovina.Visible = False
                UltraButton_PregledPodataka.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                lab_F_options_3.Visible = True
            Else
                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons_2.Visible = True

                UltraButton_Redoslijed.Visible = True

                UltraButton_Graf.Visible = True
                UltraButton_Graf_Text.Visible = True
                UltraButton_Graf_All.Visible = True
                UltraButton_Graf_Plus.Visible = True
                UltraButton_Graf_Minus.Visible = True
                UltraButton_Graf_Left.Visible = True
                UltraButton_Graf_LeftAll.Visible = True
                UltraButton_Graf_Right.Visible = True
                UltraButton_Graf_RightAll.Visible = True

                UltraButton_GrupaSirovina.Visible = True
                UltraButton_KategorijaSirovina.Visible = True
                UltraButton_PregledPodataka.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
                lab_F_options_3.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220204" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Stacks the four navigation buttons vertically with equal heights and var_RazmakIzmedjuBotuna
    ''' between them.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            Dim panel_count As Integer = 4
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height
            ' For example, a height of 400 with a gap of 4 gives CInt((400 - 3 * 4) / 4) = 97, and
            ' the buttons are placed at Y = 0, 101, 202 and 303, so the last one ends at 400.
            Dim button_height As Integer = CInt((PanelHeight - (panel_count - 1) * var_RazmakIzmedjuBotuna) / panel_count)

            UltraButton_page_up.Height = button_height
            UltraButton_up.Height = button_height
            UltraButton_down.Height = button_height
            UltraButton_page_down.Height = button_height

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, button_height + var_RazmakIzmedjuBotuna)

            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * button_height + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * button_height + 3 * var_RazmakIzmedjuBotuna)

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220224" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the nine chart buttons side by side with equal widths and var_RazmakIzmedjuBotuna
    ''' between them. The order here, with LeftAll before Left, sets their order on screen.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_1_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons_1.Resize
        Try

            Dim panel_count As Integer = 9
            Dim PanelWidth As Integer = Panel_Bottom_Buttons_1.Width
            Dim PanelHeight As Integer = Panel_Bottom_Buttons_1.Height
            ' For example, a width of 900 with a gap of 4 gives CInt(868 / 9) = 96, and the
            ' buttons start at X = 0, 100, 200 and so on up to 800.
            Dim button_width As Integer = CInt((PanelWidth - (panel_count - 1) * var_RazmakIzmedjuBotuna) / panel_count)

            UltraButton_Graf.Width = button_width
            UltraButton_Graf_Text.Width = button_width
            UltraButton_Graf_All.Width = button_width
            UltraButton_Graf_Plus.Width = button_width
            UltraButton_Graf_Minus.Width = button_width
            UltraButton_Graf_LeftAll.Width = button_width
            UltraButton_Graf_Left.Width = button_width
            UltraButton_Graf_Right.Width = button_width
            UltraButton_Graf_RightAll.Width = button_width


            UltraButton_Graf.Location = New Point(0, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(button_width + var_RazmakIzmedjuBotuna, UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(2 * button_width + 2 * var_RazmakIzmedjuBotuna, UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(3 * button_width + 3 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(4 * button_width + 4 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(5 * button_width + 5 * var_RazmakIzmedjuBotuna, UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(6 * button_width + 6 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(7 * button_width + 7 * var_RazmakIzmedjuBotuna, UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point(8 * button_width + 8 * var_RazmakIzmedjuBotuna, UltraButton_Graf_RightAll.Location.Y)
            ' The last button is stretched to the panel's right edge so that rounding in
            ' button_width leaves no gap. In the example above it becomes 900 - 800 = 100 wide.
            UltraButton_Graf_RightAll.Width = PanelWidth - UltraButton_Graf_RightAll.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220225" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lays out the six command buttons in one row, in the same way as the chart button row.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_2_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons_2.Resize
        Try

            Dim panel_count As Integer = 6
            Dim PanelWidth As Integer = Panel_Bottom_Buttons_2.Width
            Dim PanelHeight As Integer = Panel_Bottom_Buttons_2.Height
            ' For example, a width of 600 with a gap of 4 gives CInt(580 / 6) = 97, and the
            ' buttons start at X = 0, 101, 202, 303, 404 and 505.
            Dim button_width As Integer = CInt((PanelWidth - (panel_count - 1) * var_RazmakIzmedjuBotuna) / panel_count)

            UltraButton_Redoslijed.Width = button_width
            UltraButton_GrupaSirovina.Width = button_width
            UltraButton_KategorijaSirovina.Width = button_width
            UltraButton_PregledPodataka.Width = button_width
            UltraButton_Tisak.Width = button_width
            UltraButton_Cancel.Width = button_width

            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_GrupaSirovina.Location = New Point(button_width + var_RazmakIzmedjuBotuna, UltraButton_GrupaSirovina.Location.Y)
            UltraButton_KategorijaSirovina.Location = New Point(2 * button_width + 2 * var_RazmakIzmedjuBotuna, UltraButton_KategorijaSirovina.Location.Y)
            UltraButton_PregledPodataka.Location = New Point(3 * button_width + 3 * var_RazmakIzmedjuBotuna, UltraButton_PregledPodataka.Location.Y)
            UltraButton_Tisak.Location = New Point(4 * button_width + 4 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(5 * button_width + 5 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel takes the leftover width, here 600 - 505 = 95, so the row ends exactly at the
            ' panel edge even when rounding went up.
            UltraButton_Cancel.Width = PanelWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220225" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Selects the newly activated row so that the selection highlight follows keyboard and button
    ''' navigation.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220211" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try

            ' Only letters and digits start a jump. Other characters are left to the grid's normal
            ' handling.
            If (Not Char.IsLetter(e.KeyChar) And Not Char.IsNumber(e.KeyChar)) Then
                Exit Sub
            End If

            ' Moves to a row whose si_ime matches the typed character, so typing a letter jumps
            ' within the list by name.
            Call mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "si_ime", e.KeyChar)

        Catch ex As Exception
            mod_log_ErrorFileWrite("88225689" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid binds its data. It first hides and locks all columns, then configures the
    ''' nine report columns with a caption, format, width, alignment and a position from 0 to 8.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Any column not configured below stays hidden. si_id_pk is one of them, yet
            ' StartOption_PREGLED_SIROVINE still reads it from the active row's cells.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Two header lines give room for the captions below that are split with vbNewLine.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 180, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA_SIROVINE_1 & vbNewLine & str_GridHeader_KATEGORIJA_SIROVINE_2, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gs_name", str_GridHeader_GRUPA_SIROVINA_1 & vbNewLine & str_GridHeader_GRUPA_SIROVINA_2, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            ' The quantity columns use the N4 format, so four decimals are shown. The price and
            ' value columns below use N2.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kol_nabavljeno", str_GridHeader_NABAV_KOLICINA_1 & vbNewLine & str_GridHeader_NABAV_KOLICINA_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kol_utroseno", str_GridHeader_UTROSENA_KOLICINA_1 & vbNewLine & str_GridHeader_UTROSENA_KOLICINA_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ProsijecnaCijena", str_GridHeader_SREDNJA_NAB_CIJENA_1 & vbNewLine & str_GridHeader_SREDNJA_NAB_CIJENA_2, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "vrijednost_nabavljeno", str_GridHeader_FINANCIJSKA_VRIJ_NABAVE_1 & vbNewLine & str_GridHeader_FINANCIJSKA_VRIJ_NABAVE_2, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "vrijednost_utroseno", str_GridHeader_UTROSENA_FIN_VRIJED_1 & vbNewLine & str_GridHeader_UTROSENA_FIN_VRIJED_2, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220212" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all four navigation buttons. The helper chooses the direction from the
    ''' button's Name, so renaming one of these controls changes or stops its behaviour.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim Local_Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Local_Button.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves every command button and dispatches on the control's Name string.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Redoslijed.Click, _
                                                                                        UltraButton_GrupaSirovina.Click, _
                                                                                        UltraButton_Graf.Click, _
                                                                                        UltraButton_Graf_Text.Click, _
                                                                                        UltraButton_Graf_All.Click, _
                                                                                        UltraButton_Graf_Plus.Click, _
                                                                                        UltraButton_Graf_Minus.Click, _
                                                                                        UltraButton_Graf_Left.Click, _
                                                                                        UltraButton_Graf_LeftAll.Click, _
                                                                                        UltraButton_Graf_Right.Click, _
                                                                                        UltraButton_Graf_RightAll.Click, _
                                                                                        UltraButton_Tisak.Click, _
                                                                                        UltraButton_PregledPodataka.Click, _
                                                                                        UltraButton_KategorijaSirovina.Click, _
                                                                                        UltraButton_Cancel.Click
        Try
            Dim Local_Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' A button whose Name matches no Case does nothing, so a renamed control silently
            ' stops working here.
            Select Case Local_Button.Name

                Case "UltraButton_Redoslijed" : Call StartOption_REDOSLIJED()
                Case "UltraButton_Graf" : Call StartOption_Graf()
                Case "UltraButton_Graf_Text" : Call StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All" : Call StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus" : Call StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus" : Call StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left" : Call StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll" : Call StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right" : Call StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll" : Call StartOption_Graf_RIGHT_ALL()
                Case "UltraButton_Tisak" : Call StartOption_TISAK()
                Case "UltraButton_PregledPodataka" : Call StartOption_PREGLED_SIROVINE()
                Case "UltraButton_GrupaSirovina" : Call StartOption_GRUPA_SIROVINA()
                Case "UltraButton_KategorijaSirovina" : Call StartOption_KATEGORIJA_SIROVINA()
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220210" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the sort choice dialog. Only an OK result changes the sort, and cancelling keeps the
    ''' current order.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim Frm_SortSelect As New frm_Pub_LIST_SELECT_SORTBY
            ' The choice table is rebuilt on each call, so its captions follow the current
            ' localized strings.
            Frm_SortSelect.SetData(CreateSortBy_Datatable)

            Frm_SortSelect.ShowDialog()

            If Frm_SortSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The SortIndex cell of the chosen row becomes SortBy_Index, which
                ' Apply_SortByCurrentIndex maps to a DataView column.
                Dim var_SortBy_Index As Integer = CInt(Frm_SortSelect.sel_SortByRow.Cells("SortIndex").Value)

                var_CurrentObj.SortBy_Index = var_SortBy_Index
                Call Apply_SortByCurrentIndex()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("43003302" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the full item record for the active grid row in a read-only dialog. The record is
    ''' fetched from the database by its key, not taken from the report row.
    ''' </summary>
    Public Sub StartOption_PREGLED_SIROVINE()
        Try
            ' With no active row, for example on an empty or fully filtered grid, there is nothing
            ' to show and the method returns.
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            ' si_id_pk is hidden in the grid layout but still bound, so its value is available
            ' from the row's cells.
            Dim varsi_id_pk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("si_id_pk").Value)
            Dim ObjSIROVINA_Item As cls_osn_SIROVINA_Item = var_DatabaseObject.DBase_Get_SIROVINA_BY_ID(varsi_id_pk)
            Dim FrmSirovine_Item As New frm_Osnovno_SIROVINE_Item
            FrmSirovine_Item.DisplayData(ObjSIROVINA_Item, Enum_DialogMode.VIEW_READONLY)
            FrmSirovine_Item.ShowDialog()


        Catch ex As Exception
            mod_log_ErrorFileWrite("88220214" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user choose a group filter from a cached list. Choosing the -1 row clears the
    ''' filter, and any other row filters on its gs_name.
    ''' </summary>
    Public Sub StartOption_GRUPA_SIROVINA()
        Try

            ' The database is queried only while the cache is empty, so later calls reuse the same
            ' table, including the appended reset row.
            If GRUPE_SIROVINA_dtable Is Nothing Then
                Dim DobaviObj As cls_osn_GRUPA_SIROVINA_List = var_DatabaseObject.DBase_Get_GRUPA_SIROVINA()
                GRUPE_SIROVINA_dtable = DobaviObj.Lista_DTable
                ' Rows.Add fills columns in order, so this row assumes the list table's first two
                ' columns are the id and the display name.
                GRUPE_SIROVINA_dtable.Rows.Add(-1, frm_StanjeSklad_GrupaSirReset)
            End If

            Dim frm_SelectList As New frm_Pub_LIST_SELECT_SMALL
            frm_SelectList.enum_CurFormSelectListSmall = Enum_SelectListSmall.GRUPE_SIROVINA
            frm_SelectList.SetData(GRUPE_SIROVINA_dtable)
            frm_SelectList.ShowDialog()
            ' Repainting and pumping messages after the dialog closes lets the form redraw before
            ' filtering runs.
            Me.Refresh()
            Application.DoEvents()

            If frm_SelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim varsi_id_pk As String = CStr(frm_SelectList.sel_SortByRow.Cells("gs_id_pk").Value)
                Dim varsi_name As String = CStr(frm_SelectList.sel_SortByRow.Cells("gs_name").Value)

                ' The id is read as a string and converted with CDbl, so -1 matches the reset row
                ' whatever numeric type the id column has.
                If CDbl(varsi_id_pk) = -1 Then
                    var_CurrentObj.Filter_GrupaSirovina = ""
                Else
                    var_CurrentObj.Filter_GrupaSirovina = varsi_name
                End If

                ' ApplyFilter must run first so that Redisplay_HeaderLabels shows the recalculated
                ' totals and the filtered row count.
                Call ApplyFilter()
                Call Redisplay_HeaderLabels()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("32948862" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Works like StartOption_GRUPA_SIROVINA but for categories. It keeps its own cache and filters
    ''' on sysk_name.
    ''' </summary>
    Public Sub StartOption_KATEGORIJA_SIROVINA()
        Try
            'DOBAVI KATEGORIJA SIROVINE
            If KATEGORIJE_SIROVINA_dtable Is Nothing Then
                KATEGORIJE_SIROVINA_dtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA()
                ' The reset row is appended once to the cached table. Its id of -1 is what the OK
                ' branch below checks to clear the category filter.
                KATEGORIJE_SIROVINA_dtable.Rows.Add(-1, frm_StanjeSklad_FilterOption_BEZ_FILTERA)
            End If


            Dim frm_SelectList As New frm_Pub_LIST_SELECT_SMALL
            frm_SelectList.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_SIROVINA
            frm_SelectList.SetData(KATEGORIJE_SIROVINA_dtable)
            frm_SelectList.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If frm_SelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim vsvsysk_id_pk As String = CStr(frm_SelectList.sel_SortByRow.Cells("sysk_id_pk").Value)
                Dim vsysk_name As String = CStr(frm_SelectList.sel_SortByRow.Cells("sysk_name").Value)

                ' Choosing the -1 row clears the category filter and keeps any group filter. Any
                ' other row filters on its sysk_name.
                If CDbl(vsvsysk_id_pk) = -1 Then
                    var_CurrentObj.Filter_KategorijaSirovina = ""
                Else
                    var_CurrentObj.Filter_KategorijaSirovina = vsysk_name
                End If

                Call ApplyFilter()
                Call Redisplay_HeaderLabels()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("32978619" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Cycles the layout from list only, to list and graph, to graph only, and back to list only.
    ''' Any value other than the first two falls to list only, then DisplayGraphAndList applies the
    ''' change.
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

            Call DisplayGraphAndList()

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220215" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Cycles the chart labels from none, to values, to values and axis text, to axis text only,
    ''' and back to none. Any other value resets to NO_LABEL.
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

            Call SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)


        Catch ex As Exception
            mod_log_ErrorFileWrite("88220216" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Resets zoom and scroll on both axes, so a Scale of 1 shows the whole range from the start.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0


        Catch ex As Exception
            mod_log_ErrorFileWrite("88220217" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Zooms in by taking a tenth off the current X scale, so the steps shrink as you zoom. From 1
    ''' the scale goes to 0.9 and then to 0.81, and it never drops below 0.0001.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()
        Try
            Dim Slajdni_viewport As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim ScaleStep As Double = Slajdni_viewport / 10
            Dim Local_Scale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - ScaleStep

            If Local_Scale < 0.0001 Then Local_Scale = 0.0001

            UltraChart_Main.Axis.X.ScrollScale.Scale = Local_Scale

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220218" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Zooms out by adding a tenth of the current scale, capped at 1. From 0.81 it goes to 0.891,
    ''' and because the step depends on the current value, one zoom in followed by one zoom out from
    ''' 1 gives 0.99, not 1.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()
        Try
            Dim Slajdni_viewport As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim ScaleStep As Double = Slajdni_viewport / 10
            Dim Local_Scale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + ScaleStep

            If Local_Scale > 1 Then Local_Scale = 1

            UltraChart_Main.Axis.X.ScrollScale.Scale = Local_Scale

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220219" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Scrolls left by a third of the visible fraction. With a scale of 0.3 and a scroll of 0.5 the
    ''' step is 0.1, so the new scroll is 0.4. The result is held at 0.0001 or more.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()
        Try
            Dim current_Scale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim current_Scroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim scroll_step As Double = current_Scale / 3
            Dim new_scroll As Double = current_Scroll - scroll_step

            If new_scroll < 0.0001 Then new_scroll = 0.0001

            UltraChart_Main.Axis.X.ScrollScale.Scroll = new_scroll

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220220" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Jumps straight to the start of the X axis without changing the zoom.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220221" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Scrolls right by a third of the visible fraction, capped at 1. With a scale of 0.3 and a
    ''' scroll of 0.9 the result 1.0 is kept at 1.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()
        Try
            Dim current_Scale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim current_Scroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim scroll_step As Double = current_Scale / 3
            Dim new_scroll As Double = current_Scroll + scroll_step

            If new_scroll > 1 Then new_scroll = 1


            UltraChart_Main.Axis.X.ScrollScale.Scroll = new_scroll

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220222" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Jumps straight to the end of the X axis without changing the zoom.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1

        Catch ex As Exception
            mod_log_ErrorFileWrite("88220223" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for an output target and runs it. Indexes 1 to 5 choose POS print, A4 print, PDF, Excel
    ''' or email, and any other value does nothing.
    ''' </summary>
    Public Sub StartOption_TISAK()
        Try
            Dim frm_PrintSelect As New frm_Pub_PRINT_SELECT
            frm_PrintSelect.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            Select Case frm_PrintSelect.v_Selected_Index
                Case 1 : Call StartOption_PRINT_POS()
                Case 2 : Call StartOption_PRINT_A4()
                Case 3 : Call StartOption_CREATE_PDF()
                Case 4 : Call StartOption_CREATE_EXCEL()
                Case 5 : Call StartOption_EMAIL_SEND()
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("449100900" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_POS()
        Try
            Dim frm_POS_Print As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1.0R)
            ' The whole report object and its print index are passed on, so the printout uses the
            ' object's current filter, totals and sort description.
            frm_POS_Print.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE)
            frm_POS_Print.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("449100901" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try
            Dim frm_A4_Print As New frm_Pub_PRINT_A4
            ' The A4 printout gets the same report object, so it reflects the current sort and
            ' filter state stored on it.
            frm_A4_Print.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE)
            frm_A4_Print.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("449100902" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_PDF()
        Try
            ' The file name joins the two fiscal configuration codes with an underscore, then the
            ' report title and the period as dd.MM.yyyy-dd.MM.yyyy, so codes PP1 and 2 give a name
            ' that starts with "PP1_2 " followed by the title.
            Dim FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & _
                                                                                        " " & str_Report_Title_NABAVA_UTROSAK & _
                                                                                        " " & var_CurrentObj.DateStart.ToString("dd.MM.yyyy") & _
                                                                                        "-" & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE, FileName, var_CurrentObj)

        Catch ex As Exception
            ' Unlike most methods here, export failures are also shown to the user in a message
            ' box before they are logged.
            Dim frm_Msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_Msgbox.ShowDialog()
            mod_log_ErrorFileWrite("449100903" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & _
                                                                                        " " & str_Report_Title_NABAVA_UTROSAK & _
                                                                                        " " & var_CurrentObj.DateStart.ToString("dd.MM.yyyy") & _
                                                                                        "-" & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            ' Besides the report object, the Excel export also receives the grid, so the export
            ' can use the grid's current layout and rows.
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE, FileName, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception
            Dim frm_Msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_Msgbox.ShowDialog()
            mod_log_ErrorFileWrite("449100904" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & _
                                                                                        " " & str_Report_Title_NABAVA_UTROSAK & _
                                                                                        " " & var_CurrentObj.DateStart.ToString("dd.MM.yyyy") & _
                                                                                        "-" & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            ' Builds the same file name as the PDF and Excel exports and hands it to the email
            ' helper with the report object. Failures are shown to the user and logged.
            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE, FileName, var_CurrentObj)

        Catch ex As Exception
            Dim frm_Msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_Msgbox.ShowDialog()
            mod_log_ErrorFileWrite("449100905" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
