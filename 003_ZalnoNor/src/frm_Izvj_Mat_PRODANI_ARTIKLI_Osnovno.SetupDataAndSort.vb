' Shows a sold-articles report in a grid with a chart, and adds category totals and a sort order.
' The constructor builds the GUI, fills the static texts and sets the grid/chart split. SetData
' then takes a report object, writes the period and total labels, binds the grid to the object's
' full view and draws the chart. Apply_SortByCurrentIndex reads that same stored object to re-sort
' its views and refresh the chart text, so SetData must run before any sort. Every method catches
' its own exceptions and writes them to the error log under a distinct numeric code instead of
' rethrowing.
Imports Infragistics.UltraChart.Shared.Events

Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on UltraChart_Main_InvalidDataReceived can bind to
    ''' it; SetData fills it and each sort refreshes its texts.
    ''' </summary>
    Private WithEvents UltraChart_Main As Infragistics.Win.UltraWinChart.UltraChart

#Region "           NEW / LOAD / SET / ORDER"
    'constructor
    Public Sub New()

        ' This call is required by the designer.
        Try

            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            'display GUI
            Display_GUI()

            'fill all labels
            SetAllStaticStrings()

            'fill buttons
            DisplayGraphAndList()

            'show or not TOOLBAR
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                ' With the toolbar option on the form gets a fixed single border with its caption
                ' bar; otherwise it is borderless.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


        Catch ex As Exception
            ' Any failure in InitializeComponent or the setup calls is logged and swallowed, so
            ' the form can still be constructed only partly initialised.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348900" & vbCrLf & ex.ToString)
        End Try
    End Sub

    'FORM KeyDown
    Private Sub frm_adminReport_ResultList_KeyDown(ByVal sender As Object, _
                         ByVal e As System.Windows.Forms.KeyEventArgs) _
                         Handles Me.KeyDown

        ' Each listed key runs one action; any other key falls through the Select untouched.
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    Call StartOption_Graf()
                Case Keys.F2
                    Call StartOption_REDOSLIJED()
                Case Keys.F5
                    Call StartOption_Graf_TEXT()
                Case Keys.F6
                    Call StartOption_Graf_ALL()
                ' Oemplus and OemMinus are the main-keyboard plus and minus keys; the numeric
                ' keypad Add and Subtract keys are not mapped here.
                Case Keys.Oemplus
                    Call StartOption_Graf_PLUS()
                Case Keys.OemMinus
                    Call StartOption_Graf_MINUS()
                Case Keys.Left
                    Call StartOption_Graf_LEFT()
                    ' Left and Right are marked handled after scrolling the chart so the key is
                    ' not processed further as an arrow key.
                    e.Handled = True
                Case Keys.Right
                    Call StartOption_Graf_RIGHT()
                    e.Handled = True
                Case Keys.F8
                    Call StartOption_Graf_LEFT_ALL()
                Case Keys.F9
                    Call StartOption_Graf_RIGHT_ALL()
                Case Keys.F7
                    Call StartOption_TISAK()
                ' F10 and F11 open the shared calculator and calendar forms modally, so this form
                ' waits until they close.
                Case Keys.F10
                    'calculator
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    'calendar
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult closes the form when it was shown with ShowDialog and
                    ' returns Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348901" & vbCrLf & ex.ToString)
        End Try

    End Sub

    'UltraChart_Main_InvalidDataReceived
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, _
                                                    ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) _
                                                    Handles UltraChart_Main.InvalidDataReceived
        ' The chart raises this when its data cannot be drawn; the handler replaces the empty
        ' chart with a centred message in the form's headline colour.
        Try
            'setting the text you want to display.
            e.Text = frmReport_ProdArtikli_Chart_Empty
            'setting the text color
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            'setting the font.
            e.LabelStyle.Font = New Font("Tahoma", 18)
            'fit to size
            e.LabelStyle.FontSizeBestFit = True
            'Alignment
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348936" & vbCrLf & ex.ToString)
        End Try
    End Sub


    'SetData
    Public Sub SetData(ByVal inObj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno)

        Try

            ' The object must be stored first, because Apply_SortByCurrentIndex, called further
            ' down, reads it rather than the parameter.
            Var_CurObj_ProdaniArtikli = inObj

            'LABELS
            Select Case Var_CurObj_ProdaniArtikli.enum_PeriodType
                ' Only the three period types are handled; any other value leaves both labels with
                ' their previous text.
                Case Enum_Period_Type.DNEVNO
                    lbl_main.Text = frmReport_ProdArtikli_DAY_PRODANI_ARTIKLI
                    ' A single day shows one date without time, while VRIJEME below adds hours and
                    ' minutes to both ends of the range.
                    lbl_period.Text = str_PT_ZA_DAN & " " & inObj.SelDate.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.PERIOD
                    lbl_main.Text = frmReport_ProdArtikli_PERIOD_PRODANI_ARTIKLI
                    lbl_period.Text = str_PT_ZA_PERIOD & " " & inObj.SelDate_Start.ToString("dd.MM.yyyy") & " - " & inObj.SelDate_End.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.VRIJEME
                    lbl_main.Text = frmReport_ProdArtikli_PERIOD_PRODANI_ARTIKLI
                    lbl_period.Text = str_PT_ZA_PERIOD & " " & inObj.SelDate_Start.ToString("dd.MM.yyyy HH:mm") & " - " & inObj.SelDate_End.ToString("dd.MM.yyyy HH:mm")
            End Select

            'FILL ORDERS GRID
            UltraGrid_Main.DataSource = Var_CurObj_ProdaniArtikli.ArticlesDView_FULL

            'define SortBy_Index
            Var_CurObj_ProdaniArtikli.SortBy_Index = 1

            'apply SortBy FROM CURRENT INDEX
            Call Apply_SortByCurrentIndex()

            'pice
            lbl_OSNOVICA_PICE.Text = inObj.v_PICE_OSNOVICA.ToString("####,##0.00")
            ' Every amount uses the ####,##0.00 pattern: group separators and exactly two
            ' decimals, so 1234.5 prints as 1,234.50 with the current culture's separators.
            lbl_PNP_PICE.Text = inObj.v_PICE_PNP.ToString("####,##0.00")
            lbl_PDV_PICE.Text = inObj.v_PICE_PDV.ToString("####,##0.00")
            lbl_TOTAL_PICE.Text = inObj.v_PICE_TOTAL.ToString("####,##0.00")

            'hrana
            lbl_OSNOVICA_HRANA.Text = inObj.v_HRANA_OSNOVICA.ToString("####,##0.00")
            lbl_PNP_HRANA.Text = inObj.v_HRANA_PNP.ToString("####,##0.00")
            lbl_PDV_HRANA.Text = inObj.v_HRANA_PDV.ToString("####,##0.00")
            lbl_TOTAL_HRANA.Text = inObj.v_HRANA_TOTAL.ToString("####,##0.00")

            'ostalo
            lbl_OSNOVICA_OSTALO.Text = inObj.v_OSTALO_OSNOVICA.ToString("####,##0.00")
            lbl_PNP_OSTALO.Text = inObj.v_OSTALO_PNP.ToString("####,##0.00")
            lbl_PDV_OSTALO.Text = inObj.v_OSTALO_PDV.ToString("####,##0.00")
            lbl_TOTAL_OSTALO.Text = inObj.v_OSTALO_TOTAL.ToString("####,##0.00")

            'trgovina
            lbl_OSNOVICA_TRGOVINA.Text = inObj.v_TRGOVINA_OSNOVICA.ToString("####,##0.00")
            lbl_PNP_TRGOVINA.Text = inObj.v_TRGOVINA_PNP.ToString("####,##0.00")
            lbl_PDV_TRGOVINA.Text = inObj.v_TRGOVINA_PDV.ToString("####,##0.00")
            lbl_TOTAL_TRGOVINA.Text = inObj.v_TRGOVINA_TOTAL.ToString("####,##0.00")

            'UKUPNO
            lbl_osnovica.Text = inObj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00")
            ' The grand totals come straight from the object's own fields; they are not summed
            ' here from the four category rows.
            lbl_PNP.Text = inObj.v__T_O_T_A_L__PNP.ToString("####,##0.00")
            lbl_PDV.Text = inObj.v__T_O_T_A_L__PDV.ToString("####,##0.00")
            lbl_TOTAL.Text = inObj.v__T_O_T_A_L.ToString("####,##0.00")

            'UltraGrid_Main Caption
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            '--------------------------------------------------------------
            'fill CHART
            Call SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, _
                                                 Var_CurObj_ProdaniArtikli.ArticlesDTable, _
                                                 Var_CurObj_ProdaniArtikli.ArticlesDView_FULL, _
                                                 "ar_naziv", "Kolicina", "<DATA_VALUE:###,0.00>")

            '--------------------------------------------------------------

        Catch ex As Exception
            ' An exception part way through leaves the labels, grid and chart filled only up to
            ' the failing step.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348907" & vbCrLf & ex.ToString)
        End Try

    End Sub


    'GetOrderDatatable
    Public Function GetOrderDatatable() As DataTable

        ' Builds the list of sort choices whose SortIndex values 1 to 6 match the Case branches of
        ' Apply_SortByCurrentIndex, so the two must be changed together.
        Try

            Dim memDTable As New DataTable

            memDTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            memDTable.Columns.Add("SortByName", Type.GetType("System.String"))

            ' The index is passed as a string but stored as Int32, because the column was typed in
            ' the line above and the DataTable converts the value on insert.
            memDTable.Rows.Add("1", str_SortBy_SIFRA_ARTIKLA)
            memDTable.Rows.Add("2", str_SortBy_NAZIV_ARTIKLA)
            memDTable.Rows.Add("3", str_SortBy_KATEGORIJA)
            memDTable.Rows.Add("4", str_SortBy_KOLICINA)
            memDTable.Rows.Add("5", str_SortBy_CIJENA)
            memDTable.Rows.Add("6", str_SortBy_IZNOS)

            Return memDTable


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348902" & vbCrLf & ex.ToString)
            ' On failure the function returns Nothing, so callers must check the result before
            ' binding it.
            Return Nothing
        End Try

    End Function

    'Apply_SortByCurrentIndex
    Public Sub Apply_SortByCurrentIndex()

        ' Each index puts the same sort column on all four views (PICE, HRANA, OSTALO, FULL) so
        ' they stay in the same order. It also writes the same text to the object's description
        ' and to the label. An index outside 1 to 6 keeps the previous sort and texts, but the
        ' chart text below is still refreshed.
        Try

            'PREDIFINED SORT
            Select Case Var_CurObj_ProdaniArtikli.SortBy_Index
                Case 1
                    Var_CurObj_ProdaniArtikli.ArticlesDView_PICE.Sort = "ar_sifra"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_HRANA.Sort = "ar_sifra"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_OSTALO.Sort = "ar_sifra"
                    ' FULL is the grid's data source, so this assignment is what reorders the
                    ' visible rows.
                    Var_CurObj_ProdaniArtikli.ArticlesDView_FULL.Sort = "ar_sifra"
                    Var_CurObj_ProdaniArtikli.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_SIFRA_ARTIKLA
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_SIFRA_ARTIKLA
                Case 2
                    Var_CurObj_ProdaniArtikli.ArticlesDView_PICE.Sort = "ar_naziv"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_HRANA.Sort = "ar_naziv"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_OSTALO.Sort = "ar_naziv"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_FULL.Sort = "ar_naziv"
                    Var_CurObj_ProdaniArtikli.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_ARTIKLA
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV_ARTIKLA
                Case 3
                    Var_CurObj_ProdaniArtikli.ArticlesDView_PICE.Sort = "syak_name"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_HRANA.Sort = "syak_name"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_OSTALO.Sort = "syak_name"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_FULL.Sort = "syak_name"
                    Var_CurObj_ProdaniArtikli.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                Case 4
                    ' No direction is given, so quantity sorts ascending, smallest first; the same
                    ' holds for price and Total below.
                    Var_CurObj_ProdaniArtikli.ArticlesDView_PICE.Sort = "Kolicina"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_HRANA.Sort = "Kolicina"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_OSTALO.Sort = "Kolicina"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_FULL.Sort = "Kolicina"
                    Var_CurObj_ProdaniArtikli.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                Case 5
                    Var_CurObj_ProdaniArtikli.ArticlesDView_PICE.Sort = "ar_cijena"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_HRANA.Sort = "ar_cijena"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_OSTALO.Sort = "ar_cijena"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_FULL.Sort = "ar_cijena"
                    Var_CurObj_ProdaniArtikli.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_CIJENA
                Case 6
                    Var_CurObj_ProdaniArtikli.ArticlesDView_PICE.Sort = "Total"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_HRANA.Sort = "Total"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_OSTALO.Sort = "Total"
                    Var_CurObj_ProdaniArtikli.ArticlesDView_FULL.Sort = "Total"
                    Var_CurObj_ProdaniArtikli.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_SortBy.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
            End Select

            '--------------------------------------------------------------
            Call SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(UltraChart_Main, _
                                                                   Var_CurObj_ProdaniArtikli.ArticlesDView_FULL, _
                                                                   "ar_naziv", "<DATA_VALUE:###,0.00>")
            '--------------------------------------------------------------

        Catch ex As Exception
            ' If sorting fails, the chart text refresh after the Select is skipped too, so the
            ' chart may no longer match the grid order.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348903" & vbCrLf & ex.ToString)
        End Try

    End Sub

    'SetAllStaticStrings
    Public Sub SetAllStaticStrings()


        ' Fills every caption, label and button text from the shared string variables; it only
        ' sets text and changes no data.
        Try

            'caption
            Me.Text = frmReport_ProdArtikli_Caption

            'labels
            lab_F_options_1.Text = frmReport_ProdArtikli_F_option_1
            lab_F_options_2.Text = frmReport_ProdArtikli_F_option_2

            ' The four header labels take PNP, PDV, total and base in that order, while each
            ' category block below repeats base, PNP, PDV and total for its own row.
            lbl_Stat1.Text = str_PT_PNP
            lbl_Stat2.Text = str_PT_PDV
            lbl_Stat3.Text = str_PT_UKUPNO
            lbl_Stat4.Text = str_PT_OSNOVICA

            'statistika pice / hrana / ostalo / TRGOVINA
            lbl_Stat_PICE.Text = frmReport_ProdArtikli_LblStat_PICE
            lbl_Stat_HRANA.Text = frmReport_ProdArtikli_LblStat_HRANA
            lbl_Stat_OSTALO.Text = frmReport_ProdArtikli_LblStat_OSTALO
            lbl_Stat_TRGOVINA.Text = frmReport_ProdArtikli_LblStat_TRGOVINA

            'pice
            lbl_Stat_pice_OSNOVICA.Text = str_PT_OSNOVICA
            lbl_Stat_pice_PNP.Text = str_PT_PNP
            lbl_Stat_pice_PDV.Text = str_PT_PDV
            lbl_Stat_pice_UKUPNO.Text = str_PT_UKUPNO

            'hrana
            lbl_Stat_hrana_OSNOVICA.Text = str_PT_OSNOVICA
            lbl_Stat_hrana_PNP.Text = str_PT_PNP
            lbl_Stat_hrana_PDV.Text = str_PT_PDV
            lbl_Stat_hrana_UKUPNO.Text = str_PT_UKUPNO

            'ostalo
            lbl_Stat_ostalo_OSNOVICA.Text = str_PT_OSNOVICA
            lbl_Stat_ostalo_PNP.Text = str_PT_PNP
            lbl_Stat_ostalo_PDV.Text = str_PT_PDV
            lbl_Stat_ostalo_UKUPNO.Text = str_PT_UKUPNO

            'TRGOVINA
            lbl_Stat_trgovina_OSNOVICA.Text = str_PT_OSNOVICA
            lbl_Stat_trgovina_PNP.Text = str_PT_PNP
            lbl_Stat_trgovina_PDV.Text = str_PT_PDV
            lbl_Stat_trgovina_UKUPNO.Text = str_PT_UKUPNO


            'buttons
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

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3348904" & vbCrLf & ex.ToString)
        End Try

    End Sub

    'DisplayGraphAndList
    Public Sub DisplayGraphAndList()

        ' Sets how the screen is split between the two panels from the shared enum_FrmListView
        ' setting; a value not in the three cases leaves the splitter where it is.
        Try
            'ALL GRAPH
            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    ' A distance of 0 gives the second panel the full height, and a distance equal
                    ' to the height gives the first panel all of it.
                    SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    ' One third of the height goes to the first panel; CInt rounds the Double
                    ' result, so a height of 500 gives 166.67 and a distance of 167.
                    SplitContainerMain.SplitterDistance = CInt(SplitContainerMain.Height / 3)
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select

        Catch ex As Exception
            ' A splitter value the container rejects ends up here and is only logged, leaving the
            ' previous layout in place.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("653624121" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region "           STATUS STRIP MENU"

#End Region

End Class
