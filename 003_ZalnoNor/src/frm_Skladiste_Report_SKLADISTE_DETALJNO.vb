' Shows a detailed stock-level report as a grid plus a chart, fed from a report object passed to
' SetData. SetData stores that object in var_CurrentObj, binds its DataView to the grid, applies
' the default name sort and fills the total, date and filter labels. Apply_SortByCurrentIndex,
' Redisplay_HeaderLabels and ReDisplay_RowsColor_BasedOnMinValues all read var_CurrentObj, so
' SetData has to run before any of them. The key handler routes function keys to the StartOption_*
' handlers. Display_GUI styles the controls and picks between a keyboard layout with F-key labels
' and a layout with on-screen buttons, based on the licensed program type.
Imports ZalnoNor.mod_LAYOUT
Imports ZalnoNor.mod_LOG_ERRORS
Imports ZalnoNor.mod_LANGUAGE
Imports ZalnoNor.mod_GUI_MAIN
Imports ZalnoNor.mod_startup
Imports ZalnoNor.mod_USER
Imports ZalnoNor.mod_SYSTEM_LOG_CONSTANTS

Imports ZalnoNor.mod_CONVERT_DATA
Imports ZalnoNor.mod_PUBLIC_FUNCTIONS
Imports ZalnoNor.mod_CONSTANTS
Imports ZalnoNor.mod_FILE_FOLDER
Imports ZalnoNor.mod_LANGUAGE_NEW
Imports Infragistics.Win.UltraWinGrid
Imports ZalnoNor.mod_startup.mod_NETWORK_WORK_IN_PROGRAM_DATA
Imports ZalnoNor.mod_PRINTER
Imports ZalnoNor.mod_LICENCE
Imports ZalnoNor.mod_CONFIGURATION

Partial Public Class frm_Skladiste_Report_SKLADISTE_DETALJNO
    Inherits System.Windows.Forms.Form

#Region "GENERIC_FUNCTIONS"
    ''' <summary>
    ''' Form-level key dispatcher, with one key per report action. Every branch runs inside one Try,
    ''' so an error in any handler is logged under code 3294001 and the form stays open.
    ''' </summary>
    Private Sub frm_adminSklad_PrimkeDetails_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case (e.KeyCode)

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
                ' Only the arrow keys are marked handled: they also have default meanings, and
                ' this stops further processing of them once the chart has been shifted.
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
                    StartOption_PRINT()

                Case Keys.Enter
                    StartOption_PREGLED_PODATAKA()
                Case Keys.F10
                    'Calculator
                    mod_STARTUP.memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    StartOption_PONISTI_PRETRAGU()
                Case Keys.F12
                    StartOption_FILTER()

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller.
                Case Keys.Escape
                    Me.DialogResult = DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294001" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Raised by the chart when it has nothing valid to plot. It replaces the default message with
    ''' the localized empty-chart text, centred in both directions, in the skin's headline colour,
    ''' and lets the font shrink to fit.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try

            e.Text = frm_StanjeSklad_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294037" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "CreateSortByColor_Datatable"
    ''' <summary>
    ''' Builds the list of sort choices shown to the user. The SortIndex values 1 to 6 must match
    ''' the Case branches in Apply_SortByCurrentIndex, or a chosen option will not change the sort.
    ''' If adding a row throws, the error is logged and the table built so far is still returned.
    ''' </summary>
    Private Function CreateSortBy_Datatable() As DataTable
        Dim objData As New DataTable
        Try
            'Kreiraj dataTable
            objData.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            objData.Columns.Add("SortByName", Type.GetType("System.String"))
            ''
            objData.Rows.Add(1, str_SortBy_NAZIV_SIROVINE)
            objData.Rows.Add(2, str_SortBy_KATEGORIJA_SIROVINE)
            objData.Rows.Add(3, str_SortBy_GRUPA_SIROVINE)
            objData.Rows.Add(4, str_SortBy_STANJE_NA_SKLADISTU)
            objData.Rows.Add(5, str_SortBy_FINANCIJSKA_VRIJEDNOST)
            objData.Rows.Add(6, str_SortBy_MINIMALNA_KOLICINA)

            Return objData
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294002" & vbNewLine & ex.ToString)
            Return objData
        End Try
    End Function
#End Region


#Region "FILTER-NA_DATOTEKE"
    ''' <summary>
    ''' Builds the four filter choices, where index 0 means no filter and 1 to 3 are the
    ''' below-minimum, below-zero and above-zero options. Unlike the sort table it has no Try, so a
    ''' failure here reaches the caller.
    ''' </summary>
    Private Function CreateFilter_DTable() As DataTable
        Dim OutTable As New DataTable

        OutTable.Columns.Add("FilterIndex", Type.GetType("System.Int32"))
        OutTable.Columns.Add("FilterName", Type.GetType("System.String"))

        OutTable.Rows.Add(0, frm_StanjeSklad_FilterOption_BEZ_FILTERA)
        OutTable.Rows.Add(1, frm_StanjeSklad_FilterOption_ISPOD_MIN_VRIJEDNOSTI)
        OutTable.Rows.Add(2, frm_StanjeSklad_FilterOption_ISPOD_NULTE_VRIJEDNOSTI)
        OutTable.Rows.Add(3, frm_StanjeSklad_FilterOption_IZNAD_NULTE_VRIJEDNOSTI)

        Return OutTable

    End Function

