' Fills and lays out a warehouse stock report form. A report object passed to SetData supplies one
' DataView that feeds both the grid and the column chart. That same object, held in
' var_CurrentObj, carries the sort index, sort description and filter texts that the other methods
' read, so SetData must run before the sorting and label methods, which dereference it. A sort
' change re-sorts the shared view, then refreshes the header labels, the below-minimum row
' colouring and the chart labels, in that order. Each method with a Try writes its exception to
' the error log with a numeric code instead of rethrowing.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Events

Partial Public Class frm_Skladiste_Report_SKLADISTE_OSNOVNO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the chart is given data it cannot plot. Instead of an empty plot area it shows the
    ''' localized empty-chart text, centred both ways, in an 18 pt font that FontSizeBestFit may
    ''' resize to fit.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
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

    ''' <summary>
    ''' Builds the sort-choice list as index/name pairs. The indices 1, 2, 3, 4 and 6 are the exact
    ''' Case values that Apply_SortByCurrentIndex matches, so a new entry here needs a matching Case
    ''' there. If an exception occurs, the table built so far is still returned, possibly with fewer
    ''' rows.
    ''' </summary>
    Private Function CreateSortBy_Datatable() As DataTable
        Dim dtable As New DataTable
        Try


            dtable.Columns.Add("SortIndex", GetType(Int32))
            dtable.Columns.Add("SortByName", GetType(String))

            dtable.Rows.Add(1, str_SortBy_NAZIV_SIROVINE)
            dtable.Rows.Add(2, str_SortBy_KATEGORIJA_SIROVINE)
            dtable.Rows.Add(3, str_SortBy_GRUPA_SIROVINE)
            dtable.Rows.Add(4, str_SortBy_STANJE_NA_SKLADISTU)
            dtable.Rows.Add(6, str_SortBy_MINIMALNA_KOLICINA)

            Return dtable
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294002" & vbNewLine & ex.ToString)
            Return dtable
        End Try
    End Function

    ''' <summary>
    ''' Builds the filter-choice list. Index 0 is the no-filter choice, and 1 to 3 are the
    ''' below-minimum, below-zero and above-zero options. There is no Try here, so an exception
    ''' reaches the caller.
    ''' </summary>
    Private Function CreateFilter_DTable() As DataTable
        Dim dtable As New DataTable

        dtable.Columns.Add("FilterIndex", GetType(Int32))
        dtable.Columns.Add("FilterName", GetType(String))

        dtable.Rows.Add(0, frm_StanjeSklad_FilterOption_BEZ_FILTERA)
        dtable.Rows.Add(1, frm_StanjeSklad_FilterOption_ISPOD_MIN_VRIJEDNOSTI)
        dtable.Rows.Add(2, frm_StanjeSklad_FilterOption_ISPOD_NULTE_VRIJEDNOSTI)
        dtable.Rows.Add(3, mod_LANGUAGE_NEW.frm_StanjeSklad_FilterOption_IZNAD_NULTE_VRIJEDNOSTI)

        Return dtable
    End Function


    ''' <summary>
    ''' Loads the localized captions for labels and buttons; the window title and the headline label
    ''' share one string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = frm_StanjeSklad_MainString_OSNOVNO

            lbl_main.Text = frm_StanjeSklad_MainString_OSNOVNO

            lbl_stat_2.Text = str_PT_PRETRAGA
            lab_F_options_1.Text = frm_StanjeSklad_Foption_1
            lab_F_options_2.Text = frm_StanjeSklad_Foption_2
            lab_F_options_3.Text = frm_StanjeSklad_Foption_3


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

    ''' <summary>
    ''' Maps var_CurrentObj.SortBy_Index to a DataView sort expression and a readable description.
    ''' Every expression except the name-only one ends with SirName as a tie-breaker, so two items
    ''' in the same category appear alphabetically. An index with no Case leaves both the sort and
    ''' the description unchanged, but the refresh steps below still run.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try

            Select Case var_CurrentObj.SortBy_Index
                Case 1
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAZIV_SIROVINE
                Case 2
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "SirKategorijaName, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA_SIROVINE
                Case 3
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "SirGrupaName, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_GRUPA_SIROVINE
                Case 4
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "KolicinaNaSkladistu, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_STANJE_NA_SKLADISTU
                Case 6
                    var_CurrentObj.ResultListDView_STANJE_SKLADISTA.Sort = "SirMinKolicina, SirName"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_MINIMALNA_KOLICINA
            End Select

            ' The grid follows the view, so the count and description line, the row colours and
            ' the chart labels are refreshed only after the new order is in place.
            Redisplay_HeaderLabels()

            ReDisplay_RowsColor_BasedOnMinValues()

            ' Re-applies chart labels from SirName in the view's new order, with values formatted
            ' to four decimals and thousands grouping.
            SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(UltraChart_Main, var_CurrentObj.ResultListDView_STANJE_SKLADISTA, "SirName", "<DATA_VALUE:###,0.0000>")

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colours each grid row by comparing stock on hand with the item's minimum quantity. Both
    ''' cells go through the DB-to-app double conversion first. Only strictly lower stock gets the
    ''' error colour: stock 4 against minimum 5 is flagged, while 5 against 5 gets the normal row
    ''' colour.
    ''' </summary>
    Public Sub ReDisplay_RowsColor_BasedOnMinValues()
        Try
            Dim CurSirInStock As Double
            Dim CurSirMinVal As Double
            For Each gridRow As UltraGridRow In UltraGrid_Main.Rows

                CurSirInStock = mod_convert_data_DB_To_APP_Get_DOUBLE(gridRow.Cells("KolicinaNaSkladistu").Value)
                CurSirMinVal = mod_convert_data_DB_To_APP_Get_DOUBLE(gridRow.Cells("SirMinKolicina").Value)

                If CurSirInStock < CurSirMinVal Then
                    gridRow.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Else
                    gridRow.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
                End If
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294005" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the two header lines. The first starts with the grid's current row count, so it
    ''' must be called after the data source, sort or filter changes.
    ''' </summary>
    Public Sub Redisplay_HeaderLabels()
        Try
            lbl_SortBy_Counter.Text = frm_StanjeSklad_CountLabel & " " & UltraGrid_Main.Rows.Count & "          " & var_CurrentObj.SortBy_Description

            ' Filter parts are joined with ten spaces, and empty parts are skipped. Group A, no
            ' category and main filter B give the group prefix with A, then ten spaces, then B.
            ' With nothing set, the label is cleared.
            Dim m_GrupaSirovina As String = ""
            Dim m_KategorijaSirovina As String = ""
            Dim m_FilterLbl_txt As String = ""

            If var_CurrentObj.Filter_GrupaSirovina <> "" Then m_GrupaSirovina = str_PT_GRUPA_SIROVINA & " " & var_CurrentObj.Filter_GrupaSirovina
            If var_CurrentObj.Filter_KategorijaSirovina <> "" Then m_KategorijaSirovina = str_PT_KATEGORIJA_SIROVINA & " " & var_CurrentObj.Filter_KategorijaSirovina

            If m_GrupaSirovina <> "" Then m_FilterLbl_txt = m_GrupaSirovina
            If m_KategorijaSirovina <> "" Then
                If m_GrupaSirovina <> "" Then m_FilterLbl_txt = m_FilterLbl_txt & "          "
                m_FilterLbl_txt = m_FilterLbl_txt & m_KategorijaSirovina
            End If


            If var_CurrentObj.Filter_Main_Description <> "" Then
                If m_FilterLbl_txt <> "" Then m_FilterLbl_txt = m_FilterLbl_txt & "          "
                m_FilterLbl_txt = m_FilterLbl_txt & var_CurrentObj.Filter_Main_Description
            End If
            lbl_CurGroup_Filter.Text = m_FilterLbl_txt


        Catch ex As Exception
            mod_log_ErrorFileWrite("3215624" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Wires a report object to the form, and the order matters. The grid is bound first so that
    ''' the default sort, with its label and colour refresh, acts on bound rows. The group filter
    ''' text is then cleared, and the header labels are redrawn so the filter line reflects that.
    ''' The chart is built last, from the table and the now-sorted view.
    ''' </summary>
    Public Sub SetData(InObj As cls_sklad_REPORT_Stanje_Osnovno, UseIndex As mod_CONSTANTS.Enum_SkladVrijeme)
        Try

            var_CurrentObj = InObj

            UltraGrid_Main.DataSource = var_CurrentObj.ResultListDView_STANJE_SKLADISTA

            ' Index 1 is name order; setting it here replaces any sort index the incoming object
            ' carried.
            var_CurrentObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()

            'filter po grupama artikla
            var_CurrentObj.Filter_GrupaSirovina = ""

            enum_StanjeSkladVrijeme = UseIndex

            ' The report's end date is shown as dd.MM.yyyy with a 24-hour HH:mm time after the
            ' localized prefix.
            lbl_Desciption.Text = mod_LANGUAGE_NEW.str_PT_NA_DAN & " " & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy HH:mm")

            Redisplay_HeaderLabels()

            SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, var_CurrentObj.ResultList_STANJE_SKLADISTA, var_CurrentObj.ResultListDView_STANJE_SKLADISTA, "SirName", "KolicinaNaSkladistu", "<DATA_VALUE:###,0.0000>")

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the split between the two panes from enum_FrmListView. A distance of 0 collapses the
    ''' first pane, and the full height pushes the splitter to the bottom. A third of the height
    ''' goes through CInt, so a 600 px container gives 200 and a 500 px one gives 167. Enum values
    ''' not listed leave the splitter where it is.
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
            mod_log_ErrorFileWrite("90087099" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin colours and styles to the labels, grid and buttons first, then sets
    ''' visibility by program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Desciption)

            SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy_Counter)
            SET_GUI_FORMS_LABEL_COUNT(lbl_CurGroup_Filter)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)

            SET_GUI_FORMS_LABEL_MAIN(lbl_search)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_3)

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

            '-------------------START---------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'USER JE NA PC-u, NE POTREBNI GUMBI ZA UP DOWN I LISTANJE
                Me.Panel_Buttons_UpDown.Visible = False
                ' On PC, the up/down panel, bottom button panels and touch action buttons are
                ' hidden, and the function-key hint labels are shown instead. The tablet branch
                ' below shows those panels and buttons and hides the hint labels.
                Me.Panel_Bottom_Buttons_1.Visible = False
                Me.Panel_Bottom_Buttons_2.Visible = False
                ' Docking the grid to fill takes the space freed by the hidden panels; the tablet
                ' branch does not change Dock.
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

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Filter.Visible = False
                Me.UltraButton_GrupaSirovina.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_DetaljiSirovine.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
                Me.lab_F_options_3.Visible = True
            Else
                'tablet
                Me.Panel_Buttons_UpDown.Visible = True
                Me.Panel_Bottom_Buttons_1.Visible = True
                Me.Panel_Bottom_Buttons_2.Visible = True
                Me.UltraButton_Graf.Visible = True
                Me.UltraButton_Graf_Text.Visible = True
                Me.UltraButton_Graf_All.Visible = True
                Me.UltraButton_Graf_Plus.Visible = True
                Me.UltraButton_Graf_Minus.Visible = True
                Me.UltraButton_Graf_Left.Visible = True
                Me.UltraButton_Graf_LeftAll.Visible = True
                Me.UltraButton_Graf_Right.Visible = True
                Me.UltraButton_Graf_RightAll.Visible = True

                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Filter.Visible = True
                Me.UltraButton_GrupaSirovina.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_DetaljiSirovine.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
                Me.lab_F_options_3.Visible = False
            End If
            '------------------ END ----------------------------------

        Catch ex As Exception
            mod_log_ErrorFileWrite("3294008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks five buttons to fill the panel's height each time it is resized. The five equal
    ''' buttons are separated by four gaps of var_RazmakIzmedjuBotuna, and the button height is
    ''' rounded by CInt.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            Dim BrojOdPanela As Integer = 5
            Dim VisinaCijelogPanela As Integer = Panel_Buttons_UpDown.Height
            Dim BrojPraznihPovrsinaIzmedjuButtona As Integer = BrojOdPanela - 1
            Dim RazmakUkupnoZaButone As Integer = BrojPraznihPovrsinaIzmedjuButtona * var_RazmakIzmedjuBotuna
            ' For example, with a 5 px gap a 303 px panel has 20 px of gaps, and CInt(283 / 5) =
            ' CInt(56.6) = 57. The buttons then start at 0, 62, 124, 186 and 248.
            Dim VisinaButona As Integer = CInt((VisinaCijelogPanela - RazmakUkupnoZaButone) / BrojOdPanela)

            UltraButton_page_up.Height = VisinaButona
            UltraButton_up.Height = VisinaButona
            UltraButton_down.Height = VisinaButona
            UltraButton_page_down.Height = VisinaButona
            UltraButton_Keyboard.Height = VisinaButona

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, VisinaButona + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * VisinaButona) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * VisinaButona) + (3 * var_RazmakIzmedjuBotuna))
            UltraButton_Keyboard.Location = New Point(UltraButton_Keyboard.Location.X, (4 * VisinaButona) + (4 * var_RazmakIzmedjuBotuna))
            ' The keyboard button is resized to end exactly at the panel bottom, which absorbs the
            ' rounding; in the example above it becomes 303 - 248 = 55 px.
            UltraButton_Keyboard.Height = VisinaCijelogPanela - UltraButton_Keyboard.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294030" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
