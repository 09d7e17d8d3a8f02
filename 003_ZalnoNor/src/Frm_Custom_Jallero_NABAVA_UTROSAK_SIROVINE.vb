' Shows a report object's result rows in an Infragistics grid next to a column chart. The user can
' re-sort the rows, filter them by two name columns, zoom and scroll the chart, open a read-only
' view of the current row's item and export to Excel. The constructor styles the controls and sets
' their captions. SetData must then bind the object, whose ResultDataView is the shared state read
' by sorting, filtering, the grid and the chart. Every StartOption_ action can be reached both
' from a key in the KeyDown handler and from a button routed by name through
' UltraButton_All_Click, and each method catches its own exceptions and logs them with a numeric
' tag.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinSchedule
Public Class Frm_Custom_Jallero_NABAVA_UTROSAK_SIROVINE

#Region " SETTINGS "
    ''' <summary>
    ''' Report object bound by SetData. It is Nothing until then, so any method that reads it
    ''' earlier fails inside its Try block and only writes to the log.
    ''' </summary>
    Public var_CurrentObj As cls_sklad_REPORT_Nabava_Utrosak_Sirovine
    ''' <summary>
    ''' Group list loaded from the database the first time StartOption_GRUPA_SIROVINA runs and kept
    ''' for the life of the form, so its extra reset row with id -1 is appended only once.
    ''' </summary>
    Dim GRUPE_SIROVINA_dtable As DataTable
    ''' <summary>
    ''' Category list cached the same way by StartOption_KATEGORIJA_SIROVINA, again so the reset row
    ''' with id -1 is added only on the first load.
    ''' </summary>
    Dim KATEGORIJE_SIROVINA_dtable As DataTable
    ''' <summary>
    ''' Current split between list and chart. StartOption_Graf cycles it and DisplayGraphAndList
    ''' applies it; it holds the enum's default value until first changed.
    ''' </summary>
    Dim enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Current chart label mode. StartOption_Graf_TEXT cycles it and hands it to the chart helper.
    ''' </summary>
    Dim enum_ChartDisplay As Enum_ChartView

#End Region
    ''' <summary>
    ''' Order matters here: controls must exist before Display_GUI styles them and hides buttons by
    ''' program type, and DisplayGraphAndList sizes the split from the current enum_FrmListView. No
    ''' data is bound here, so the caller must still call SetData.
    ''' </summary>
    Sub New()

        Try
            InitializeComponent()

            ' display GUI

            Display_GUI()

            ' set all static captions

            SetAllStaticStrings()

            ' set graph and grid height
            DisplayGraphAndList()

            ' No filter is active yet, so the filter label starts blank; Redisplay_HeaderLabels
            ' rewrites it after each filter change.
            lbl_CurGroup_Filter.Text = ""

            ' With the toolbar option on, the form gets a fixed single border that cannot be
            ' resized; otherwise it has no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch Exc As Exception
            ' A failure during construction is only logged, so the form can still be shown with
            ' part of its setup skipped.
            mod_log_ErrorFileWrite("88220200" & vbNewLine & Exc.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Maps keys to the same StartOption_ methods the buttons call, so the keyboard layout and the
    ''' button layout chosen in Display_GUI share one code path.
    ''' </summary>
    Private Sub frm_adminSklad_PosObr_NabavaUtrosakDoDana_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keys not listed below fall through with no effect.
            Select Case e.KeyCode

                Case Keys.F1
                    StartOption_Graf()

                Case Keys.F2
                    StartOption_REDOSLIJED()

                Case Keys.F3
                    StartOption_GRUPA_SIROVINA()

                Case Keys.F4
                    StartOption_KATEGORIJA_SIROVINA()

                Case Keys.F5

                    StartOption_Graf_TEXT()

                Case Keys.F6

                    StartOption_Graf_ALL()

                Case Keys.Oemplus

                    StartOption_Graf_PLUS()

                Case Keys.OemMinus
                    StartOption_Graf_MINUS()

                ' Left and Right are marked handled after scrolling the chart, so the key press is
                ' not passed on to default processing.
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
                    StartOption_CREATE_EXCEL()

                Case Keys.F10

                    ' Calculator and calendar open as modal dialogs and do not touch the report
                    ' data.
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11

                    memFrm_Calendar.ShowDialog()

                ' Enter opens the read-only view of the grid's active row, the same action as the
                ' details button.
                Case Keys.Enter
                    StartOption_PREGLED_SIROVINE()

                Case Keys.Escape

                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller; the Cancel button does the same.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220201" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies shared caption values into the form title, labels and buttons. The Excel button alone
    ''' gets a literal caption. It is called once from the constructor, after Display_GUI.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_MainString
            Me.lbl_main.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_MainString
            Me.lbl_stat_1.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_1
            Me.lbl_stat_2.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_2
            Me.lab_F_options_1.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_1
            Me.lab_F_options_2.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_2
            Me.lab_F_options_3.Text = frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_3


            ' Sort
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

            ' Graph
            Me.UltraButton_Graf.Text = str_Btn_GRAF
            Me.UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            Me.UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            Me.UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            Me.UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            Me.UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            Me.UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            Me.UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            Me.UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL

            ' Filters
            Me.UltraButton_GrupaSirovina.Text = str_Btn_GRUPA_SIROVINA
            Me.UltraButton_KategorijaSirovina.Text = str_Btn_KATEGORIJA_SIROVINA

            Me.UltraButton_PregledPodataka.Text = str_Btn_DETALJI_SIROVINE

            ' Ostale opcije
            Me.UltraButton_Tisak.Text = "EXCEL"

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220202" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The grid is bound to ResultDataView itself, so later Sort and RowFilter changes on that view
    ''' reorder and filter the grid without rebinding. Binding also raises the grid's
    ''' InitializeLayout, which sets up the columns.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_sklad_REPORT_Nabava_Utrosak_Sirovine)
        Try


            ' Stored first, because every step below and every later option reads the object
            ' through this field.
            var_CurrentObj = InObj

            ' Punjenje grida
            Me.UltraGrid_Main.DataSource = var_CurrentObj.ResultDataView

            ' Each call resets the sort to index 1 (si_ime), whatever index the incoming object
            ' carried.
            var_CurrentObj.SortBy_Index = 1


            ' Sorts the view and rebuilds the chart before the labels are filled, so the row count
            ' below is read from the sorted, bound view.
            Apply_SortByCurrentIndex()

            ' Both dates are written as day.month.year, giving the caption, a space and then
            ' "dd.MM.yyyy - dd.MM.yyyy".
            Me.lbl_period.Text = str_PT_ZA_PERIOD & " " & var_CurrentObj.DateStart.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            ' Punjenje labela
            Me.lbl_uk_fin_vrijednost_nabave.Text = var_CurrentObj.Total_FinVrijednostNabave.ToString("####,##0.00")
            ' Both totals use ####,##0.00, so 1234567.891 shows as 1,234,567.89, with group and
            ' decimal marks taken from the current culture; Redisplay_HeaderLabels uses the same
            ' format.
            Me.lbl_uk_utrosena_fin_vrijednost.Text = var_CurrentObj.Total_UtrosenaFinVrijednost.ToString("####,##0.00")

            ' The caption shows how many rows the grid currently holds.
            Me.UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count


            ' The chart takes si_ime as the label column and stanjeNaDan as the value column from
            ' the table and view, with values shown to four decimals.
            SET_GUI_FORMS_ULTRACHART_COLUMN(Me.UltraChart_Main, var_CurrentObj.ResultDataTable, var_CurrentObj.ResultDataView, "si_ime", "stanjeNaDan", "<DATA_VALUE:###,0.0000>")

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220203" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Turns enum_FrmListView into a splitter distance. A distance of 0 gives the whole height to
    ''' the second panel, Height gives it all to the first, and LIST_AND_GRAPH gives a third to the
    ''' first. Any other enum value leaves the splitter where it is.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try

            Select Case enum_FrmListView

                Case Enum_FormListView.LIST_FULL_SCREEN
                    Me.SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    ' The height divided by three is rounded by CInt: a 600-pixel container gives
                    ' 200, and 500 gives 166.67, which becomes 167.
                    Me.SplitContainerMain.SplitterDistance = CInt(Me.SplitContainerMain.Height / 3)

                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    Me.SplitContainerMain.SplitterDistance = Me.SplitContainerMain.Height

            End Select
        Catch Exc As Exception
            mod_log_ErrorFileWrite("145635545" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the rows for the sort dialog: SortIndex (Int32) and a display name. The indexes 1 to
    ''' 7 must stay in step with the Case values in Apply_SortByCurrentIndex, because the chosen
    ''' SortIndex is stored and dispatched there. On an error the partly built table is still
    ''' returned.
    ''' </summary>
    Private Function CreateSortBy_Datatable() As DataTable
        Dim TempDTBL As New DataTable
        Try
            TempDTBL.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
            TempDTBL.Columns.Add("SortByName", System.Type.GetType("System.String"))
            TempDTBL.Rows.Add(New Object() {1, str_SortBy_NAZIV_SIROVINE})
            TempDTBL.Rows.Add(New Object() {2, str_SortBy_KATEGORIJA_SIROVINE})
            TempDTBL.Rows.Add(New Object() {3, str_SortBy_GRUPA_SIROVINE})
            TempDTBL.Rows.Add(New Object() {4, str_SortBy_KOLICINSKI_NABAVLJENO})
            TempDTBL.Rows.Add(New Object() {5, str_SortBy_KOLICINSKI_UTROSENO})
            TempDTBL.Rows.Add(New Object() {6, str_SortBy_VRIJEDNOSNO_NABAVLJENO})
            TempDTBL.Rows.Add(New Object() {7, str_SortBy_VRIJEDNOSNO_UTROSENO})

            Return TempDTBL
        Catch Exc As Exception
            mod_log_ErrorFileWrite("3294002" & vbNewLine & Exc.ToString)
            Return TempDTBL
        End Try
    End Function
    ''' <summary>
    ''' Turns SortBy_Index into a single-column ascending Sort string on the shared view. It writes
    ''' the same description to the object's SortBy_Description and to lbl_SortBy. An index outside
    ''' 1 to 7 matches no case, so the sort and labels stay as they were, but the chart is still
    ''' rebuilt.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            ' Each case pairs a column name of the view with its caption, so adding a sort option
            ' means a new row in CreateSortBy_Datatable plus a case here.
            Select Case var_CurrentObj.SortBy_Index
                Case 1 ' Sort By NAZIV SIROVINE
                    var_CurrentObj.ResultDataView.Sort = "si_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                Case 2 ' Sort By KATEGORIJA SIROVINE
                    var_CurrentObj.ResultDataView.Sort = "sysk_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA_SIROVINE
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA_SIROVINE
                Case 3 ' Sort By GRUPA SIROVINE
                    var_CurrentObj.ResultDataView.Sort = "gs_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA_SIROVINE
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_GRUPA_SIROVINE
                Case 4 ' KOLICINSKI NABAVLJENO
                    var_CurrentObj.ResultDataView.Sort = "kol_nabavljeno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINSKI_NABAVLJENO
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_KOLICINSKI_NABAVLJENO
                Case 5 ' KOLICINSKI UTROSENO
                    var_CurrentObj.ResultDataView.Sort = "kol_utroseno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINSKI_UTROSENO
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_KOLICINSKI_UTROSENO
                Case 6 ' VRIJEDNOSNO NABAVLJENO
                    var_CurrentObj.ResultDataView.Sort = "vrijednost_nabavljeno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRIJEDNOSNO_NABAVLJENO
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_VRIJEDNOSNO_NABAVLJENO
                Case 7 ' VRIJEDNOSNO UTROSENO
                    var_CurrentObj.ResultDataView.Sort = "vrijednost_utroseno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRIJEDNOSNO_UTROSENO
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_VRIJEDNOSNO_UTROSENO
            End Select

            ' Rebuilt after every sort so the chart's column order follows the grid's row order.
            SET_GUI_FORMS_ULTRACHART_COLUMN(Me.UltraChart_Main, var_CurrentObj.ResultDataTable, var_CurrentObj.ResultDataView, "si_ime", "stanjeNaDan", "<DATA_VALUE:###,0.0000>")

        Catch Exc As Exception
            mod_log_ErrorFileWrite("3294004" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the filter label, both totals and the row-count caption from the current object.
    ''' Both filter options call it right after ApplyFilter, so it reads the values left by the new
    ''' filter.
    ''' </summary>
    Public Sub Redisplay_HeaderLabels()
        Try
            ' Ažuriraj podatke na izlistama...
            Dim FilteritemGRUPA As String = ""
            Dim FilteritemKATEGORIJA As String = ""
            Dim FilteritemKOMPLETNO As String = ""

            ' An empty filter value adds no text, so with no filters set the label ends up blank.
            If var_CurrentObj.Filter_GrupaSirovina <> "" Then
                FilteritemGRUPA = str_PT_GRUPA_SIROVINA & " " & var_CurrentObj.Filter_GrupaSirovina
            End If


            If var_CurrentObj.Filter_KategorijaSirovina <> "" Then
                FilteritemKATEGORIJA = str_PT_KATEGORIJA_SIROVINA & " " & var_CurrentObj.Filter_KategorijaSirovina
            End If

            If FilteritemGRUPA <> "" Then
                FilteritemKOMPLETNO = FilteritemGRUPA
            End If

            ' With both filters active, ten spaces separate them, giving the group caption and
            ' name, the spaces, then the category caption and name.
            If FilteritemKATEGORIJA <> "" Then
                If FilteritemGRUPA <> "" Then
                    FilteritemKOMPLETNO &= "          "
                End If
                FilteritemKOMPLETNO &= FilteritemKATEGORIJA
            End If


            lbl_CurGroup_Filter.Text = FilteritemKOMPLETNO

            ' Same total formatting as in SetData, so the labels look identical before and after
            ' filtering.
            Me.lbl_uk_fin_vrijednost_nabave.Text = var_CurrentObj.Total_FinVrijednostNabave.ToString("####,##0.00")
            Me.lbl_uk_utrosena_fin_vrijednost.Text = var_CurrentObj.Total_UtrosenaFinVrijednost.ToString("####,##0.00")

            ' Rows.Count is read after RowFilter has changed, so the caption reports the filtered
            ' count.
            Me.UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count

        Catch Exc As Exception
            mod_log_ErrorFileWrite("3215624" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a DataView RowFilter from the two filter values. An empty value adds nothing, and
    ''' with both empty the filter is "", which shows all rows. Single quotes are doubled so the
    ''' literal stays valid: group A'B with category C gives "gs_name  = 'A''B' AND sysk_name  =
    ''' 'C'".
    ''' </summary>
    Public Sub ApplyFilter()
        Try
            Dim filterstring As String = ""

            ' The group clause goes first; the category clause is joined with AND, so a row must
            ' match both names.
            If var_CurrentObj.Filter_GrupaSirovina <> "" Then
                filterstring &= "gs_name  = '" & Replace(var_CurrentObj.Filter_GrupaSirovina, "'", "''") & "'"
            End If

            If var_CurrentObj.Filter_KategorijaSirovina <> "" Then
                If filterstring <> "" Then
                    filterstring &= " AND "
                End If
                filterstring &= "sysk_name  = '" & Replace(var_CurrentObj.Filter_KategorijaSirovina, "'", "''") & "'"
            End If


            ' Setting RowFilter on the bound view updates the grid at once and keeps the current
            ' Sort.
            var_CurrentObj.ResultDataView.RowFilter = filterstring


            ' Runs after RowFilter has changed and before the callers run Redisplay_HeaderLabels,
            ' which displays the object's totals.
            var_CurrentObj.Recalculate_Total_Values()

        Catch Exc As Exception
            mod_log_ErrorFileWrite("2004500200" & vbNewLine & Exc.ToString)
        End Try
    End Sub


#Region " MENU_BAR - Graf "
    ''' <summary>
    ''' Opens the sort dialog with the rows from CreateSortBy_Datatable. Only on OK is the chosen
    ''' SortIndex stored and applied; any other result leaves the sort unchanged.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            ' A new dialog is created for each use, so no selection carries over between openings.
            Dim dialog1 As New frm_Pub_LIST_SELECT_SORTBY
            ' Sortiranje
            dialog1.SetData(CreateSortBy_Datatable())
            dialog1.ShowDialog()
            If dialog1.DialogResult = DialogResult.OK Then
                ' The SortIndex comes from the table built in CreateSortBy_Datatable, so it lies
                ' in 1 to 7 and matches a case in Apply_SortByCurrentIndex.
                Me.var_CurrentObj.SortBy_Index = dialog1.sel_SortByRow.Cells("SortIndex").Value
                Apply_SortByCurrentIndex()
            End If


        Catch Exc As Exception
            mod_log_ErrorFileWrite("43003302" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' With no active row nothing happens. Otherwise the row's si_id_pk is converted to Integer,
    ''' the item with that id is fetched from the database and shown in VIEW_READONLY mode in a
    ''' modal form. Nothing is written back and the grid is not reloaded afterwards.
    ''' </summary>
    Public Sub StartOption_PREGLED_SIROVINE()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
            Else
                Dim LocalSIROVINA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("si_id_pk").Value)

                ' Dobavi objekt sirovine
                Dim DB_Value As cls_osn_SIROVINA_Item = var_DatabaseObject.DBase_Get_SIROVINA_BY_ID(LocalSIROVINA_ID)

                Dim FOrm_Value As New frm_Osnovno_SIROVINE_Item
                FOrm_Value.DisplayData(DB_Value, Enum_DialogMode.VIEW_READONLY)

                FOrm_Value.ShowDialog()

            End If
        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220214" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the cached group list in the small select dialog. On OK, the row with id -1 clears the
    ''' group filter and any other row sets it to that row's gs_name, so filtering matches by name,
    ''' not by id. The category filter is left as it is.
    ''' </summary>
    Public Sub StartOption_GRUPA_SIROVINA()
        Try
            Dim GrupaSirovinaItem As String
            Dim GrupaSirovinaValue As String
            ' Grupa Sirovina
            If GRUPE_SIROVINA_dtable Is Nothing Then
                Dim seznam_grupa As cls_osn_GRUPA_SIROVINA_List
                seznam_grupa = var_DatabaseObject.DBase_Get_GRUPA_SIROVINA()
                GRUPE_SIROVINA_dtable = seznam_grupa.Lista_DTable
                ' The reset row is filled by position, so the loaded table's first two columns
                ' must be the id and the name; it gets id -1 and the reset caption.
                GRUPE_SIROVINA_dtable.Rows.Add(New Object() {-1, frm_StanjeSklad_GrupaSirReset})
            End If

            Dim Dialog1 As New frm_Pub_LIST_SELECT_SMALL
            ' The dialog is told which kind of list it shows before SetData hands it the table.
            Dialog1.enum_CurFormSelectListSmall = Enum_SelectListSmall.GRUPE_SIROVINA
            Dialog1.SetData(GRUPE_SIROVINA_dtable)
            Dialog1.ShowDialog()
            ' Repaints the form after the dialog closes and before the filter work starts, so the
            ' area the dialog covered is redrawn first.
            Me.Refresh()
            Application.DoEvents()

            If Dialog1.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Both cells are read by name from the dialog's selected row: the id decides
                ' between reset and filter, and the name becomes the filter value.
                GrupaSirovinaValue = Dialog1.sel_SortByRow.Cells("gs_id_pk").Value
                GrupaSirovinaItem = Dialog1.sel_SortByRow.Cells("gs_name").Value

                ' The -1 id matches only the reset row appended when the table was first loaded.
                If GrupaSirovinaValue = -1 Then
                    var_CurrentObj.Filter_GrupaSirovina = ""
                Else
                    var_CurrentObj.Filter_GrupaSirovina = GrupaSirovinaItem
                End If

                ' ApplyFilter runs before Redisplay_HeaderLabels so the labels show the newly
                ' filtered totals and row count.
                ApplyFilter()
                Redisplay_HeaderLabels()
            End If

        Catch Exc As Exception
            mod_log_ErrorFileWrite("32948862" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Works like the group option but uses sysk_id_pk and sysk_name; its reset row carries the
    ''' no-filter caption. The group filter is left untouched, so the two filters combine.
    ''' </summary>
    Public Sub StartOption_KATEGORIJA_SIROVINA()
        Try
            Dim SirovinaItem As String
            Dim SirovinaValue As String

            ' Kategorija Sirovina
            If KATEGORIJE_SIROVINA_dtable Is Nothing Then
                KATEGORIJE_SIROVINA_dtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA
                ' As with groups, the reset row is filled by position: id -1 first, caption
                ' second.
                KATEGORIJE_SIROVINA_dtable.Rows.Add(New Object() {-1, frm_StanjeSklad_FilterOption_BEZ_FILTERA})
            End If

            Dim Dialog1 As New frm_Pub_LIST_SELECT_SMALL
            Dialog1.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_SIROVINA
            Dialog1.SetData(KATEGORIJE_SIROVINA_dtable)
            Dialog1.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If Dialog1.DialogResult = Windows.Forms.DialogResult.OK Then

                SirovinaValue = Dialog1.sel_SortByRow.Cells("sysk_id_pk").Value
                SirovinaItem = Dialog1.sel_SortByRow.Cells("sysk_name").Value

                ' As with groups, only the appended reset row has id -1; any other choice filters
                ' on the row's sysk_name.
                If SirovinaValue = -1 Then
                    var_CurrentObj.Filter_KategorijaSirovina = ""
                Else
                    var_CurrentObj.Filter_KategorijaSirovina = SirovinaItem
                End If

                ApplyFilter()
                Redisplay_HeaderLabels()
            End If


        Catch Exc As Exception
            mod_log_ErrorFileWrite("32978619" & vbNewLine & Exc.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Cycles three layouts: LIST_FULL_SCREEN to LIST_AND_GRAPH to GRAPH_FULL_SCREEN and back. Any
    ''' value other than the first two goes to LIST_FULL_SCREEN, and the new layout is applied at
    ''' once.
    ''' </summary>
    Public Sub StartOption_Graf()
        Try
            If Me.enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                Me.enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            ElseIf Me.enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                Me.enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
            Else
                Me.enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If

            Me.DisplayGraphAndList()

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220215" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Cycles the label modes NO_LABEL, CHART_TEXT, CHART_AND_ASIX_TEXT, ASIX_TEXT and back to
    ''' NO_LABEL. Any other value also resets to NO_LABEL before the helper applies the mode to the
    ''' chart.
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


            SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(Me.UltraChart_Main, Me.enum_ChartDisplay)


        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220216" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Scale 1 with Scroll 0 shows each axis' full range. This undoes every zoom and scroll, and
    ''' also resets Y, which the other chart buttons never change.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0


            Me.UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220217" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Zooms in on X by taking a tenth of the current scale away: 1 becomes 0.9, then 0.81, then
    ''' 0.729. Because the step is proportional the scale never reaches zero, and the 0.0001 floor
    ''' bounds it anyway.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()
        Try
            Dim OneStep As Double
            Dim NewScale As Double

            OneStep = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            NewScale = Me.UltraChart_Main.Axis.X.ScrollScale.Scale - OneStep
            If NewScale < 0.0001 Then
                NewScale = 0.0001
            End If
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = NewScale
        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220218" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Zooms out by adding a tenth of the current scale: 0.81 becomes 0.891, then 0.9801, and then
    ''' 1.07811 is capped to 1. Plus followed by minus does not return exactly: 1 goes to 0.9 and
    ''' back to 0.99.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()
        Try
            Dim OneStep As Double
            Dim NewScale As Double

            OneStep = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            NewScale = Me.UltraChart_Main.Axis.X.ScrollScale.Scale + OneStep
            If NewScale > 1 Then
                NewScale = 1
            End If
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = NewScale
        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220219" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the X view left by a third of the current scale, so steps get smaller as the zoom
    ''' increases. With scale 0.9 and scroll 0.5 the new scroll is 0.2; a second press gives -0.1,
    ''' which is raised to 0.0001.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()
        Try
            Dim CurScale As Double
            Dim CurSroll As Double
            Dim NewScroll As Double

            CurScale = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
            CurSroll = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll

            NewScroll = CurSroll - CurScale / 3

            If NewScroll < 0.0001 Then
                NewScroll = 0.0001
            End If

            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = NewScroll
        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220220" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Jumps straight to the start of the X range by setting Scroll to 0.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220221" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves right by a third of the current scale. With scroll 0.8 and scale 0.9 the result 1.1 is
    ''' capped to 1.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()
        Try
            Dim CurScale As Double
            Dim CurSroll As Double
            Dim NewScroll As Double

            CurScale = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
            CurSroll = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll

            NewScroll = CurSroll + CurScale / 3

            If NewScroll > 1 Then
                NewScroll = 1
            End If

            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = NewScroll

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220222" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Jumps straight to the end of the X range by setting Scroll to 1.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 1

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220223" & vbNewLine & Exc.ToString)
        End Try
    End Sub


#End Region

#Region " MENU_BAR - Ostalo "
    ''' <summary>
    ''' The file name is the trimmed v_PoslProstor, "_", the trimmed v_NapUredaj, a space, the
    ''' report title, a space and then both dates as dd.MM.yyyy joined by "-". The object, the grid
    ''' and the print index go to the shared export routine.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim FileName1 As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NABAVA_UTROSAK & " " & var_CurrentObj.DateStart.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE, FileName1, var_CurrentObj, Me.UltraGrid_Main)
        Catch Exc As Exception
            ' Unlike the other options, an export error is shown to the user in a message box
            ' before being logged.
            Dim oBox As New frm_Pub_MESSAGEBOX(Exc.Message, Enum_MessageBox.MSG_ERROR)
            oBox.ShowDialog()
            mod_log_ErrorFileWrite("449100904" & vbNewLine & Exc.ToString)
        End Try
    End Sub


#End Region

#Region " GUI "
    ''' <summary>
    ''' Applies skin colours and shared styling to labels, grid and buttons, then chooses a layout
    ''' from the licence's program type. For PC, every command and navigation button is hidden, the
    ''' grid fills its container and the F-key labels are shown. Any other type shows the buttons
    ''' and hides the F-key labels.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' DISPLAY CAPTIONS - up

            ' Set gui attributes...

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_COUNT(Me.lbl_period)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_fin_vrijednost_nabave)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_utrosena_fin_vrijednost)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_3)

            ' Grid
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            ' Buttons
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Text)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_All)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Plus)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Minus)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Left)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_LeftAll)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Right)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_RightAll)

            ' Filters
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_GrupaSirovina)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_KategorijaSirovina)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PregledPodataka)

            ' Ostale opcije
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            ' Navigation
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            ' Configure visual elements according to license constraints

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False

                Me.Panel_Bottom_Buttons_2.Visible = False

                ' Dock Fill lets the grid take the space the hidden navigation panel no longer
                ' uses.
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                ' SORT
                Me.UltraButton_Redoslijed.Visible = False

                ' GRAPH
                Me.UltraButton_Graf.Visible = False

                Me.UltraButton_Graf_Text.Visible = False
                Me.UltraButton_Graf_All.Visible = False
                Me.UltraButton_Graf_Plus.Visible = False
                Me.UltraButton_Graf_Minus.Visible = False
                Me.UltraButton_Graf_Left.Visible = False
                Me.UltraButton_Graf_LeftAll.Visible = False
                Me.UltraButton_Graf_Right.Visible = False
                Me.UltraButton_Graf_RightAll.Visible = False

                Me.UltraButton_GrupaSirovina.Visible = False
                Me.UltraButton_KategorijaSirovina.Visible = False

                Me.UltraButton_PregledPodataka.Visible = False

                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False
                ' Navigation
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
                Me.lab_F_options_3.Visible = True
            Else

                Me.Panel_Buttons_UpDown.Visible = True
                Me.Panel_Bottom_Buttons_2.Visible = True

                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Graf.Visible = True
                Me.UltraButton_Graf_Text.Visible = True
                Me.UltraButton_Graf_All.Visible = True
                Me.UltraButton_Graf_Plus.Visible = True
                Me.UltraButton_Graf_Minus.Visible = True
                Me.UltraButton_Graf_Left.Visible = True
                Me.UltraButton_Graf_LeftAll.Visible = True
                Me.UltraButton_Graf_Right.Visible = True
                Me.UltraButton_Graf_RightAll.Visible = True
                Me.UltraButton_GrupaSirovina.Visible = True
                Me.UltraButton_KategorijaSirovina.Visible = True
                Me.UltraButton_PregledPodataka.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True
                ' Navigation
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
                Me.lab_F_options_3.Visible = False
            End If


        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220204" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Stacks the four navigation buttons at equal height with var_RazmakIzmedjuBotuna between
    ''' them. Height 400 with a gap of 5 gives (400-15)/4 = 96.25, stored as 96, and tops at 0, 101,
    ''' 202 and 303, so the last button ends at 399.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            Dim TempBtnCount As Integer = 4
            Dim TempPanelHeight As Integer = Me.Panel_Buttons_UpDown.Height
            Dim TempBtnHeight As Integer
            ' velicina button-a za skrolanje gore - dolje
            TempBtnHeight = (TempPanelHeight - ((TempBtnCount - 1) * var_RazmakIzmedjuBotuna)) / TempBtnCount
            Me.UltraButton_page_up.Height = TempBtnHeight
            Me.UltraButton_up.Height = TempBtnHeight
            Me.UltraButton_down.Height = TempBtnHeight
            Me.UltraButton_page_down.Height = TempBtnHeight

            ' page_up is pinned to the top; each following button sits one button height plus one
            ' gap lower than the one before.
            Me.UltraButton_page_up.Location = New System.Drawing.Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New System.Drawing.Point(Me.UltraButton_up.Location.X, (TempBtnHeight + var_RazmakIzmedjuBotuna))
            Me.UltraButton_down.Location = New System.Drawing.Point(Me.UltraButton_down.Location.X, (2 * (TempBtnHeight) + (2 * var_RazmakIzmedjuBotuna)))
            Me.UltraButton_page_down.Location = New System.Drawing.Point(Me.UltraButton_page_down.Location.X, (3 * (TempBtnHeight) + (3 * var_RazmakIzmedjuBotuna)))


        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220224" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Spreads the nine chart buttons across one row. Width 900 with a gap of 5 gives (900-40)/9 =
    ''' 95.56, stored as 96. The X positions set here, not the designer, decide the order on screen.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons_1.Resize
        Try

            Dim TempBtnCount As Integer = 9
            Dim TempPanelWidth As Integer = Me.Panel_Bottom_Buttons_1.Width
            Dim TempPanelHeight As Integer = Me.Panel_Bottom_Buttons_1.Height
            Dim TempBtnWidth As Integer


            TempBtnWidth = (TempPanelWidth - ((TempBtnCount - 1) * var_RazmakIzmedjuBotuna)) / TempBtnCount
            Me.UltraButton_Graf.Width = TempBtnWidth
            Me.UltraButton_Graf_Text.Width = TempBtnWidth
            Me.UltraButton_Graf_All.Width = TempBtnWidth
            Me.UltraButton_Graf_Plus.Width = TempBtnWidth
            Me.UltraButton_Graf_Minus.Width = TempBtnWidth
            Me.UltraButton_Graf_LeftAll.Width = TempBtnWidth
            Me.UltraButton_Graf_Left.Width = TempBtnWidth
            Me.UltraButton_Graf_Right.Width = TempBtnWidth
            Me.UltraButton_Graf_RightAll.Width = TempBtnWidth


            Me.UltraButton_Graf.Location = New System.Drawing.Point(0, Me.UltraButton_Graf.Location.Y)
            Me.UltraButton_Graf_Text.Location = New System.Drawing.Point((TempBtnWidth + (var_RazmakIzmedjuBotuna)), Me.UltraButton_Graf_Text.Location.Y)
            Me.UltraButton_Graf_All.Location = New System.Drawing.Point((2 * TempBtnWidth + (2 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Graf_All.Location.Y)
            Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point((3 * TempBtnWidth + (3 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Graf_Plus.Location.Y)
            Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point((4 * TempBtnWidth + (4 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Graf_Minus.Location.Y)
            Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point((5 * TempBtnWidth + (5 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Graf_LeftAll.Location.Y)
            Me.UltraButton_Graf_Left.Location = New System.Drawing.Point((6 * TempBtnWidth + (6 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Graf_Left.Location.Y)
            Me.UltraButton_Graf_Right.Location = New System.Drawing.Point((7 * TempBtnWidth + (7 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Graf_Right.Location.Y)
            Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point((8 * TempBtnWidth + (8 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Graf_RightAll.Location.Y)
            ' RightAll starts at 8*96+40 = 808 in that example and is resized to 900-808 = 92, so
            ' the row always ends at the panel's right edge whatever the rounding.
            Me.UltraButton_Graf_RightAll.Width = TempPanelWidth - Me.UltraButton_Graf_RightAll.Location.X

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220225" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout for the six command buttons. Width 600 with a gap of 5 gives 575/6 = 95.83,
    ''' stored as 96, and Cancel at 5*96+25 = 505 is resized to 95 so it meets the right edge.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons_2.Resize
        Try

            Dim TempBtnCount As Integer = 6
            Dim TempPanelWidth As Integer = Me.Panel_Bottom_Buttons_2.Width
            Dim TempPanelHeight As Integer = Me.Panel_Bottom_Buttons_2.Height
            Dim TempBtnWidth As Integer

            TempBtnWidth = (TempPanelWidth - ((TempBtnCount - 1) * var_RazmakIzmedjuBotuna)) / TempBtnCount
            Me.UltraButton_Redoslijed.Width = TempBtnWidth
            Me.UltraButton_GrupaSirovina.Width = TempBtnWidth
            Me.UltraButton_KategorijaSirovina.Width = TempBtnWidth
            Me.UltraButton_PregledPodataka.Width = TempBtnWidth
            Me.UltraButton_Tisak.Width = TempBtnWidth
            Me.UltraButton_Cancel.Width = TempBtnWidth


            Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_GrupaSirovina.Location = New System.Drawing.Point((TempBtnWidth + (var_RazmakIzmedjuBotuna)), Me.UltraButton_GrupaSirovina.Location.Y)
            Me.UltraButton_KategorijaSirovina.Location = New System.Drawing.Point((2 * TempBtnWidth + (2 * var_RazmakIzmedjuBotuna)), Me.UltraButton_KategorijaSirovina.Location.Y)
            Me.UltraButton_PregledPodataka.Location = New System.Drawing.Point((3 * TempBtnWidth + (3 * var_RazmakIzmedjuBotuna)), Me.UltraButton_PregledPodataka.Location.Y)
            Me.UltraButton_Tisak.Location = New System.Drawing.Point((4 * TempBtnWidth + (4 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New System.Drawing.Point((5 * TempBtnWidth + (5 * var_RazmakIzmedjuBotuna)), Me.UltraButton_Cancel.Location.Y)
            Me.UltraButton_Cancel.Width = TempPanelWidth - Me.UltraButton_Cancel.Location.X

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220225" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the selection on the active row, so the highlighted row is the one Enter and the
    ''' details button act on.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220211" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            ' Only letters and digits start a search; spaces, punctuation and control characters
            ' are ignored.
            If Char.IsLetter(e.KeyChar) = False And Char.IsNumber(e.KeyChar) = False Then
                Exit Sub
            End If

            ' Jumps to a row by the typed character, searching the si_ime column.
            mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "si_ime", e.KeyChar)


        Catch Exc As Exception
            mod_log_ErrorFileWrite("88225689" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid is bound, as in SetData. It hides every column, then sets caption,
    ''' format, width, alignments and order index 0 to 11 for twelve named columns. Any other column
    ''' in the view stays hidden.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Sve kolone nevidljive, bez Edit-a
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            ' 2 linije su u header-u
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            ' The Šifra and quantity-and-value state captions are literals; the rest come from
            ' shared caption values, and two-part captions are split with vbNewLine.
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_sifra", "Šifra", "", 180, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 180, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA_SIROVINE_1 & vbNewLine & str_GridHeader_KATEGORIJA_SIROVINE_2, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gs_name", str_GridHeader_GRUPA_SIROVINA_1 & vbNewLine & str_GridHeader_GRUPA_SIROVINA_2, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            ' N4 shows quantities with four decimals and N2 shows money with two, so 12.5 appears
            ' as 12.5000 and 12.50.
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "kol_nabavljeno", str_GridHeader_NABAV_KOLICINA_1 & vbNewLine & str_GridHeader_NABAV_KOLICINA_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "kol_utroseno", str_GridHeader_UTROSENA_KOLICINA_1 & vbNewLine & str_GridHeader_UTROSENA_KOLICINA_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "stanje_kolicina", "Stanje" & vbNewLine & "Količina", "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ProsijecnaCijena", str_GridHeader_SREDNJA_NAB_CIJENA_1 & vbNewLine & str_GridHeader_SREDNJA_NAB_CIJENA_2, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "vrijednost_nabavljeno", str_GridHeader_FINANCIJSKA_VRIJ_NABAVE_1 & vbNewLine & str_GridHeader_FINANCIJSKA_VRIJ_NABAVE_2, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "vrijednost_utroseno", str_GridHeader_UTROSENA_FIN_VRIJED_1 & vbNewLine & str_GridHeader_UTROSENA_FIN_VRIJED_2, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "stanje_vrijednost", "Stanje" & vbNewLine & "Vrijednost", "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220212" & vbNewLine & Exc.ToString)
        End Try
    End Sub
#End Region

#Region " EVENTS DEFINED - BUTTON "
    ''' <summary>
    ''' Passes the clicked button's Name to a shared grid helper that decides the move, so renaming
    ''' one of these four buttons changes what it does.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim ClickedButton As Infragistics.Win.Misc.UltraButton = sender
            Dim Value As String = ClickedButton.Name

            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, Value)
        Catch Exc As Exception
            mod_log_ErrorFileWrite("3294011" & vbNewLine & Exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches on the clicked control's Name string. A renamed button, or one added to Handles
    ''' without a matching Case, does nothing. Cancel closes the form the same way Escape does.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Graf_Right.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_RightAll.Click, UltraButton_Graf.Click, UltraButton_Graf_All.Click, UltraButton_Tisak.Click, UltraButton_PregledPodataka.Click, UltraButton_GrupaSirovina.Click, UltraButton_KategorijaSirovina.Click, UltraButton_Redoslijed.Click, UltraButton_Cancel.Click
        Try
            Dim ClickedButton As Infragistics.Win.Misc.UltraButton = sender
            Dim Value As String = ClickedButton.Name

            Select Case Value
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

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

                Case "UltraButton_Tisak"
                    StartOption_CREATE_EXCEL()
                Case "UltraButton_PregledPodataka"
                    StartOption_PREGLED_SIROVINE()

                Case "UltraButton_GrupaSirovina"
                    StartOption_GRUPA_SIROVINA()

                Case "UltraButton_KategorijaSirovina"
                    StartOption_KATEGORIJA_SIROVINA()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch Exc As Exception
            mod_log_ErrorFileWrite("88220210" & vbNewLine & Exc.ToString)
        End Try
    End Sub
#End Region

End Class