#End Region


#Region "GUI_COMBOBOX_SET"
    ''' <summary>
    ''' Assigns the localized texts to the title, labels and buttons. The window caption and the
    ''' headline label use the same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try
            'Naslov
            Me.Text = frm_StanjeSklad_MainString_DETALJNO
            lbl_main.Text = frm_StanjeSklad_MainString_DETALJNO
            lbl_stat_1.Text = frm_StanjeSklad_StatLabel
            lbl_stat_2.Text = str_PT_PRETRAGA

            'Zaglavlja
            lab_F_options_1.Text = frm_StanjeSklad_Foption_1
            lab_F_options_2.Text = frm_StanjeSklad_Foption_2
            lab_F_options_3.Text = frm_StanjeSklad_Foption_3

            ' SET UNOS Preimenovanje gumbova fiksni nazivi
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

            UltraButton_GrupaSirovina.Text = str_Btn_GRUPA_SIR
            UltraButton_KategorijaSirovina.Text = str_Btn_KATEGORIJA_SIR
            UltraButton_Tisak.Text = str_Btn_ISPIS

            UltraButton_DetaljiSirovine.Text = str_Btn_DETALJI_SIR

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "OBAVEZNE-FUNKCIJE-ZA-GUI"

#Region "PRIPREMA_OBJEKATA_ZA_DISPLEJ"

    ''' <summary>
    ''' Turns var_CurrentObj.SortBy_Index into a DataView sort expression and a readable
    ''' description, then refreshes everything that depends on row order. All keys except the name
    ''' sort add SirName as a second key, so ties are ordered by name. For example, index 4 sorts
    ''' ascending by KolicinaNaSkladistu, and two items with the same quantity then appear
    ''' alphabetically. An index outside 1 to 6 leaves the previous sort and description in place,
    ''' but the labels, colours and chart text are still refreshed.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            Select Case (var_CurrentObj.SortBy_Index)
                Case 1
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                Case 2
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "SirKategorijaName, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA_SIROVINE
                Case 3
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "SirGrupaName, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA_SIROVINE
                Case 4
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "KolicinaNaSkladistu, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STANJE_NA_SKLADISTU
                Case 5
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "VrijednostZalihe, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_FINANCIJSKA_VRIJEDNOST
                Case 6
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "SirMinKolicina, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_MINIMALNA_KOLICINA
            End Select

            ' The counter label shows the new description and the grid's current row count, so it
            ' must be redrawn after the sort is set.
            Redisplay_HeaderLabels()

            'Obrada koloriranog prikaza ovisnosti o minValue
            ReDisplay_RowsColor_BasedOnMinValues()

            ' Re-labels the chart from the re-sorted view by SirName, with values shown to four
            ' decimals and thousands grouping, so the chart order follows the grid.
            SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(UltraChart_Main, var_CurrentObj.ResultListDView_STANJE_SKLADISTA, "SirName", "<DATA_VALUE:###,0.0000>")

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Colours each grid row by comparing its stock quantity with its minimum quantity. Both are
    ''' read through the DB-to-app converter and rounded to four places before the comparison, the
    ''' same precision the chart shows.
    ''' </summary>
    Public Sub ReDisplay_RowsColor_BasedOnMinValues()
        Try
            Dim qtyValue As Double
            Dim minValue As Double
            ''
            Dim tmpRow As UltraGridRow
            For Each tmpRow In UltraGrid_Main.Rows
                qtyValue = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(tmpRow.Cells("KolicinaNaSkladistu").Value)
                minValue = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(tmpRow.Cells("SirMinKolicina").Value)
                ''
                qtyValue = mod_PUBLIC_ROUND_DOUBLE(qtyValue, 4)
                minValue = mod_PUBLIC_ROUND_DOUBLE(minValue, 4)
                ' The test is strictly less-than. Quantity 9.5 with minimum 10 gets the error
                ' colour, while quantity 10 with minimum 10 keeps the normal row colour. Every row
                ' is reset explicitly, so a row that rises back above its minimum loses the error
                ' colour.
                If qtyValue < minValue Then
                    tmpRow.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Else
                    tmpRow.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
                End If
            Next
            ''
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the two header labels. The counter uses the grid's row count, so it reflects the
    ''' rows the grid actually shows, followed by the current sort description.
    ''' </summary>
    Public Sub Redisplay_HeaderLabels()
        Try

            lbl_SortBy_Counter.Text = frm_StanjeSklad_CountLabel & " " & UltraGrid_Main.Rows.Count & "          " & var_CurrentObj.SortBy_Description

            'Redisplay filter description

            Dim strGrupa As String = ""
            Dim strKategorija As String = ""
            Dim strTemp As String = ""

            ' Each filter part is included only when it is non-empty. Parts are joined in the
            ' order group, category, main filter, with ten spaces between parts that are present.
            ' For example, a group filter plus a main filter gives "group text          filter
            ' text", with no leading gap. When all three are empty, the label is cleared.
            If var_CurrentObj.Filter_GrupaSirovina <> "" Then strGrupa = str_PT_GRUPA_SIROVINA & " " & var_CurrentObj.Filter_GrupaSirovina
            If var_CurrentObj.Filter_KategorijaSirovina <> "" Then strKategorija = str_PT_KATEGORIJA_SIROVINA & " " & var_CurrentObj.Filter_KategorijaSirovina

            If strGrupa <> "" Then strTemp = strGrupa
            If strKategorija <> "" Then
                If strGrupa <> "" Then strTemp = strTemp & "          "
                strTemp = strTemp & strKategorija
            End If

            If var_CurrentObj.Filter_Main_Description <> "" Then
                If strTemp <> "" Then strTemp = strTemp & "          "
                strTemp = strTemp & var_CurrentObj.Filter_Main_Description
            End If

            lbl_CurGroup_Filter.Text = strTemp

        Catch ex As Exception
            mod_log_ErrorFileWrite("3215624" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Entry point that loads a report into the form. It must be called before the form is used,
    ''' because the sort, label and colour methods all read var_CurrentObj.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_sklad_REPORT_Stanje_Detaljno, ByVal UseIndex As Enum_SkladVrijeme)

        Try
            var_CurrentObj = InObj


            ' The grid is bound to the DataView rather than the underlying list, so sorting the
            ' view reorders the grid.
            UltraGrid_Main.DataSource = var_CurrentObj.ResultListDView_STANJE_SKLADISTA
            ' Every load starts with the name sort (index 1), whatever sort the object carried
            ' before.
            var_CurrentObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()


            ' The total is shown with two decimals and digit grouping. For example, 1234567.891
            ' becomes 1,234,567.89, using the current culture's separators.
            lbl_Total.Text = var_CurrentObj.Total.ToString("####,##0.00")

            ' The group filter is cleared after Apply_SortByCurrentIndex has already drawn the
            ' labels. That is why Redisplay_HeaderLabels is called again below, so the filter
            ' label drops the stale group text.
            var_CurrentObj.Filter_GrupaSirovina = ""

            ' Stores the caller's time mode in enum_StanjeSkladVrijeme for use elsewhere in the
            ' form.
            enum_StanjeSkladVrijeme = UseIndex

            ' The report date is shown as day.month.year with 24-hour time, for example 05.03.2024
            ' 14:30.
            lbl_Desciption.Text = str_PT_NA_DAN & " " & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy HH:mm")

            Redisplay_HeaderLabels()

            ' Builds the chart from the full result list and the sorted view, with SirName as
            ' labels and KolicinaNaSkladistu as values, at the same four-decimal format used when
            ' re-labelling after a sort.
            SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, var_CurrentObj.ResultList_STANJE_SKLADISTA, var_CurrentObj.ResultListDView_STANJE_SKLADISTA, "SirName", "KolicinaNaSkladistu", "<DATA_VALUE:###,0.0000>")

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294006" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region


