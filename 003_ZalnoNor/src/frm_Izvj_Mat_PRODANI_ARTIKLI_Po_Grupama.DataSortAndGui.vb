' Drives the display side of the sold-items-by-group report form. It fills the header and total
' labels from a report object, sorts that object's DataSet through a DataViewManager bound to the
' grid, and passes the same sorted view to the column chart. SetData is the entry point: it stores
' the report object in Var_CurObj_ProdaniArtikli_PoGrupama, which Apply_SortByCurrentIndex then
' reads, so SetData has to run before any re-sort. GetOrderDatatable supplies the sort choices,
' and their SortIndex values match the cases in Apply_SortByCurrentIndex. The other methods apply
' skin styling, localized captions, the split between list and chart, and the layout of the scroll
' buttons, and each writes exceptions caught in its Try block to the error log with a code.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the chart receives data it cannot draw, such as an empty result. The default
    ''' message is replaced with the localized empty-chart text in the skin's headline color,
    ''' centered both ways, with best-fit sizing applied to the 18 pt Tahoma font.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try
            e.Text = frmReport_PrArPoGrp_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_log_ErrorFileWrite("7870900742" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the sort choices offered to the user. Each SortIndex from 1 to 6 must stay in step
    ''' with the Case values in Apply_SortByCurrentIndex, which turns the chosen index into a
    ''' column. The strings "1" to "6" are converted to Int32 by the column type. Returns Nothing if
    ''' building fails, so callers must check for it.
    ''' </summary>
    Public Function GetOrderDatatable() As DataTable
        Try
            Dim dt As New DataTable
            dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            dt.Columns.Add("SortByName", Type.GetType("System.String"))
            dt.Rows.Add("1", str_SortBy_SIFRA_ARTIKLA)
            dt.Rows.Add("2", str_SortBy_NAZIV_ARTIKLA)
            dt.Rows.Add("3", str_SortBy_GRUPA)
            dt.Rows.Add("4", str_SortBy_KOLICINA)
            dt.Rows.Add("5", str_SortBy_CIJENA)
            dt.Rows.Add("6", str_SortBy_IZNOS)
            Return dt
        Catch ex As Exception
            mod_log_ErrorFileWrite("7870900702" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only assigns localized captions from the string globals. Data and layout are left alone.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmReport_ProdArtikliPoGrupama_Caption
            lab_F_options_1.Text = frmReport_ProdArtikliPoGrupama_F_option_1
            lab_F_options_2.Text = frmReport_ProdArtikliPoGrupama_F_option_2
            lab_F_options_3.Text = frmReport_ProdArtikliPoGrupama_F_option_3
            lbl_Stat1.Text = str_PT_PNP
            lbl_Stat2.Text = str_PT_PDV
            lbl_Stat3.Text = str_PT_UKUPNO
            lbl_Stat4.Text = str_PT_OSNOVICA
            UltraButton_Graf.Text = str_Btn_GRAF
            UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_PrikazZaglavlja.Text = str_Btn_PRIKAZ_ZAGLAVLJA
            UltraButton_Plus.Text = str_Btn_PLUS
            UltraButton_Minus.Text = str_Btn_MINUS
            UltraButton_ArtikliGrupe.Text = str_Btn_ARTIKLI_GRUPE
        Catch ex As Exception
            mod_log_ErrorFileWrite("7870900703" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the report DataSet, sorted by the column chosen in SortBy_Index. Table 0
    ''' is always ordered by TOT_UKUPNO descending and table 1 gets the chosen column. The separate
    ''' Orig_Artikli_DView gets TOT_UKUPNO descending followed by the same column. SortBy_ColumnName
    ''' and SortBy_Description are stored back on the report object. An index outside 1 to 6 leaves
    ''' table 1 unsorted and the label unchanged, but the grid is still rebound.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        ' These first three steps sit outside the Try, so an exception from them reaches the
        ' caller instead of the log. DataViewSettings(0) also requires the DataSet to hold at
        ' least one table.
        UltraGrid_Main.DataSource = Nothing
        CurrentDataViewManager = New System.Data.DataViewManager(Var_CurObj_ProdaniArtikli_PoGrupama.Artikli_DataSource_DSet)
        CurrentDataViewManager.DataViewSettings(0).Sort = "TOT_UKUPNO DESC"
        Try
            Select Case Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Index
                Case 1
                    CurrentDataViewManager.DataViewSettings(1).Sort = "ar_sifra"

                    Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DView.Sort = "TOT_UKUPNO DESC, ar_sifra"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_ColumnName = "ar_sifra"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_SIFRA_ARTIKLA
                    lbl_SortBy.Text = Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description
                Case 2
                    CurrentDataViewManager.DataViewSettings(1).Sort = "ar_naziv"
                    Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DView.Sort = "TOT_UKUPNO DESC, ar_naziv"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_ColumnName = "ar_naziv"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_ARTIKLA
                    lbl_SortBy.Text = Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description
                Case 3
                    CurrentDataViewManager.DataViewSettings(1).Sort = "ga_name"
                    Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DView.Sort = "TOT_UKUPNO DESC, ga_name"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_ColumnName = "ga_name"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA
                    lbl_SortBy.Text = Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description
                Case 4
                    ' Quantity is the only choice sorted descending, so the largest quantities
                    ' come first. SetData selects this case on every load.
                    CurrentDataViewManager.DataViewSettings(1).Sort = "Kolicina DESC"
                    Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DView.Sort = "TOT_UKUPNO DESC, Kolicina DESC"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_ColumnName = "Kolicina"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                    lbl_SortBy.Text = Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description
                Case 5
                    CurrentDataViewManager.DataViewSettings(1).Sort = "ar_cijena"
                    Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DView.Sort = "TOT_UKUPNO DESC, ar_cijena"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_ColumnName = "ar_cijena"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA
                    lbl_SortBy.Text = Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description
                Case 6
                    CurrentDataViewManager.DataViewSettings(1).Sort = "TOTAL"
                    Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DView.Sort = "TOT_UKUPNO DESC, TOTAL"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_ColumnName = "TOTAL"
                    Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_SortBy.Text = Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Description
            End Select
            ' Binding happens only after every sort setting is in place. ExpandAll then opens the
            ' child rows, and the chart text is refilled from Orig_Artikli_DView with ar_naziv
            ' labels and values shown with two decimals.
            UltraGrid_Main.DataSource = CurrentDataViewManager
            mod_ultra_grid_ExpandAll(UltraGrid_Main)
            SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(UltraChart_Main, Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DView, "ar_naziv", "<DATA_VALUE:###,0.00>")
        Catch ex As Exception
            mod_log_ErrorFileWrite("7870900704" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a report object into the form. It stores the object, writes the period and Konobar
    ''' headers, resets the order to index 4 and applies it. It then formats the four totals, shows
    ''' the row count in the grid caption and builds the column chart of Kolicina per ar_naziv.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama)
        Try
            Var_CurObj_ProdaniArtikli_PoGrupama = inObj
            Select Case Var_CurObj_ProdaniArtikli_PoGrupama.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    lbl_main.Text = frmReport_ProdArtikliPoGrupama_DAY_PRODANI_ARTIKLI
                    lbl_period.Text = str_PT_ZA_DAN & " " & inObj.SelDate.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.PERIOD
                    lbl_main.Text = frmReport_ProdArtikliPoGrupama_PERIOD_PRODANI_ARTIKLI
                    lbl_period.Text = str_PT_ZA_PERIOD & " " & inObj.SelDate_Start.ToString("dd.MM.yyyy") & " - " & inObj.SelDate_End.ToString("dd.MM.yyyy")
                ' VRIJEME uses the same title as PERIOD and differs only by adding hours and
                ' minutes to both dates.
                Case Enum_Period_Type.VRIJEME
                    lbl_main.Text = frmReport_ProdArtikliPoGrupama_PERIOD_PRODANI_ARTIKLI
                    lbl_period.Text = str_PT_ZA_PERIOD & " " & inObj.SelDate_Start.ToString("dd.MM.yyyy HH:mm") & " - " & inObj.SelDate_End.ToString("dd.MM.yyyy HH:mm")
            End Select
            ' A Konobar_ID of -1 leaves the label empty. Any other value appends Konobar_Name
            ' directly to the prefix, with no separator added here.
            If Not Var_CurObj_ProdaniArtikli_PoGrupama.Konobar_ID = -1 Then
                lbl_konobar.Text = str_PT_KONOBAR & Var_CurObj_ProdaniArtikli_PoGrupama.Konobar_Name
            Else
                lbl_konobar.Text = ""
            End If
            ' Every load starts from index 4, overriding whatever order the object carried. The
            ' sort runs before the chart call below, so the view passed there is already ordered.
            Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Index = 4
            Call Apply_SortByCurrentIndex()
            ' The pattern groups thousands and forces two decimals: 1234.5 becomes 1,234.50 and 0
            ' becomes 0.00, with separators taken from the current culture.
            lbl_osnovica.Text = inObj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00")
            lbl_PNP.Text = inObj.v__T_O_T_A_L__PNP.ToString("####,##0.00")
            lbl_PDV.Text = inObj.v__T_O_T_A_L__PDV.ToString("####,##0.00")
            lbl_TOTAL.Text = inObj.v__T_O_T_A_L.ToString("####,##0.00")
            ' Counts the rows in Orig_Artikli_DTable, not the rows the grid currently shows.
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DTable.Rows.Count
            SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DTable, Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DView, "ar_naziv", "Kolicina", "<DATA_VALUE:###,0.00>")
        Catch ex As Exception
            mod_log_ErrorFileWrite("7870900705" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shares the height of SplitContainerMain according to enum_FrmListView. A distance of 0 gives
    ''' the first panel no height, the full height leaves the second panel none, and the mixed view
    ''' gives the first panel a third. For example, a height of 600 yields 200, and 601 yields
    ''' 200.33, which CInt rounds to 200. Any other enum value leaves the splitter where it is.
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
            mod_log_ErrorFileWrite("23324056" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin to every label and button, then chooses a layout by program type. The PC
    ''' layout hides both button panels and every chart and navigation button, docks the grid to
    ''' fill the form and shows the three F-option labels. Any other type shows all those buttons
    ''' and hides the labels.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_konobar)
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat4)
            SET_GUI_FORMS_LABEL_MAIN(lbl_osnovica)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)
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
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PrikazZaglavlja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_ArtikliGrupe)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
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
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.UltraButton_PrikazZaglavlja.Visible = False
                Me.UltraButton_Plus.Visible = False
                Me.UltraButton_Minus.Visible = False
                Me.UltraButton_ArtikliGrupe.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                lab_F_options_3.Visible = True
            Else
                Me.Panel_Buttons_UpDown.Visible = True
                Me.Panel_Bottom_Buttons.Visible = True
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
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.UltraButton_PrikazZaglavlja.Visible = True
                Me.UltraButton_Plus.Visible = True
                Me.UltraButton_Minus.Visible = True
                Me.UltraButton_ArtikliGrupe.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
                lab_F_options_3.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("7870900706" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four scroll buttons to fill the panel height, with var_RazmakIzmedjuBotuna
    ''' between them. Each button gets (height minus 3 gaps) / 4, and button n starts at n times
    ''' (button height plus gap). With a height of 200 and a gap of 5, the buttons are 46 high at Y
    ''' 0, 51, 102 and 153, ending at 199. CInt rounds to the nearest integer, so the last button
    ''' can end up to two pixels short of or past the panel edge.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim N_Of_ItemsInThisPanel As Integer = 4
            Dim tmp_PanelHeight As Integer = Me.Panel_Buttons_UpDown.Height
            Dim tmp_ButtonHeight As Integer = CInt((tmp_PanelHeight - (N_Of_ItemsInThisPanel - 1) * var_RazmakIzmedjuBotuna) / N_Of_ItemsInThisPanel)
            Me.UltraButton_page_up.Height = tmp_ButtonHeight
            Me.UltraButton_up.Height = tmp_ButtonHeight
            Me.UltraButton_down.Height = tmp_ButtonHeight
            Me.UltraButton_page_down.Height = tmp_ButtonHeight

            ' Only Y is recalculated; each button keeps its current X.
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, tmp_ButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * tmp_ButtonHeight) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * tmp_ButtonHeight) + (3 * var_RazmakIzmedjuBotuna))
        Catch ex As Exception
            mod_log_ErrorFileWrite("7870900735" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
