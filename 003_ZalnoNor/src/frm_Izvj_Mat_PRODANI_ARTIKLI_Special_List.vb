' Shows a sold-articles report held in a cls_izvj_Mat_POSEBNO object as a sortable grid and a
' column chart, with the report's filter values and total underneath. A caller constructs the
' form, which styles the controls, sets static texts and applies the first split layout, and then
' calls SetData, which binds a DataView of the result table to the grid, sorts it by index 1 and
' builds the chart. Keyboard shortcuts and buttons both lead to the same StartOption_ methods,
' which change the split layout, chart labels, chart zoom and scroll, or sort order, or pass
' CurrentResultObj to the print, PDF, Excel and e-mail helpers. CurrentResultObj is the shared
' state: sorting writes its view and sort description, and the output methods read its period
' fields and total. Every method catches its own exceptions and logs them under its own code, so a
' failure is logged and the form stays open.
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.Win.UltraWinChart

''' <summary>
''' Most members assume SetData has already run. Before that, CurrentResultObj is Nothing, and the
''' sort, print and export methods fail inside their Try blocks and only log the error.
''' </summary>
Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List

    ''' <summary>
    ''' Holds the report being shown. SetData is the only method that assigns it; the sort and
    ''' output methods then read it and update it. SetData replaces its ResultDView, so the grid and
    ''' chart work on the view created there.
    ''' </summary>
    Public CurrentResultObj As cls_izvj_Mat_POSEBNO
    ''' <summary>
    ''' Holds the current split mode. StartOption_Graf cycles it and DisplayGraphAndList applies it.
    ''' It is never set explicitly, so the layout the constructor applies uses the enum's default
    ''' value.
    ''' </summary>
    Dim enum_FrmListView As Enum_FormListView
    ''' <summary>
    ''' Holds the current chart label mode, which StartOption_Graf_TEXT cycles. It starts at the
    ''' enum's default, and no mode is passed to the chart until the first time it is cycled.
    ''' </summary>
    Dim enum_ChartDisplay As Enum_ChartView

    ''' <summary>
    ''' InitializeComponent must run first because every later step touches designer controls.
    ''' Styling runs before the texts and the split layout, and the border is chosen last from
    ''' configuration: FixedSingle when the toolbar setting is on, None otherwise. An exception is
    ''' logged and the form is still created, possibly only partly styled.
    ''' </summary>
    Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            'set form display objects
            Call Display_GUI()

            'set text of labels and texts (lanugate)
            Call SetAllStaticStrings()

            'display GraphAndList View
            Call DisplayGraphAndList()

            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Maps keys to the same actions as the buttons. F1 sets the split layout, F2 the sort order,
    ''' F5 the chart labels and F6 the full chart. Plus and minus zoom, Left and Right scroll one
    ''' step, and F8 and F9 scroll to either end. F7 opens the output options, F10 and F11 open the
    ''' shared calculator and calendar dialogs, and Escape cancels. The form only receives keys
    ''' typed into its child controls if KeyPreview is enabled.
    ''' </summary>
    Private Sub frm_adminReport_ResultList_POsIzvjesce_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F1
                    Call StartOption_Graf()
                Case Windows.Forms.Keys.F2
                    Call StartOption_REDOSLIJED()
                Case Windows.Forms.Keys.F5
                    Call StartOption_Graf_TEXT()
                Case Windows.Forms.Keys.F6
                    Call StartOption_Graf_ALL()
                Case Windows.Forms.Keys.Oemplus
                    Call StartOption_Graf_PLUS()
                Case Windows.Forms.Keys.OemMinus
                    Call StartOption_Graf_MINUS()
                ' Only the arrow keys are marked as handled. They are also navigation keys for a
                ' focused control such as the grid, and the other shortcuts leave e.Handled as it
                ' was.
                Case Windows.Forms.Keys.Left
                    Call StartOption_Graf_LEFT()
                    e.Handled = True
                Case Windows.Forms.Keys.Right
                    Call StartOption_Graf_RIGHT()
                    e.Handled = True
                Case Windows.Forms.Keys.F8
                    Call StartOption_Graf_LEFT_ALL()
                Case Windows.Forms.Keys.F9
                    Call StartOption_Graf_RIGHT_ALL()
                Case Windows.Forms.Keys.F7
                    Call StartOption_TISAK()
                Case Windows.Forms.Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Windows.Forms.Keys.F11
                    memFrm_Calendar.ShowDialog()
                ' Setting DialogResult on a form shown modally closes it, and the caller receives
                ' Cancel.
                Case Windows.Forms.Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Raised by the chart when it cannot draw its data. Instead of the chart, it shows the
    ''' empty-chart text centred in the headline colour, starting from Tahoma 18 and letting best
    ''' fit adjust the size.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived

        Try
            e.Text = frmPreg_PosIzvjesce_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189034" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills captions, button texts and F-key hints from the program's text variables. The changing
    ''' labels (period, filter values, total and sort description) are filled later by SetData and
    ''' Apply_SortByCurrentIndex.
    ''' </summary>
    Sub SetAllStaticStrings()

        Try

            'Form Caption
            Me.Text = frmReport_PosIzvjesce_Caption

            'Bottom Control 
            lbl_stat_1.Text = str_PT_KONOBAR
            lbl_stat_2.Text = str_PT_STOL
            lbl_stat_3.Text = str_PT_PLACANJE
            lbl_stat_4.Text = str_PT_TVRTKA
            lbl_stat_5.Text = str_PT_OSOBA
            lbl_stat_6.Text = str_PT_UKUPNO
            lbl_stat_7.Text = str_PT_KASA
            lbl_stat_8.Text = str_PT_ARTIKAL_KATEGORIJA
            lbl_stat_9.Text = str_PT_ARTIKAL_GRUPA

            'Mid Control Objects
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

            'F Options
            lab_F_options_1.Text = frmReport_PosIzvjesce_F_Options_1
            lab_F_options_2.Text = frmReport_PosIzvjesce_F_Options_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189002" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Must be called after construction to give the form its data. The steps run in a fixed order:
    ''' headline by period type, a new DataView over ResultDTable stored back on the object, grid
    ''' binding, first sort, filter labels, row count and total, and finally the chart setup from
    ''' the table and the view.
    ''' </summary>
    Public Sub SetData(ByVal in_Data As cls_izvj_Mat_POSEBNO)

        Try
            CurrentResultObj = in_Data

            'Form Caption
            Select Case CurrentResultObj.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    lbl_main1.Text = frmReport_PosIzvjesce_DAY_POSEBNO_IZVJESCE
                    lbl_main2.Text = str_PT_ZA_DAN & " " & in_Data.Selected_Day.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.PERIOD
                    lbl_main1.Text = frmReport_PosIzvjesce_PERIOD_POSEBNO_IZVJESCE
                    lbl_main2.Text = str_PT_ZA_PERIOD & " " & in_Data.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & in_Data.Selected_Day_End.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.VRIJEME
                    lbl_main1.Text = frmReport_PosIzvjesce_PERIOD_POSEBNO_IZVJESCE
                    lbl_main2.Text = str_PT_ZA_PERIOD & " " & in_Data.Selected_Day_Start.ToString("dd.MM.yyyy HH:mm") & " - " & in_Data.Selected_Day_End.ToString("dd.MM.yyyy HH:mm")
            End Select

            'prepare DataView
            CurrentResultObj.ResultDView = New DataView(in_Data.ResultDTable)

            'set data on grid
            UltraGrid_Main.DataSource = CurrentResultObj.ResultDView

            'SORT by Index
            CurrentResultObj.SortBy_Index = 1
            Call Apply_SortByCurrentIndex()

            'Data BOTTOM
            If in_Data.Konobar_ID = -1 Then
                lbl_konobar.Text = "-"
            Else
                lbl_konobar.Text = in_Data.Konobar_Name
            End If

            If in_Data.Stol_ID = -1 Then
                lbl_stol.Text = "-"
            Else
                lbl_stol.Text = in_Data.Stol_Name
            End If

            If in_Data.PayType_ID = -1 Then
                lbl_payType.Text = "-"
            Else
                lbl_payType.Text = in_Data.PayType_Name
            End If

            If in_Data.Tvrtka_ID = -1 Then
                lbl_Company.Text = "-"
            Else
                lbl_Company.Text = in_Data.Tvrtka_Name
            End If

            If in_Data.Narucitelj_ID = -1 Then
                lbl_Narucitelj.Text = "-"
            Else
                lbl_Narucitelj.Text = in_Data.Narucitelj_Name
            End If

            If in_Data.Kasa_ID = -1 Then
                lbl_kasa.Text = "-"
            Else
                lbl_kasa.Text = in_Data.Kasa_Name
            End If

            If in_Data.Artikal_Kategorija_ID = -1 Then
                lbl_Artikal_Kategorija.Text = "-"
            Else
                lbl_Artikal_Kategorija.Text = in_Data.Artikal_Kategorija_Name
            End If

            If in_Data.Artikal_Grupa_ID = -1 Then
                lbl_Artikal_Grupa.Text = "-"
            Else
                lbl_Artikal_Grupa.Text = in_Data.Artikal_Grupa_Name
            End If


            ' Read after binding and sorting, so the caption counts the rows the grid is showing.
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count
            ' Example: 1234567.5 becomes 1,234,567.50, using the current culture's separators.
            ' Zero becomes 0.00 because the pattern ends in fixed zero digits.
            lbl_total.Text = in_Data.Total.ToString("####,##0.00")

            ' The chart takes its column labels from ar_naziv and its values from Kolicina, with
            ' the value pattern used for column text. Every re-sort passes the same label column
            ' and pattern again.
            Call SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, CurrentResultObj.ResultDTable, CurrentResultObj.ResultDView, "ar_naziv", "Kolicina", "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189013" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the list offered by the sort dialog. Each SortIndex must match a case in
    ''' Apply_SortByCurrentIndex, because the chosen row's SortIndex becomes the sort index. The
    ''' indexes are written as strings and converted to Int32 by the column type. On failure it logs
    ''' the error and returns Nothing.
    ''' </summary>
    Public Function GetDTable_Order() As DataTable

        Try
            Dim dt As New DataTable
            dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            dt.Columns.Add("SortByName", Type.GetType("System.String"))
            dt.Rows.Add(New Object() {"1", str_SortBy_SIFRA_ARTIKLA})
            dt.Rows.Add(New Object() {"2", str_SortBy_NAZIV_ARTIKLA})
            dt.Rows.Add(New Object() {"3", str_SortBy_KATEGORIJA_ARTIKLA})
            dt.Rows.Add(New Object() {"4", str_SortBy_CIJENA_ARTIKLA})
            dt.Rows.Add(New Object() {"5", str_SortBy_KOLICINA})
            dt.Rows.Add(New Object() {"6", str_SortBy_IZNOS})
            GetDTable_Order = dt
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189003" & vbNewLine & ex.ToString)
            GetDTable_Order = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Turns SortBy_Index into a DataView.Sort column name and a description that is stored on the
    ''' result object and shown in lbl_redoslijed, then refreshes the chart text from the re-sorted
    ''' view. No direction is given, so each sort is ascending; for example, index 5 orders by
    ''' Kolicina from the smallest quantity up. An index outside 1 to 6 keeps the previous sort and
    ''' texts but still refreshes the chart.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()

        Try

            Select Case CurrentResultObj.SortBy_Index

                Case 1
                    CurrentResultObj.ResultDView.Sort = "ar_sifra"
                    ' The description is stored on the result object as well as shown, so the
                    ' output methods that receive CurrentResultObj get the current order's
                    ' description along with the data.
                    CurrentResultObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_SIFRA_ARTIKLA
                    lbl_redoslijed.Text = str_REDOSLIJED & " " & str_SortBy_SIFRA_ARTIKLA
                Case 2
                    CurrentResultObj.ResultDView.Sort = "ar_naziv"
                    CurrentResultObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_ARTIKLA
                    lbl_redoslijed.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV_ARTIKLA
                Case 3
                    CurrentResultObj.ResultDView.Sort = "syak_name"
                    CurrentResultObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA_ARTIKLA
                    lbl_redoslijed.Text = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA_ARTIKLA
                Case 4
                    CurrentResultObj.ResultDView.Sort = "ar_cijena"
                    CurrentResultObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA_ARTIKLA
                    lbl_redoslijed.Text = str_REDOSLIJED & " " & str_SortBy_CIJENA_ARTIKLA
                Case 5
                    CurrentResultObj.ResultDView.Sort = "Kolicina"
                    CurrentResultObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                    lbl_redoslijed.Text = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                Case 6
                    CurrentResultObj.ResultDView.Sort = "Total"
                    CurrentResultObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_redoslijed.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
            End Select

            'ChartReinitialze
            Call SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(UltraChart_Main, CurrentResultObj.ResultDView, "ar_naziv", "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies enum_FrmListView by moving the splitter. LIST_FULL_SCREEN sets it to 0,
    ''' LIST_AND_GRAPH to a third of the height, and GRAPH_FULL_SCREEN as low as Panel2's minimum
    ''' size allows. Example: height 700, splitter width 4 and Panel2MinSize 25 give CInt(233.33) =
    ''' 233 for LIST_AND_GRAPH, and 700 - 4 - 25 = 671 for GRAPH_FULL_SCREEN. The height is read at
    ''' the moment of the call.
    ''' </summary>
    Sub DisplayGraphAndList()

        Try

            Select Case enum_FrmListView
                Case Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0
                Case Enum_FormListView.LIST_AND_GRAPH
                    SplitContainerMain.SplitterDistance = CInt(SplitContainerMain.Height / 3)
                Case Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height - SplitContainerMain.SplitterWidth - SplitContainerMain.Panel2MinSize
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("560090234" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Applies the shared skin to the form and its controls, then picks one of two control sets by
    ''' program type. For PC, all on-screen buttons and their two panels are hidden, the F-key hint
    ''' labels are shown and the grid is docked to fill, so the KeyDown shortcuts remain the way to
    ''' reach the options. Otherwise the buttons and panels are shown and the hint labels are
    ''' hidden.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Form Caption
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main1)
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main2)

            'Reoslijed
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_redoslijed)

            'Bottom Control 
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)

            'Bottom Control
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_konobar)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_stol)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_payType)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Company)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_kasa)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Narucitelj)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Artikal_Kategorija)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Artikal_Grupa)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_total)

            'Mid Control Objects
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                'all buttons are not viseble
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
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                'show F
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

                'hide 
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                'full screen grid
                UltraGrid_Main.Dock = DockStyle.Fill

            Else

                'all buttons are visible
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
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                'hide F
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

                'show 
                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons.Visible = True
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons to fill the panel height, with var_RazmakIzmedjuBotuna
    ''' between them; only Y and height change, and X is kept. Example: height 400 and spacing 5
    ''' give (400 - 15) / 4 = 96.25, which the implicit conversion to Integer stores as 96. The
    ''' buttons then start at 0, 101, 202 and 303, and the last one ends at 399.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try
            'variables
            Dim BTN_NR As Integer = 4
            Dim BTN_VisinaPanela As Integer = Panel_Buttons_UpDown.Height
            Dim BTN_AvailableVisina As Integer = BTN_VisinaPanela - (BTN_NR - 1) * var_RazmakIzmedjuBotuna
            Dim BTN_BtnVisina As Integer = BTN_AvailableVisina / BTN_NR

            'update height of all buttons
            UltraButton_page_up.Height = BTN_BtnVisina
            UltraButton_up.Height = BTN_BtnVisina
            UltraButton_down.Height = BTN_BtnVisina
            UltraButton_page_down.Height = BTN_BtnVisina

            'update location of all buttons depending on index
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, BTN_BtnVisina + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * BTN_BtnVisina + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * BTN_BtnVisina + 3 * var_RazmakIzmedjuBotuna)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189026" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Lays out twelve buttons in one row across the panel width, the button at index i starting at
    ''' i times (button width + spacing). The order is Redoslijed, Graf, Graf_Text, Graf_All,
    ''' Graf_Plus, Graf_Minus, Graf_LeftAll, Graf_Left, Graf_Right, Graf_RightAll, Tisak, Cancel.
    ''' Example: width 1000 and spacing 5 give (1000 - 55) / 12 = 78.75, converted to 79, so Cancel
    ''' starts at 11 * 79 + 55 = 924.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            'variables
            Dim BTN_NR As Integer = 12
            Dim BTN_VisinaPanela As Integer = Panel_Bottom_Buttons.Width
            Dim BTN_VisinaPanela_H As Integer = Panel_Bottom_Buttons.Height
            Dim BTN_AvailableVisina As Integer = BTN_VisinaPanela - (BTN_NR - 1) * var_RazmakIzmedjuBotuna
            Dim BTN_BtnVisina As Integer = BTN_AvailableVisina / BTN_NR

            'update width of all buttons
            UltraButton_Graf.Width = BTN_BtnVisina
            UltraButton_Graf_Text.Width = BTN_BtnVisina
            UltraButton_Graf_All.Width = BTN_BtnVisina
            UltraButton_Graf_Plus.Width = BTN_BtnVisina
            UltraButton_Graf_Minus.Width = BTN_BtnVisina
            UltraButton_Graf_LeftAll.Width = BTN_BtnVisina
            UltraButton_Graf_Left.Width = BTN_BtnVisina
            UltraButton_Graf_Right.Width = BTN_BtnVisina
            UltraButton_Graf_RightAll.Width = BTN_BtnVisina
            UltraButton_Redoslijed.Width = BTN_BtnVisina
            UltraButton_Tisak.Width = BTN_BtnVisina
            UltraButton_Cancel.Width = BTN_BtnVisina


            'update location of all buttons depending on index
            UltraButton_Redoslijed.Location = New Point(0 * BTN_BtnVisina, UltraButton_Redoslijed.Location.Y)
            UltraButton_Graf.Location = New Point((1 * BTN_BtnVisina) + var_RazmakIzmedjuBotuna, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point((2 * BTN_BtnVisina) + (2 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point((3 * BTN_BtnVisina) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point((4 * BTN_BtnVisina) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Plus.Location.Y)

            UltraButton_Graf_Minus.Location = New Point((5 * BTN_BtnVisina) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point((6 * BTN_BtnVisina) + (6 * var_RazmakIzmedjuBotuna), UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point((7 * BTN_BtnVisina) + (7 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point((8 * BTN_BtnVisina) + (8 * var_RazmakIzmedjuBotuna), UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point((9 * BTN_BtnVisina) + (9 * var_RazmakIzmedjuBotuna), UltraButton_Graf_RightAll.Location.Y)

            UltraButton_Tisak.Location = New Point((10 * BTN_BtnVisina) + (10 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point((11 * BTN_BtnVisina) + (11 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Rounding can leave the row short of the panel edge or past it, so the last button
            ' takes whatever width remains. In the example that is 1000 - 924 = 76 instead of 79.
            UltraButton_Cancel.Width = BTN_VisinaPanela - UltraButton_Cancel.Location.X

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189027" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The four navigation buttons share this handler. The grid helper receives only the clicked
    ''' button's Name, so the designer names are what tell it which movement to make.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click

        Try
            Dim ClickedBTN As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ClickedBTN.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189007" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Dispatches by comparing the sender's Name with each button's Name, reaching the same
    ''' StartOption_ methods as the keyboard shortcuts. Cancel closes the dialog in the same way as
    ''' Escape.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
 UltraButton_Graf_Text.Click, UltraButton_Graf.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, _
 UltraButton_Graf_Minus.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Right.Click, _
 UltraButton_Graf_RightAll.Click, UltraButton_Redoslijed.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click

        Try

            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name

                Case UltraButton_Graf.Name
                    Call StartOption_Graf()

                Case UltraButton_Graf_Text.Name
                    Call StartOption_Graf_TEXT()

                Case UltraButton_Graf_All.Name
                    Call StartOption_Graf_ALL()

                Case UltraButton_Graf_Plus.Name
                    Call StartOption_Graf_PLUS()

                Case UltraButton_Graf_Minus.Name
                    Call StartOption_Graf_MINUS()

                Case UltraButton_Graf_Left.Name
                    Call StartOption_Graf_LEFT()

                Case UltraButton_Graf_LeftAll.Name
                    Call StartOption_Graf_LEFT_ALL()

                Case UltraButton_Graf_Right.Name
                    Call StartOption_Graf_RIGHT()

                Case UltraButton_Graf_RightAll.Name
                    Call StartOption_Graf_RIGHT_ALL()

                Case UltraButton_Redoslijed.Name
                    Call StartOption_REDOSLIJED()

                Case UltraButton_Tisak.Name
                    Call StartOption_TISAK()

                Case UltraButton_Cancel.Name
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189028" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the selection on the activated row, so the highlighted row follows keyboard and button
    ''' navigation. If ActiveRow is Nothing, the access throws and the exception is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189011" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' First passes the grid to mod_ultra_grid_SetAllColumns_Unvisible_NoEdit, then sets up only
    ''' the eight report columns. Each call gives the header text, the format (N2 for price,
    ''' quantity and total), the width, the header and cell alignment, and a position from 0 to 7.
    ''' These are the same column names that Apply_SortByCurrentIndex and the chart setup use, and
    ''' the column and group headers get two lines each.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands.Item(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands.Item(0).GroupHeaderLines = 2

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEGORIJA, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena", str_GridHeader_CIJENA, "N2", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina", str_GridHeader_KOLICINA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total", str_GridHeader_IZNOS, "N2", 130, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the shared sort dialog with the rows from GetDTable_Order. Only on OK is the chosen
    ''' row's SortIndex cell converted implicitly into SortBy_Index and applied; closing the dialog
    ''' any other way keeps the current order.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()

        Try

            Dim frm As New frm_Pub_LIST_SELECT_SORTBY
            frm.SetData(GetDTable_Order)
            frm.ShowDialog()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                CurrentResultObj.SortBy_Index = frm.sel_SortByRow.Cells("SortIndex").Value
                Call Apply_SortByCurrentIndex()
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189014" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Cycles the layout from list to list and graph, then to graph, then back to list, and applies
    ''' it. A value outside these three stays unchanged but is still applied again.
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
            Call mod_log_ErrorFileWrite("1189017" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Cycles the labels through NO_LABEL, CHART_TEXT, CHART_AND_ASIX_TEXT and ASIX_TEXT. Any value
    ''' not matched earlier, including ASIX_TEXT, goes back to NO_LABEL. The resulting mode is
    ''' passed to the chart helper on each press.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()

        Try
            'set curret state of chart
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT

            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT

            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT

            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL

            End If

            'apply view on ChartObject
            Call SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189018" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets both axes back to scale 1 and scroll 0, so the whole data range shows again, undoing
    ''' the zoom and scroll steps below.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()

        Try

            With UltraChart_Main
                .Axis.X.ScrollScale.Scale = 1
                .Axis.X.ScrollScale.Scroll = 0
                .Axis.Y.ScrollScale.Scale = 1
                .Axis.Y.ScrollScale.Scroll = 0
            End With

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189019" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Zooms the X axis in by cutting its scale by a tenth of its current value, so repeated
    ''' presses shrink it geometrically: 1, 0.9, 0.81, 0.729. The floor of 0.0001 keeps the scale
    ''' above zero.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()

        Try
            Dim scale_plus As Double
            Dim scale_act As Double
            Dim scale_set As Double

            scale_plus = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            scale_act = UltraChart_Main.Axis.X.ScrollScale.Scale

            scale_set = scale_act - scale_plus
            If scale_set < 0.0001 Then
                scale_set = 0.0001
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scale = scale_set

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189020" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Grows the X scale by a tenth of its current value, capped at 1. It does not exactly reverse
    ''' PLUS: 0.9 becomes 0.99 rather than 1, so one zoom in followed by one zoom out leaves the
    ''' view slightly zoomed.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()

        Try
            Dim scale_plus As Double
            Dim scale_act As Double
            Dim scale_set As Double

            scale_plus = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            scale_act = UltraChart_Main.Axis.X.ScrollScale.Scale

            scale_set = scale_act + scale_plus
            If scale_set > 1 Then
                scale_set = 1
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scale = scale_set

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189021" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Moves the X view left by a third of the visible fraction, so each step gets smaller as the
    ''' view is zoomed in. Example: scroll 0.5 with scale 0.3 gives 0.5 - 0.1 = 0.4. The result is
    ''' clamped at 0.0001, while F8 sets it to exactly 0.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()

        Try
            Dim scroll_act As Double
            Dim scroll_scale As Double
            Dim scroll_set As Double

            scroll_act = UltraChart_Main.Axis.X.ScrollScale.Scale
            scroll_scale = UltraChart_Main.Axis.X.ScrollScale.Scroll

            scroll_set = scroll_scale - (scroll_act / 3)
            If scroll_set < 0.0001 Then
                scroll_set = 0.0001
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scroll = scroll_set

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189022" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Jumps to the start of the X axis and leaves the scale as it is.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT_ALL()

        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189023" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Works like LEFT in the other direction: scroll 0.4 with scale 0.3 becomes 0.5, capped at 1,
    ''' which is the end of the axis.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()

        Try
            Dim scroll_act As Double
            Dim scroll_scale As Double
            Dim scroll_set As Double

            scroll_act = UltraChart_Main.Axis.X.ScrollScale.Scale
            scroll_scale = UltraChart_Main.Axis.X.ScrollScale.Scroll

            scroll_set = scroll_scale + (scroll_act / 3)
            If scroll_set > 1 Then
                scroll_set = 1
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scroll = scroll_set

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189024" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Jumps to the end of the X axis and leaves the current scale as it is.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()

        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1189025" & vbNewLine & ex.ToString)
        End Try


    End Sub


    ''' <summary>
    ''' Asks for an output type and runs it: 1 is the POS printer, 2 A4, 3 PDF, 4 Excel and 5
    ''' e-mail. Any other v_Selected_Index does nothing. The form is repainted and pending messages
    ''' are processed first, so the area under the closed dialog is redrawn before the chosen output
    ''' starts.
    ''' </summary>
    Public Sub StartOption_TISAK()

        Try

            'call SELECT DIALOG to set print index
            Dim frm As New frm_Pub_PRINT_SELECT
            frm.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            'do switch for selected print option
            Select Case frm.v_Selected_Index

                Case 1
                    Call StartOption_PRINT_POS()

                Case 2
                    Call StartOption_PRINT_A4()

                Case 3
                    Call StartOption_CREATE_PDF()

                Case 4
                    Call StartOption_CREATE_EXCEL()

                Case 5
                    Call StartOption_EMAIL_SEND()

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("43009000" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Opens the POS print dialog for the configured POS printer. The total goes to its
    ''' constructor, and the whole result object and this report's print index are set before the
    ''' dialog is shown.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()

        Try
            If CurrentResultObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                Dim frmPosPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, CurrentResultObj.Total)
                frmPosPrint.SetPrintObjectAndIndex(CurrentResultObj, Enum_PrintIndex.PRINT_IZVJ_MAT_POSEBNO_IZVJESCE)
                frmPosPrint.ShowDialog()
            Else
                Dim frmPosPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, CurrentResultObj.Total)
                frmPosPrint.SetPrintObjectAndIndex(CurrentResultObj, Enum_PrintIndex.PRINT_IZVJ_MAT_POSEBNO_IZVJESCE)
                frmPosPrint.ShowDialog()
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("43009001" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Passes the result object and print index to the A4 dialog before ShowDialog, so the dialog
    ''' has the data when it opens.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()

        Try
            Dim frmA4Print As New frm_Pub_PRINT_A4
            frmA4Print.StartPrint_A4_SetData(CurrentResultObj, Enum_PrintIndex.PRINT_IZVJ_MAT_POSEBNO_IZVJESCE)
            frmA4Print.ShowDialog()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("43009002" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the file name, then passes it with the print index and result object to the PDF
    ''' helper. Times use HH.mm rather than the HH:mm shown on screen, because a colon is not
    ''' allowed in Windows file names. If the period type matches none of the three cases, the name
    ''' ends with the prefix's trailing space.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()

        Try
            Dim PDF_Name As String = ""
            ' The name starts with the trimmed v_PoslProstor and v_NapUredaj joined by "_",
            ' followed by a space. The title and date are appended after it; PERIOD uses the start
            ' and end dates, and VRIJEME the start and end dates with their times.
            PDF_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            If CurrentResultObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day.ToString("dd.MM.yyyy")
            ElseIf CurrentResultObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & CurrentResultObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ElseIf CurrentResultObj.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day_Start.ToString("dd.MM.yyyy HH.mm") & "-" & CurrentResultObj.Selected_Day_End.ToString("dd.MM.yyyy HH.mm")
            End If

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_MAT_POSEBNO_IZVJESCE, PDF_Name, CurrentResultObj)

        Catch ex As Exception

            ' On failure the cursor is reset and the form repainted before the error dialog shows
            ' the exception message, and the full exception is logged afterwards.
            Me.Cursor = Cursors.Default
            Me.Refresh()
            Application.DoEvents()

            Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()

            Call mod_log_ErrorFileWrite("43009003" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the same file name as the PDF option and also passes UltraGrid_Main, so the Excel
    ''' helper gets the grid along with the result object. Errors show the message and are logged,
    ''' without the cursor reset used for PDF.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()

        Try
            Dim PDF_Name As String = ""
            PDF_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            If CurrentResultObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day.ToString("dd.MM.yyyy")
            ElseIf CurrentResultObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & CurrentResultObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ElseIf CurrentResultObj.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day_Start.ToString("dd.MM.yyyy HH.mm") & "-" & CurrentResultObj.Selected_Day_End.ToString("dd.MM.yyyy HH.mm")
            End If

            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_MAT_POSEBNO_IZVJESCE, PDF_Name, CurrentResultObj, UltraGrid_Main)

        Catch ex As Exception
            Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()

            Call mod_log_ErrorFileWrite("43009004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same name as the PDF and Excel options and passes it with the report to the
    ''' e-mail helper. Errors are shown and logged in the same way as for Excel.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()

        Try
            Dim PDF_Name As String = ""
            PDF_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            If CurrentResultObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day.ToString("dd.MM.yyyy")
            ElseIf CurrentResultObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & CurrentResultObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ElseIf CurrentResultObj.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                PDF_Name = PDF_Name & str_Report_Title_MATERIJALNO_POSEBNO & " " & CurrentResultObj.Selected_Day_Start.ToString("dd.MM.yyyy HH.mm") & "-" & CurrentResultObj.Selected_Day_End.ToString("dd.MM.yyyy HH.mm")
            End If

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_MAT_POSEBNO_IZVJESCE, PDF_Name, CurrentResultObj)

        Catch ex As Exception
            Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()

            Call mod_log_ErrorFileWrite("43009005" & vbNewLine & ex.ToString)
        End Try

    End Sub


End Class