#Region "DISPLEJ DATA OBJEKTA"


    ''' <summary>
    ''' Splits the form between grid and chart according to enum_FrmListView. A distance of 0, one
    ''' third of the height, or the full height gives the three layouts. With a height of 600, the
    ''' shared layout puts the splitter at 200. An unmatched value leaves the splitter where it is.
    ''' </summary>
    Public Sub DisplayGraphAndList()
        Try
            Select Case (enum_FrmListView)
                Case Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0

                Case Enum_FormListView.LIST_AND_GRAPH
                    ' CInt rounds the division result. A height of 601 gives 200.33, which becomes
                    ' 200.
                    SplitContainerMain.SplitterDistance = CInt(SplitContainerMain.Height / 3)

                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("90087099" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "GUI_Settings"

    ''' <summary>
    ''' Applies the skin's colours and styles to the labels, grid and buttons, then picks the layout
    ''' for the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            'Set Background-color
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Grid menadžmet
            'Grid menadžmet
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Desciption)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy_Counter)
            SET_GUI_FORMS_LABEL_COUNT(lbl_CurGroup_Filter)

            'statičke labele
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_search)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Total)

            'Top label
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_3)

            'postavi stil liste
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'buttoni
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
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_GrupaSirovina)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KategorijaSirovina)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetaljiSirovine)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            ''

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons_1.Visible = False
                Panel_Bottom_Buttons_2.Visible = False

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
                UltraButton_GrupaSirovina.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_DetaljiSirovine.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                lab_F_options_3.Visible = True

            Else
                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons_1.Visible = True
                Panel_Bottom_Buttons_2.Visible = True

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
                UltraButton_GrupaSirovina.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_DetaljiSirovine.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
                lab_F_options_3.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294008" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#End Region

End Class
