''' <summary>
''' Shows a financial report of turnover per waiter and per payment type. The caller fills the form
''' through SetData, then Load writes the captions, builds two plain-text reports in the rich text
''' boxes and draws two charts from the same report object. The detailed report records where each
''' waiter header starts in the color arrays, and DisplayResult_SET_SELECTION_COLOR highlights those
''' spans once all text is written. Keys F3/F7 and the bottom buttons switch the chart type or open
''' the print chooser, which hands the report object to POS, A4, PDF or e-mail output. Layout widths
''' in the fields keep every text row 40 characters wide.
''' </summary>
Public Class frm_Izvj_Fin_KONOBARI_PLACANJA
    ''' <summary>
    ''' The report object read by every display, chart and print method; SetData must assign it
    ''' before Load runs, otherwise the Load steps throw and are only logged.
    ''' </summary>
    Public varCurrentObj_Fin_Po_Konobarima_Placanja As cls_izvj_Fin_KONOBARI_PLACANJA

    ''' <summary>
    ''' Character offsets in rtxt_detaljno where each waiter header line begins, paired by index
    ''' with pos_StartColor_Length; SetData sizes both arrays and DisplayResult_DETALJNO fills them.
    ''' </summary>
    Private pos_StartColor_Position() As Integer
    Private pos_StartColor_Length() As Integer

    'RichTextBox - VALUES
    Private v_NR_TOTAL_LENGTH As Integer = 40

    ''' <summary>
    ''' Half of the row width, used for a left-aligned name followed by a right-aligned amount.
    ''' </summary>
    Private v_NR_HALF_LENGTH As Integer = 20

    ''' <summary>
    ''' The three tax columns (PDV, PNP, total) take 14, 13 and 13 characters, so together they fill
    ''' the same 40-character row as the name and base line above them.
    ''' </summary>
    Private v_NR_COL3_1_LENGTH As Integer = 14
    Private v_NR_COL3_2_LENGTH As Integer = 13
    Private v_NR_COL3_3_LENGTH As Integer = 13

    ''' <summary>
    ''' The chart type currently drawn; StartOption_GRAF_TYPE toggles it between PIE and BARCHART,
    ''' and StartOption_PRINT copies it onto the report object.
    ''' </summary>
    Private enum_ChartTypeDisplay As Enum_ChartType
    Private Cur_LabelSize As Integer = 11

    ''' <summary>
    ''' Next free index in the color arrays; reset to 0 at the start of DisplayResult_DETALJNO and
    ''' advanced by one per waiter header.
    ''' </summary>
    Private curColorPos As Integer

#Region "Sub New, LOAD, KEY"
    ''' <summary>
    ''' Applies the skin before any data arrives, then picks a fixed border or none based on the
    ''' toolbar setting, and empties both text boxes because the display methods only ever append to
    ''' them.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
            rtxt_osnovno.Clear()
            rtxt_detaljno.Clear()
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: captions first, then the two text reports, then one call to
    ''' StartOption_GRAF_TYPE, which toggles the chart type and draws both charts. The first chart
    ''' shown is therefore the opposite of the field's starting value.
    ''' </summary>
    Private Sub frm_Izvjesca_Fin_ResultText_KonobariPlacanja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()
            DisplayResult_OSNOVNO()
            DisplayResult_DETALJNO()
            StartOption_GRAF_TYPE()
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard equivalents of the bottom buttons; Escape sets DialogResult to Cancel, which closes
    ''' the form when it was opened with ShowDialog.
    ''' </summary>
    Private Sub frm_Izvjesca_Fin_ResultText_KonobariPlacanja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F3 Then
                StartOption_GRAF_TYPE()
            ElseIf e.KeyCode = Keys.F7 Then
                StartOption_PRINT()
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Graph - Empty, SetStringsTEXT, AccordingToIndex, Resize, DisplayGUI, SetData"
    ''' <summary>
    ''' Shared by both charts: when a chart gets data it cannot draw, such as an empty table, it
    ''' shows a centered "empty" text in the headline color instead.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraChart_po_placanjima.InvalidDataReceived _
        , ultraChart_po_konobarima.InvalidDataReceived
        Try
            e.Text = str_frmReportFin_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the fixed captions and builds the period line from the report object's period type.
    ''' Only the daily type keeps the daily deposit and cash-state rows visible.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Dim value_Daily As Boolean = False
            Me.Text = str_frmReportFin_Caption

            lbl_stat_1.Text = str_PT_UKUPAN_BROJ_RACUNA
            lbl_stat_2.Text = str_PT_POCETNI_RACUN
            lbl_stat_3.Text = str_PT_ZAVRSNI_RACUN
            lbl_stat_4.Text = str_PT_DNEVNI_POLOG
            lbl_stat_5.Text = str_PT_STANJE_GOTOVINE

            lbl_stat_6.Text = str_PT_OSNOVICA
            lbl_stat_7.Text = str_PT_PDV
            lbl_stat_8.Text = str_PT_PNP
            lbl_stat_9.Text = str_PT_UKUPNO

            ' DNEVNO shows a single date, PERIOD shows a date range, and VRIJEME shows the range
            ' with hours and minutes; any other value leaves both labels untouched and treats the
            ' report as not daily.
            If varCurrentObj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N
                lbl_period.Text = str_frmReportFin_Caption_PO_KONOBARIMA_PLACANJIMA & " - " & str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay.ToString("dd.MM.yyyy")
                value_Daily = True

            ElseIf varCurrentObj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N
                lbl_period.Text = str_frmReportFin_Caption_PO_KONOBARIMA_PLACANJIMA & " - " & str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
                value_Daily = False

            ElseIf varCurrentObj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N
                lbl_period.Text = str_frmReportFin_Caption_PO_KONOBARIMA_PLACANJIMA & " - " & str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                value_Daily = False
            End If

            ' A shift name, when present, is added after the period text, for example "... -
            ' 01.02.2023  -  Morning".
            If varCurrentObj_Fin_Po_Konobarima_Placanja.Smjena_Naziv <> "" Then lbl_period.Text = lbl_period.Text & "  -  " & varCurrentObj_Fin_Po_Konobarima_Placanja.Smjena_Naziv

            btn_graf_type.Text = str_Btn_TIP_GRAFA
            UltraButton_Tisak.Text = str_Btn_ISPIS

            lab_F_options.Text = str_frmReportFin_Foptions_Short

            ' Deposit and cash state only make sense for one day, so both their captions and their
            ' value labels are hidden for period and time-range reports.
            If value_Daily = False Then
                lbl_stat_4.Visible = False
                lbl_stat_5.Visible = False
                lbl_dnevni_polog.Visible = False
                lbl_stanje_gotovine.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("86281004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colors each recorded span in rtxt_detaljno. It must run after all text is appended, because
    ''' assigning Text to a RichTextBox replaces its content and drops any earlier coloring.
    ''' </summary>
    Public Sub DisplayResult_SET_SELECTION_COLOR()
        Try
            Dim intCurCnt As Integer
            ' Goes over the whole array length. SetData sized it from the waiter row count, so
            ' entries that DisplayResult_DETALJNO never filled keep their default values. Each
            ' step has its own Try, so an out-of-range span skips only that entry.
            For intCurCnt = 0 To pos_StartColor_Position.Length - 1 Step 1
                Try
                    rtxt_detaljno.SelectionStart = pos_StartColor_Position(intCurCnt)
                    rtxt_detaljno.SelectionLength = pos_StartColor_Length(intCurCnt)
                    rtxt_detaljno.SelectionColor = ObjSkin_FORMS.RText_ForeColor_Selected
                Catch ex As Exception
                End Try
            Next
            ' Clears the selection afterwards so the box does not open with the last header
            ' selected.
            rtxt_detaljno.SelectionStart = 0
            rtxt_detaljno.SelectionLength = 0
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Redraws both charts in the current type: per waiter from the raw waiter table (kn_name
    ''' against TOTAL) and per payment type from the main payment table (np_name against TOTAL). Pie
    ''' labels show the item name and the amount on two lines.
    ''' </summary>
    Public Sub SetChartType_AccordingToIndex()
        Try
            Select Case enum_ChartTypeDisplay
                Case Enum_ChartType.PIE
                    ' The label pattern gives, for example, "Cash" on one line and "(1.234,50)"
                    ' below it; the amount format keeps two decimals and groups thousands.
                    mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ultraChart_po_konobarima, varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.DefaultView, "kn_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                    mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ultraChart_po_placanjima, varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.DefaultView, "np_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                Case Enum_ChartType.BARCHART
                    mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ultraChart_po_konobarima, varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.DefaultView, "kn_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                    mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ultraChart_po_placanjima, varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the graph panel into two stacked charts with a 2-pixel margin: payments on top,
    ''' waiters below.
    ''' </summary>
    Private Sub Panel_Graph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Graph.Resize
        Try
            ultraChart_po_placanjima.Location = New System.Drawing.Point(2, 2)
            ultraChart_po_placanjima.Width = CInt(Me.Panel_Graph.Width - 4)
            ' For a 500 × 300 panel both charts become 496 × 146; the top chart starts at y 2 and
            ' the lower one at y 152.
            ultraChart_po_placanjima.Height = CInt((Me.Panel_Graph.Height / 2) - 4)
            ultraChart_po_konobarima.Location = New System.Drawing.Point(2, CInt((Me.Panel_Graph.Height / 2) + 2))
            ultraChart_po_konobarima.Width = CInt(Me.Panel_Graph.Width - 4)
            ultraChart_po_konobarima.Height = CInt((Me.Panel_Graph.Height / 2) - 4)
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles all labels, text boxes and buttons through the shared GUI module and picks the input
    ''' mode from the program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_COUNT(lbl_period)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_uk_broj_racuna)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_pocetni_racun)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_zavrsni_racun)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_dnevni_polog)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_stanje_gotovine)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_osnovica)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_pdv)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_pnp)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            mod_GUI_MAIN.SET_GUI_FORMS_RICH_TEXTBOX(rtxt_osnovno)
            mod_GUI_MAIN.SET_GUI_FORMS_RICH_TEXTBOX(rtxt_detaljno)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_type)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' In the PC build the on-screen buttons and their panel are hidden and only the
            ' function-key hint is shown. Any other program type shows the buttons and hides the
            ' hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_graf_type.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                Panel_Bottom_Buttons.Visible = False
                lab_F_options.Visible = True
            Else
                btn_graf_type.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                Panel_Bottom_Buttons.Visible = True
                lab_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Spreads the five buttons evenly across the panel with a gap of var_RazmakIzmedjuBotuna
    ''' between them, keeping each button's Y position.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim IntCntButtons As Integer = 5 'FULL SIZED

            Dim resX As Integer = Panel_Bottom_Buttons.Width
            Dim resY As Integer = Panel_Bottom_Buttons.Height
            ' Subtracts the four gaps and divides by five. With a width of 503 and a gap of 5,
            ' (503 − 20) / 5 = 96.6, which CInt rounds to 97, so the buttons start at x 0, 102,
            ' 204, 306 and 408.
            Dim NewWidth As Integer = CInt((resX - ((IntCntButtons - 1) * var_RazmakIzmedjuBotuna)) / IntCntButtons) 'XX * BUTTONS (X pixels RESERVED between BUTTONS)

            btn_graf_type.Width = NewWidth
            UltraButton_down.Width = NewWidth
            UltraButton_up.Width = NewWidth
            UltraButton_Tisak.Width = NewWidth
            UltraButton_Cancel.Width = NewWidth

            btn_graf_type.Location = New System.Drawing.Point(0, btn_graf_type.Location.Y)
            UltraButton_down.Location = New System.Drawing.Point(NewWidth + var_RazmakIzmedjuBotuna, UltraButton_down.Location.Y)
            UltraButton_up.Location = New System.Drawing.Point(2 * NewWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_up.Location.Y)
            UltraButton_Tisak.Location = New System.Drawing.Point(3 * NewWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New System.Drawing.Point(4 * NewWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)

            ' The last button takes whatever width is left so rounding never leaves a gap or an
            ' overhang; in the 503-pixel example its width is 503 − 408 = 95 instead of 97.
            UltraButton_Cancel.Width = resX - UltraButton_Cancel.Location.X '(maximum - broj buttona u redu)
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before the form loads. It stores the report, attaches the payment-type report
    ''' to it, sizes the color arrays and fills the summary labels.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_izvj_Fin_KONOBARI_PLACANJA, ByVal InObj2 As cls_izvj_Fin_VRSTE_PLACANJA)
        Try
            varCurrentObj_Fin_Po_Konobarima_Placanja = InObj
            ' The payment-type object becomes a property of the report object, so charts, text and
            ' print paths later reach payment data through that one object.
            varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj = InObj2

            ' ReDim takes an upper bound, so each array gets one more slot than there are waiter
            ' rows (3 rows give indices 0 to 3).
            ReDim pos_StartColor_Position(varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count)
            ReDim pos_StartColor_Length(varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count)

            lbl_uk_broj_racuna.Text = CStr(InObj.UkupanBrojRacuna)
            lbl_pocetni_racun.Text = InObj.PocetniRacunFull
            lbl_zavrsni_racun.Text = InObj.ZavrsniRacunFull
            lbl_dnevni_polog.Text = InObj.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = InObj.UkupnoUKasi.ToString("####,##0.00")
            lbl_osnovica.Text = InObj.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = InObj.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = InObj.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = InObj.tot_TOTAL.ToString("####,##0.00")
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281012" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "DisplayResult - OSNOVNO, DETALJNO"
    ''' <summary>
    ''' Builds the basic report as plain text in up to four blocks: per waiter, per payment type,
    ''' system payment groups and the tax recap. The first three always print their heading, even
    ''' when their table is empty.
    ''' </summary>
    Public Sub DisplayResult_OSNOVNO()
        Try
            Dim CurCntRowKonobari As Integer, TotalRowsCntKonobari As Integer
            Dim TotalOsnovica As Double, TotalUkupno As Double
            Dim PorezNaziv As String

            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_KONOBARIMA
            rtxt_osnovno.Text &= vbNewLine
            ' The extra blank line and the rows are written only when the table has rows; an empty
            ' table leaves the heading followed by one blank line.
            If varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0 Then
                rtxt_osnovno.Text &= vbNewLine

                TotalRowsCntKonobari = varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count
                For CurCntRowKonobari = 0 To (TotalRowsCntKonobari - 1) Step 1
                    TotalOsnovica = CDbl(varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.Rows(CurCntRowKonobari).Item("TOTAL"))
                    ' Pads the name on the right to 20 characters and the amount on the left to
                    ' 20, so a name and "1.234,50" fill one 40-character row with the amount
                    ' right-aligned.
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.Rows(CurCntRowKonobari).Item("kn_name")), v_NR_HALF_LENGTH) 'TEXT (LEFTFACING) # CHAR1
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(TotalOsnovica.ToString("####,##0.00"), v_NR_HALF_LENGTH) 'NUMBER #"12.345.346,45" # CHAR2
                    rtxt_osnovno.Text &= vbNewLine
                Next
                rtxt_osnovno.Text &= vbNewLine
            End If

            rtxt_osnovno.Text &= vbNewLine


            'PROMET PO VRSTAMA PLACANJA - NORMALNI PROMET
            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA
            rtxt_osnovno.Text &= vbNewLine
            If varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0 Then
                rtxt_osnovno.Text &= vbNewLine

                TotalRowsCntKonobari = varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                For CurCntRowKonobari = 0 To (TotalRowsCntKonobari - 1) Step 1
                    TotalUkupno = CDbl(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(CurCntRowKonobari).Item("TOTAL"))
                    ' Payment lines use a 24/16 split instead of 20/20, giving longer payment
                    ' names more room while keeping the 40-character total.
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(CurCntRowKonobari).Item("np_name")), v_NR_HALF_LENGTH + 4) 'TEXT (LEFTFACING)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(TotalUkupno.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4) 'NUMBER #"12.345.346,45"
                    rtxt_osnovno.Text &= vbNewLine
                Next
                rtxt_osnovno.Text &= vbNewLine
            End If

            rtxt_osnovno.Text &= vbNewLine


            'PROMET PO VRSTAMA PLACANJA - ZBIRNO
            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            rtxt_osnovno.Text &= vbNewLine
            ' Same layout as the previous block, but the names come from sypl_name_long in the
            ' system payment table, the grouped view of payment types.
            If varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then
                rtxt_osnovno.Text &= vbNewLine

                TotalRowsCntKonobari = varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                For CurCntRowKonobari = 0 To (TotalRowsCntKonobari - 1) Step 1
                    TotalUkupno = CDbl(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(CurCntRowKonobari).Item("TOTAL"))
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(CurCntRowKonobari).Item("sypl_name_long")), v_NR_HALF_LENGTH + 4) 'TEXT (LEFTFACING)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(TotalUkupno.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4) 'NUMBER #"12.345.346,45"
                    rtxt_osnovno.Text &= vbNewLine
                Next
                rtxt_osnovno.Text &= vbNewLine
            End If


            'REKAPITULACIJA POREZA
            If varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then
                rtxt_osnovno.Text &= vbNewLine
                rtxt_osnovno.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt_osnovno.Text &= vbNewLine
                rtxt_osnovno.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt_osnovno.Text &= vbNewLine

                ' A full-width rule above and below the two-line column heading.
                rtxt_osnovno.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH) 'LINIJA
                rtxt_osnovno.Text &= vbNewLine

                'CAPTIONS
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                ' The second heading line matches the three value columns written for each tax row
                ' below.
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                rtxt_osnovno.Text &= vbNewLine


                rtxt_osnovno.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH) 'LINIJA
                rtxt_osnovno.Text &= vbNewLine

                'VALUES
                Dim TotalCntPorez As Integer = varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows.Count
                ' The loop count and the values are both taken from RekapitulacijaPoreza_DTable
                ' on the payment-type object.
                For CurCntPorez As Integer = 0 To (TotalCntPorez - 1) Step 1

                    'Get VALUES of stanje
                    Dim PorezPdvValueTotal As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(CurCntPorez).Item("PDV"))
                    Dim PorezPnpValueTotal As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(CurCntPorez).Item("PNP"))
                    Dim PorezOsnovicaValueTotal As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(CurCntPorez).Item("OSNOVICA"))
                    Dim PorezTotalValueTotal As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(CurCntPorez).Item("TOTAL"))
                    Dim Porez1Naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(CurCntPorez).Item("gpdv_name"))
                    Dim Porez2Naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(CurCntPorez).Item("gpnp_name"))
                    ' The tax name shown combines the PDV group name and the PNP group name
                    ' through the shared helper, so a row carrying both taxes gets one label.
                    PorezNaziv = mod_public_Get_CombinedPorezName(Porez1Naziv, Porez2Naziv)

                    'Print RESULT
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(PorezNaziv, v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(PorezOsnovicaValueTotal.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= vbNewLine

                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(PorezPdvValueTotal.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(PorezPnpValueTotal.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(PorezTotalValueTotal.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                    rtxt_osnovno.Text &= vbNewLine
                    rtxt_osnovno.Text &= vbNewLine
                Next
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the per-waiter payment breakdown. Each table in the chosen DataSet is one waiter: its
    ''' TableName is the waiter name, its Namespace holds the waiter total as text, and its rows
    ''' list the payment types. It ends by coloring the header lines.
    ''' </summary>
    Public Sub DisplayResult_DETALJNO()
        Try
            ' Resetting the index means each call refills the color arrays from the start.
            curColorPos = 0

            Dim rowCntKonobari As Integer, CurCntRowKonobari As Integer, TotalCouplesAll As Integer
            Dim TotalCouplesKonobari As Integer
            Dim NameKonobar As String, NameSet As String, TotalSet As Double
            Dim DTableKonobari As DataTable

            rtxt_detaljno.Text &= str_frmReportFin_Caption_PROMET_PO_KONOBARIMA_PLACANJA
            rtxt_detaljno.Text &= vbNewLine
            If varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0 Then
                rtxt_detaljno.Text &= vbNewLine

                Dim DsetPlacanja As DataSet
                ' Print option index 0 selects the detailed payment DataSet; any other value
                ' selects the system (grouped) one. Both are read the same way.
                If varConfig_PRINT_OPTIONS.Config_FIN_KONOBARI_PLACANJA_INDEX = 0 Then
                    DsetPlacanja = varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet
                Else
                    DsetPlacanja = varCurrentObj_Fin_Po_Konobarima_Placanja.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet
                End If

                ' The loop runs once per table, which means once per waiter, not once per row of
                ' the raw waiter table.
                TotalCouplesAll = DsetPlacanja.Tables.Count
                For rowCntKonobari = 0 To (TotalCouplesAll - 1) Step 1
                    DTableKonobari = DsetPlacanja.Tables(rowCntKonobari)
                    NameKonobar = DsetPlacanja.Tables(rowCntKonobari).TableName
                    ' The waiter total is parsed from the table's Namespace string with CDbl, so
                    ' that string must be a number in the current culture or the method drops into
                    ' the Catch block.
                    TotalSet = CDbl(DsetPlacanja.Tables(rowCntKonobari).Namespace)

                    ' The offset is taken before the header is appended, so it points at the
                    ' header's first character. The span is 40 characters, the full header width.
                    pos_StartColor_Position(curColorPos) = rtxt_detaljno.Text.Length
                    pos_StartColor_Length(curColorPos) = v_NR_TOTAL_LENGTH
                    curColorPos += 1

                    ' The header uses the same 24/16 split as the payment lines beneath it, so the
                    ' waiter total lines up with the payment amounts.
                    rtxt_detaljno.Text &= mod_text_format_Add_SPACES_AFTER(NameKonobar, v_NR_HALF_LENGTH + 4) 'TEXT (LEFTFACING)
                    rtxt_detaljno.Text &= mod_text_format_Add_SPACES_BEFORE(TotalSet.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4) 'NUMBER #"12.345.346,45"
                    rtxt_detaljno.Text &= vbNewLine

                    TotalCouplesKonobari = DTableKonobari.Rows.Count
                    For CurCntRowKonobari = 0 To (TotalCouplesKonobari - 1) Step 1
                        NameSet = mod_convert_data_DB_To_APP_Get_TEXT(DTableKonobari.Rows(CurCntRowKonobari).Item("np_name"))

                        TotalSet = mod_convert_data_DB_To_APP_Get_DOUBLE(DTableKonobari.Rows(CurCntRowKonobari).Item("TOTAL"))

                        rtxt_detaljno.Text &= mod_text_format_Add_SPACES_AFTER(NameSet, v_NR_HALF_LENGTH + 4) 'TEXT (LEFTFACING)
                        rtxt_detaljno.Text &= mod_text_format_Add_SPACES_BEFORE(TotalSet.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4) 'NUMBER #"12.345.346,45"
                        rtxt_detaljno.Text &= vbNewLine
                    Next

                    rtxt_detaljno.Text &= vbNewLine
                Next
            End If
            ' Coloring runs last, after the final Text assignment; coloring earlier would be wiped
            ' by the next append.
            DisplayResult_SET_SELECTION_COLOR()
        Catch ex As Exception
            ' Unlike the other display methods, a failure here is also shown to the user as well
            ' as written to the log.
            Dim frmMSGBox_Local As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSGBox_Local.ShowDialog()

            mod_log_ErrorFileWrite("86281014" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " UltraButton_ALL_Click, F_Options, Print, Start_print - PDF - Email - A4 - POS"
    ''' <summary>
    ''' One handler for all five bottom buttons, told apart by the control's Name; renaming a button
    ''' in the designer breaks the match.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_graf_type.Click _
    , UltraButton_up.Click, UltraButton_down.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            ' The up and down buttons send simulated arrow keys, so they scroll whichever control
            ' has focus in the same way the keyboard does.
            Select Case CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Case "UltraButton_up"
                    Keyboard_SimulateClick("Arrow_up")
                Case "UltraButton_down"
                    Keyboard_SimulateClick("Arrow_down")
                Case "btn_graf_type"
                    StartOption_GRAF_TYPE()
                Case "UltraButton_Tisak"
                    StartOption_PRINT()
                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("55019027" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Flips between pie and bar and redraws both charts. Any value other than PIE, including an
    ''' unset field, becomes PIE.
    ''' </summary>
    Public Sub StartOption_GRAF_TYPE()
        Try
            If enum_ChartTypeDisplay = Enum_ChartType.PIE Then
                enum_ChartTypeDisplay = Enum_ChartType.BARCHART
            Else
                enum_ChartTypeDisplay = Enum_ChartType.PIE
            End If
            Cur_LabelSize = 10
            SetChartType_AccordingToIndex()
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the output chooser and runs the chosen output. Index 1 is POS, 2 is A4, 3 is PDF and 5
    ''' is e-mail; any other value does nothing.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try
            'Start Select Form
            varCurrentObj_Fin_Po_Konobarima_Placanja.CurGrafTypeShow = enum_ChartTypeDisplay

            Dim frmReportSelect As New frm_Pub_PRINT_SELECT
            ' The Excel option is disabled for this report in the chooser.
            frmReportSelect.btn_print_excel.Enabled = False
            frmReportSelect.ShowDialog()
            ' Repaints this form after the chooser closes, before a possibly long output step
            ' starts.
            Me.Refresh()
            Application.DoEvents()
            Select Case frmReportSelect.v_Selected_Index
                Case 1 'POS
                    StartOption_PRINT_POS()
                Case 2 'A4
                    StartOption_PRINT_A4()
                Case 3 'PDF
                    StartOption_CREATE_PDF()
                Case 5 'e-mail
                    StartOption_EMAIL_SEND()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("3400670000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the POS print form with the POS printer settings and the report total, then passes the
    ''' report object with its print index so the form knows which layout to print.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try
            Dim frmAnyInput_Local As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Konobarima_Placanja.tot_TOTAL)
            frmAnyInput_Local.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Konobarima_Placanja, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA_PLACANJA)
            frmAnyInput_Local.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("3400670001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the report object and the same print index to the A4 print form before showing it.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            Dim frmPrintA4 As New frm_Pub_PRINT_A4
            frmPrintA4.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Konobarima_Placanja, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA_PLACANJA)
            frmPrintA4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("3400670002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the file title from the business premises and device codes in the fiscal config,
    ''' followed by the report title and dates.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try
            ' Both codes are trimmed and joined with "_", and a trailing space separates them from
            ' the title that follows.
            Dim FileNameTitle As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            ' DNEVNO adds one date and PERIOD adds "start-end". Other period types, such as
            ' VRIJEME, leave only the prefix with its trailing space.
            If varCurrentObj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                FileNameTitle &= str_Report_Title_FIN_KONOBARI_PLACANJA & " " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                FileNameTitle &= str_Report_Title_FIN_KONOBARI_PLACANJA & " " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
            End If
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA_PLACANJA, FileNameTitle, varCurrentObj_Fin_Po_Konobarima_Placanja)
        Catch ex As Exception
            Dim frmMSGBox_Local As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSGBox_Local.ShowDialog()
            mod_log_ErrorFileWrite("3400670003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same title rules as StartOption_CREATE_PDF; the title and report object go to the shared
    ''' e-mail sender.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim FileNameTitle As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If varCurrentObj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                FileNameTitle &= str_Report_Title_FIN_KONOBARI_PLACANJA & " " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Konobarima_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                FileNameTitle &= str_Report_Title_FIN_KONOBARI_PLACANJA & " " & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Konobarima_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
            End If
            ' Errors from sending are shown to the user in a message box and also written to the
            ' log.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA_PLACANJA, FileNameTitle, varCurrentObj_Fin_Po_Konobarima_Placanja)
        Catch ex As Exception
            Dim frmMSGBox_Local As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSGBox_Local.ShowDialog()
            mod_log_ErrorFileWrite("3400670004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
