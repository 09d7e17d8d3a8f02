' Builds a report window that shows turnover split by cash register and by payment type, as two
' fixed-width text reports, two charts and a row of summary labels. SetData must run before the
' form loads, because it fills the labels and sizes the colour-position arrays. The Load handler
' then sets the captions, writes the basic text, writes the detailed text (recording each register
' heading's position for colouring) and draws the first chart. One field holds the chart type; F3
' or the chart button toggles it, and printing copies it onto the report object before handing
' that object on.
Imports System.Drawing.Printing

Imports Infragistics.Win.UltraWinChart

Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.Win
Imports Infragistics.UltraChart.Shared.Events

Public Class frm_Izvj_Fin_KASE_PLACANJA
    ''' <summary>
    ''' Report object behind the whole form; SetData assigns it, and every display, chart and print
    ''' routine reads from it, so none of them can run before SetData.
    ''' </summary>
    Public varCurrentObj_Fin_Po_Kase_Placanja As cls_izvj_Fin_KASE_PLACANJA

    ''' <summary>
    ''' Parallel to pos_StartColor_Length: entry k holds the character offset in rtxt_detaljno where
    ''' the k-th register heading starts. SetData sizes both arrays to the register row count plus
    ''' one.
    ''' </summary>
    Private pos_StartColor_Position() As Integer
    Private pos_StartColor_Length() As Integer

    ''' <summary>
    ''' The three report widths fit together: a full line is 40 characters, two half columns are 20
    ''' + 20, and the three tax columns are 14 + 13 + 13, which also adds up to 40.
    ''' </summary>
    Dim v_NR_TOTAL_LENGTH As Integer = 40
    Dim v_NR_HALF_LENGTH As Integer = 20

    Dim v_NR_COL3_1_LENGTH As Integer = 14
    Dim v_NR_COL3_2_LENGTH As Integer = 13
    Dim v_NR_COL3_3_LENGTH As Integer = 13

    ''' <summary>
    ''' Chart type currently shown. StartOption_GRAF_TYPE flips it between PIE and BAR, and
    ''' StartOption_PRINT copies it onto the report object.
    ''' </summary>
    Private enum_ChartTypeDisplay As Enum_ChartType
    Private Cur_LabelSize As Integer = 11
    ''' <summary>
    ''' Index of the next free slot in the colour-position arrays; DisplayResult_DETALJNO resets it
    ''' to 0 and advances it once per register heading.
    ''' </summary>
    Private curColorPos As Integer

    ''' <summary>
    ''' Styles the controls before anything else touches them. It also clears both text boxes,
    ''' because the display routines only append with &amp;= and would otherwise add to existing
    ''' text.
    ''' </summary>
    Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            Call Display_GUI()

            ' Add any initialization after the InitializeComponent() call.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            rtxt_osnovno.Clear()
            rtxt_detaljno.Clear()

        Catch ex As Exception
            ' Each handler in this form logs its own numeric code, followed by the full exception
            ' text.
            Call mod_log_ErrorFileWrite("8823455000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fixed order: captions first, then the basic text, then the detailed text with its colouring,
    ''' then the first chart. All of them read the object that SetData stored, so the form must not
    ''' be shown before SetData.
    ''' </summary>
    Private Sub frm_Izvjesca_Fin_ResultText_KasePlacanja_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call SetAllStaticStrings()
            Call DisplayResult_OSNOVNO()
            Call DisplayResult_DETALJNO()

            Call StartOption_GRAF_TYPE()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts that mirror the bottom buttons. Setting DialogResult on Escape closes the
    ''' window when it was opened with ShowDialog.
    ''' </summary>
    Private Sub frm_Izvjesca_Fin_ResultText_KasePlacanja_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.F3 Then

                Call StartOption_GRAF_TYPE()

            ElseIf e.KeyCode = Keys.F7 Then
                Call StartOption_PRINT()

            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'GRAPH - ERROR MESSAGE
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object,
                                                    ByVal e As ChartDataInvalidEventArgs) _
                                                    Handles ultraChart_po_kasama.InvalidDataReceived,
                                                            ultraChart_po_placanjima.InvalidDataReceived
        ' Raised by either chart when its data cannot be drawn, for example an empty table. It
        ' replaces the chart with the localized empty message, centred, using the form's headline
        ' colour and a best-fit font size.
        Try
            e.Text = str_frmReportFin_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'SET Display 
    Public Sub SetAllStaticStrings()
        ' The flag records whether the report covers a single day. Only the daily report keeps the
        ' day-deposit and cash-balance labels visible. A period or time-range report, or any other
        ' period type, leaves the flag False and hides them.
        Try
            Dim v_VrstePlacanja As Boolean = False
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

            If varCurrentObj_Fin_Po_Kase_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                lbl_main.Text = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N
                lbl_period.Text = str_frmReportFin_Caption_PO_KASAMA_PLACANJIMA &
                                      " - " & str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay.ToString("dd.MM.yyyy")
                v_VrstePlacanja = True

            ElseIf varCurrentObj_Fin_Po_Kase_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N
                lbl_period.Text = str_frmReportFin_Caption_PO_KASAMA_PLACANJIMA &
                                      " - " & str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
                v_VrstePlacanja = False

            ElseIf varCurrentObj_Fin_Po_Kase_Placanja.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                ' The time-range variant reuses the period headline but adds hours and minutes to
                ' both ends of the range.
                lbl_main.Text = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N
                lbl_period.Text = str_frmReportFin_Caption_PO_KASAMA_PLACANJIMA &
                                      " - " & str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                v_VrstePlacanja = False
            End If

            ' A non-empty shift name is appended to the period line after a spaced dash.
            If varCurrentObj_Fin_Po_Kase_Placanja.Smjena_Naziv <> "" Then
                lbl_period.Text = lbl_period.Text & "  -  " & varCurrentObj_Fin_Po_Kase_Placanja.Smjena_Naziv
            End If

            btn_graf_type.Text = str_Btn_TIP_GRAFA
            UltraButton_Tisak.Text = str_Btn_ISPIS

            lab_F_options.Text = str_frmReportFin_Foptions_Short

            If v_VrstePlacanja = False Then
                lbl_stat_4.Visible = False
                lbl_stat_5.Visible = False

                lbl_dnevni_polog.Visible = False
                lbl_stanje_gotovine.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub DisplayResult_SET_SELECTION_COLOR()
        ' Must run after all detailed text has been appended: each Text &= reassigns the whole
        ' RichTextBox text, which would drop colouring applied earlier.
        Try
            Dim intCurrRow As Integer

            'COLOR TEXT
            For intCurrRow = 0 To pos_StartColor_Position.Length - 1
                ' A bad offset only skips that one heading, rather than aborting the colouring of
                ' the rest.
                Try
                    rtxt_detaljno.SelectionStart = pos_StartColor_Position(intCurrRow)
                    rtxt_detaljno.SelectionLength = pos_StartColor_Length(intCurrRow)
                    rtxt_detaljno.SelectionColor = ObjSkin_FORMS.RText_ForeColor_Selected

                Catch ex As Exception
                End Try
            Next intCurrRow
            ' Collapses the selection to the start so that no text is left highlighted.
            rtxt_detaljno.SelectionStart = 0
            rtxt_detaljno.SelectionLength = 0

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetChartType_AccordingToIndex()
        ' Both charts are redrawn with the same type. The register chart plots ks_name against
        ' TOTAL from the raw register table. The payment chart plots np_name against TOTAL from
        ' the main payment table, not the details table that the text report lists.
        Try
            'Main_BarChart
            Select Case enum_ChartTypeDisplay
                Case Enum_ChartType.PIE
                    ' Pie labels show the item name, with the value underneath in parentheses,
                    ' using thousands grouping and two decimals.
                    Call SET_GUI_FORMS_ULTRACHART_PIE_SMALL(
                        ultraChart_po_kasama,
                        varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable, _
                        varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.DefaultView, _
                        "ks_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")

                    Call SET_GUI_FORMS_ULTRACHART_PIE_SMALL(
                        ultraChart_po_placanjima,
                        varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable, _
                        varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.DefaultView, _
                        "np_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                Case Enum_ChartType.BARCHART
                    ' Bar charts label bars by series name and show the value with the same number
                    ' format as the pies.
                    Call SET_GUI_FORMS_ULTRACHART_BAR_SMALL(
                        ultraChart_po_kasama,
                        varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable, _
                        varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.DefaultView, _
                        "ks_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")

                    Call SET_GUI_FORMS_ULTRACHART_BAR_SMALL(
                        ultraChart_po_placanjima,
                        varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable, _
                        varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_MAIN_DTable.DefaultView, _
                        "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Graph_Resize(sender As Object, e As EventArgs) Handles Panel_Graph.Resize
        ' Splits the panel into two halves with 2-pixel margins: payments on top, registers below.
        ' For a 400-pixel panel, each chart is 196 high; the top one starts at y=2 and the bottom
        ' one at y=202.
        Try
            ultraChart_po_placanjima.Location = New Point(2, 2)
            ultraChart_po_placanjima.Width = Panel_Graph.Width - 4
            ultraChart_po_placanjima.Height = CInt(Panel_Graph.Height / 2 - 4)

            ultraChart_po_kasama.Location = New Point(2, CInt(Panel_Graph.Height / 2 + 2))
            ultraChart_po_kasama.Width = Panel_Graph.Width - 4
            ultraChart_po_kasama.Height = CInt(Panel_Graph.Height / 2 - 4)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        ' Applies the shared skin to every label, text box and button. The program type then
        ' decides how actions are reached: the PC type hides all five buttons and their panel and
        ' shows the function-key hint label; any other type shows the buttons and hides the hint.
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_period)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_uk_broj_racuna)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_pocetni_racun)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_zavrsni_racun)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_dnevni_polog)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_stanje_gotovine)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_osnovica)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_pdv)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_pnp)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_RICH_TEXTBOX(rtxt_osnovno)
            Call SET_GUI_FORMS_RICH_TEXTBOX(rtxt_detaljno)

            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_type)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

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
            Call mod_log_ErrorFileWrite("8823455008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        ' Lays out five equal buttons separated by var_RazmakIzmedjuBotuna. For example, a width
        ' of 503 with a gap of 5 gives CInt(483 / 5) = 97 per button and left edges 0, 102, 204,
        ' 306 and 408.
        Try
            Dim v_nr_Buttons As Integer = 5
            Dim v_Width As Integer = Panel_Bottom_Buttons.Width
            Dim v_Height As Integer = Panel_Bottom_Buttons.Height

            Dim v_SingleButton_Width As Integer = CInt((v_Width - (v_nr_Buttons - 1) * var_RazmakIzmedjuBotuna) / v_nr_Buttons)

            btn_graf_type.Width = v_SingleButton_Width
            UltraButton_down.Width = v_SingleButton_Width
            UltraButton_up.Width = v_SingleButton_Width
            UltraButton_Tisak.Width = v_SingleButton_Width
            UltraButton_Cancel.Width = v_SingleButton_Width


            btn_graf_type.Location = New Point(0, btn_graf_type.Location.Y)
            UltraButton_down.Location = New Point(v_SingleButton_Width + var_RazmakIzmedjuBotuna, UltraButton_down.Location.Y)
            UltraButton_up.Location = New Point(2 * v_SingleButton_Width + 2 * var_RazmakIzmedjuBotuna, UltraButton_up.Location.Y)
            UltraButton_Tisak.Location = New Point(3 * v_SingleButton_Width + 3 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(4 * v_SingleButton_Width + 4 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' The last button is stretched or shrunk to end exactly at the panel edge, which
            ' absorbs the rounding of CInt. In the 503-pixel example it ends up 95 wide.
            UltraButton_Cancel.Width = v_Width - UltraButton_Cancel.Location.X
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Must be called before the form is shown. It attaches the payment-type object to the register
    ''' report object, because the display, chart and print code reach it through
    ''' PoVrstamaPlacanjaObj.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_izvj_Fin_KASE_PLACANJA, InObj2 As cls_izvj_Fin_VRSTE_PLACANJA)

        Try
            varCurrentObj_Fin_Po_Kase_Placanja = InObj
            varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj = InObj2

            ' ReDim n creates n + 1 elements, so there is one slot per register row plus one
            ' spare. DisplayResult_DETALJNO writes one slot per table in the chosen DataSet, so
            ' that DataSet must not have more tables than this.
            ReDim Me.pos_StartColor_Position(varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.Rows.Count)
            ReDim Me.pos_StartColor_Length(varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.Rows.Count)
            'MAIN LABELS _____________________________________________________________________________________________________________________________________________________________________________
            lbl_uk_broj_racuna.Text = CStr(InObj.UkupanBrojRacuna)
            lbl_pocetni_racun.Text = CStr(InObj.PocetniRacunFull)
            lbl_zavrsni_racun.Text = CStr(InObj.ZavrsniRacunFull)

            ' Amounts use thousands grouping and always two decimals, with the separators of the
            ' current culture: 1234.5 becomes 1,234.50 under an English culture.
            lbl_dnevni_polog.Text = CStr(InObj.DnevniPolog.ToString("####,##0.00"))
            lbl_stanje_gotovine.Text = CStr(InObj.UkupnoUKasi.ToString("####,##0.00"))

            lbl_osnovica.Text = InObj.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = InObj.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = InObj.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = InObj.tot_TOTAL.ToString("####,##0.00")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub DisplayResult_OSNOVNO()
        ' Writes three listings and a tax recap into rtxt_osnovno. Each section heading is written
        ' even when its table is empty, but rows appear only when there are any. The tax recap is
        ' skipped entirely when its table is empty.
        Try

            Dim intCurrRow As Integer
            Dim curVal As Double
            Dim v_nr_Rows As Integer


            '_________________________________________________________________________
            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_KASAMA
            rtxt_osnovno.Text &= vbNewLine

            If varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.Rows.Count <> 0 Then

                rtxt_osnovno.Text &= vbNewLine
                v_nr_Rows = varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.Rows.Count
                For intCurrRow = 0 To v_nr_Rows - 1
                    ' CDbl on the raw cell throws for a DBNull TOTAL. The outer catch then logs
                    ' the error, and the sections that follow are not written.
                    curVal = CDbl(varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.Rows(intCurrRow)("TOTAL"))

                    'Naziv_placanja
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(
                        mod_convert_data_DB_To_APP_Get_TEXT(
                            varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.Rows(intCurrRow)("ks_name")), v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(curVal.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= vbNewLine

                Next intCurrRow
                rtxt_osnovno.Text &= vbNewLine
            End If

            '_________________________________________________________________________
            rtxt_osnovno.Text &= vbNewLine
            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA
            rtxt_osnovno.Text &= vbNewLine

            If varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0 Then

                rtxt_osnovno.Text &= vbNewLine
                v_nr_Rows = varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                For intCurrRow = 0 To v_nr_Rows - 1
                    curVal = CDbl(varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(intCurrRow)("TOTAL"))

                    'Naziv_placanja
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(
                        mod_convert_data_DB_To_APP_Get_TEXT(
                            varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(intCurrRow)("np_name")), v_NR_HALF_LENGTH + 4)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(curVal.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_osnovno.Text &= vbNewLine

                Next intCurrRow
                rtxt_osnovno.Text &= vbNewLine
            End If

            '____________________________________
            rtxt_osnovno.Text &= vbNewLine
            rtxt_osnovno.Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            rtxt_osnovno.Text &= vbNewLine

            If varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then

                rtxt_osnovno.Text &= vbNewLine
                v_nr_Rows = varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                For intCurrRow = 0 To v_nr_Rows - 1
                    curVal = CDbl(varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(intCurrRow)("TOTAL"))

                    'Naziv_placanja
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(
                        mod_convert_data_DB_To_APP_Get_TEXT(
                            varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(intCurrRow)("sypl_name_long")), v_NR_HALF_LENGTH + 4)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(curVal.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_osnovno.Text &= vbNewLine

                Next intCurrRow
                rtxt_osnovno.Text &= vbNewLine
            End If

            '_________________________________________________________________________
            'TABS

            If varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                'REKAPITULACIJA POREZA
                rtxt_osnovno.Text &= vbNewLine
                rtxt_osnovno.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt_osnovno.Text &= vbNewLine
                rtxt_osnovno.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt_osnovno.Text &= vbNewLine

                'LINIJA KOJA IDE CIJELOM SIRINOM
                rtxt_osnovno.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                'LINIJA2 KOJA IDE CIJELOM SIRINOM
                rtxt_osnovno.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt_osnovno.Text &= vbNewLine

                Dim v_PostoPDV As Double
                Dim v_PostoPNP As Double
                Dim v_Osnovica As Double
                Dim v_Total As Double
                Dim v_nazivPDV As String
                Dim v_nazivPNP As String
                Dim v_naziv_Unificiran As String

                '_________________________________________________________________________
                'ALL WORK ITEMS
                v_nr_Rows = varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows.Count
                For intCurrRow = 0 To v_nr_Rows - 1
                    ' Here the values go through the DB-to-app conversion helper rather than a
                    ' bare CDbl, as in the listings above.
                    v_PostoPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(intCurrRow)("PDV"))
                    v_PostoPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(intCurrRow)("PNP"))
                    v_Osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(intCurrRow)("OSNOVICA"))
                    v_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(intCurrRow)("TOTAL"))

                    v_nazivPDV = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(intCurrRow)("gpdv_name"))
                    v_nazivPNP = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Kase_Placanja.PoVrstamaPlacanjaObj.RekapitulacijaPoreza_DTable.Rows(intCurrRow)("gpnp_name"))

                    'za PDV i PNP koji je puni ali uinjena gluposti u PNP Grupe
                    v_naziv_Unificiran = mod_public_Get_CombinedPorezName(v_nazivPDV, v_nazivPNP)

                    'NAZIV POREZA
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_AFTER(v_naziv_Unificiran, v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(v_Osnovica.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt_osnovno.Text &= vbNewLine

                    'POREZI
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(v_PostoPDV.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(v_PostoPNP.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                    rtxt_osnovno.Text &= mod_text_format_Add_SPACES_BEFORE(v_Total.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                    rtxt_osnovno.Text &= vbNewLine
                    rtxt_osnovno.Text &= vbNewLine

                Next intCurrRow
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub DisplayResult_DETALJNO()
        ' Writes one block per register: a heading line, then one line per payment type. Each
        ' heading's offset goes into the colour arrays, and everything is coloured at the end.
        ' Unlike most handlers here, an error also shows a message box.
        Try
            curColorPos = 0

            Dim i, listIndex As Integer
            Dim curTemp As String
            Dim tempVal As Double

            Dim curDataString As String
            Dim curDataDouble As Double
            Dim tempData_DTable As System.Data.DataTable

            '_________________________________________________________________________
            'DATA VOUCHER
            rtxt_detaljno.Text &= str_frmReportFin_Caption_PROMET_PO_KASAMA_PLACANJA
            rtxt_detaljno.Text &= vbNewLine
            If varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_RAW_DTable.Rows.Count <> 0 Then
                rtxt_detaljno.Text &= vbNewLine

                Dim v_DataView_Temp As System.Data.DataSet
                ' Print option index 0 selects the details DataSet; any other value selects the
                ' system DataSet.
                If varConfig_PRINT_OPTIONS.Config_FIN_KASE_PLACANJA_INDEX = 0 Then
                    v_DataView_Temp = varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_PLACANJIMA_DETAILS_DSet
                Else
                    v_DataView_Temp = varCurrentObj_Fin_Po_Kase_Placanja.Promet_PO_KASAMA_PLACANJIMA_SYSTEM_DSet
                End If

                ' In both DataSets, each table is one register: its TableName carries the register
                ' name, and its Namespace carries the register total as text, which CDbl parses.
                For i = 0 To v_DataView_Temp.Tables.Count - 1
                    tempData_DTable = v_DataView_Temp.Tables(i)

                    'Naziv - ks_name
                    curDataString = v_DataView_Temp.Tables(i).TableName
                    curDataDouble = CDbl(v_DataView_Temp.Tables(i).Namespace)

                    'start pos
                    pos_StartColor_Position(curColorPos) = rtxt_detaljno.Text.Length
                    'Length of text going to be colored
                    pos_StartColor_Length(curColorPos) = v_NR_TOTAL_LENGTH
                    curColorPos += 1

                    'IME BLAGAJNE
                    rtxt_detaljno.Text &= mod_text_format_Add_SPACES_AFTER(curDataString, v_NR_HALF_LENGTH + 4)
                    rtxt_detaljno.Text &= mod_text_format_Add_SPACES_BEFORE(curDataDouble.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_detaljno.Text &= vbNewLine
                    '_________________________________________________________________________________________________________


                    For listIndex = 0 To tempData_DTable.Rows.Count - 1

                        'VRSTA PLACANJA
                        curTemp = mod_convert_data_DB_To_APP_Get_TEXT(v_DataView_Temp.Tables(i).Rows(listIndex)("np_name"))
                        tempVal = mod_convert_data_DB_To_APP_Get_DOUBLE(v_DataView_Temp.Tables(i).Rows(listIndex)("TOTAL"))

                        'IME PLACANJA
                        rtxt_detaljno.Text &= mod_text_format_Add_SPACES_AFTER(curTemp, v_NR_HALF_LENGTH + 4)
                        rtxt_detaljno.Text &= mod_text_format_Add_SPACES_BEFORE(tempVal.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                        rtxt_detaljno.Text &= vbNewLine

                    Next listIndex
                    rtxt_detaljno.Text &= vbNewLine
                    '_________________________________________________________________________________________________________

                Next i
            End If

            '_________________________________________________________________________
            'SET TEXT COLOR AT END OF WORK
            Call DisplayResult_SET_SELECTION_COLOR()

        Catch ex As Exception
            Dim tempFrmMsg2 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tempFrmMsg2.ShowDialog()

            Call mod_log_ErrorFileWrite("8823455012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'TOP BUTTONS
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Tisak.Click, _
                                                                        UltraButton_Cancel.Click, _
                                                                        UltraButton_down.Click, _
                                                                        UltraButton_up.Click, _
                                                                        btn_graf_type.Click
        ' One handler serves all five buttons and dispatches on the control's Name. Renaming a
        ' button in the designer silently stops its case from matching. The up and down buttons
        ' simulate arrow keys instead of scrolling directly.
        Try

            Dim objButton As Infragistics.Win.Misc.UltraButton = sender
            Dim strCurrButtonName As String = objButton.Name

            Select Case strCurrButtonName
                Case "UltraButton_up"
                    Call Keyboard_SimulateClick("Arrow_up")
                Case "UltraButton_down"
                    Call Keyboard_SimulateClick("Arrow_down")
                Case "btn_graf_type"
                    Call StartOption_GRAF_TYPE()
                Case "UltraButton_Tisak"
                    Call StartOption_PRINT()
                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_GRAF_TYPE()
        ' Any value other than PIE becomes PIE. So the first call at load shows pie charts unless
        ' the field already held PIE, and every later call alternates.
        Try
            If enum_ChartTypeDisplay = Enum_ChartType.PIE Then
                enum_ChartTypeDisplay = Enum_ChartType.BARCHART
            Else
                enum_ChartTypeDisplay = Enum_ChartType.PIE
            End If

            Cur_LabelSize = 10
            Call SetChartType_AccordingToIndex()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT()
        Try
            ' Stores the visible chart type on the report object, so the print, PDF and e-mail
            ' routines that receive this object see the same type.
            varCurrentObj_Fin_Po_Kase_Placanja.CurGrafTypeShow = enum_ChartTypeDisplay

            Dim tempFrmPrinterDialog As New frm_Pub_PRINT_SELECT
            tempFrmPrinterDialog.btn_print_excel.Enabled = False

            tempFrmPrinterDialog.ShowDialog()
            ' Repaints the form after the selection dialog closes, before any long print work
            ' starts.
            Me.Refresh()
            Application.DoEvents()


            ' Choices 1, 2, 3 and 5 run POS printing, A4 printing, PDF and e-mail. Any other
            ' index, including 4 and a dialog closed without a choice, does nothing.
            Select Case tempFrmPrinterDialog.v_Selected_Index
                Case 1
                    Call StartOption_PRINT_POS()
                Case 2
                    Call StartOption_PRINT_A4()
                Case 3
                    Call StartOption_CREATE_PDF()
                Case 5
                    Call StartOption_EMAIL_SEND()

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_POS()
        Try
            'PRINT OPTION
            Dim PRINT_OPTION_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Kase_Placanja.tot_TOTAL)
            Call PRINT_OPTION_POS.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Kase_Placanja, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA_PLACANJA)

            PRINT_OPTION_POS.ShowDialog()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try

            'PRINT OPTION
            Dim PRINT_OPTION_A4 As New frm_Pub_PRINT_A4

            ' A4 printing takes the same report object and print index as the POS path.
            PRINT_OPTION_A4.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Kase_Placanja, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA_PLACANJA)

            PRINT_OPTION_A4.ShowDialog()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8823455017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_PDF()
        ' The file name is the two trimmed fiscal configuration values joined by an underscore,
        ' then a space, the report title and the date or date range. A time-range report gets no
        ' date part. An error is shown in a message box as well as logged.
        Try
            Dim tempFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            If varCurrentObj_Fin_Po_Kase_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                tempFileName &= str_Report_Title_FIN_KASE_PLACANJA & " " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Kase_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                tempFileName &= str_Report_Title_FIN_KASE_PLACANJA & " " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA_PLACANJA, tempFileName, varCurrentObj_Fin_Po_Kase_Placanja)

        Catch ex As Exception
            Dim tempFrmMsg2 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tempFrmMsg2.ShowDialog()
            Call mod_log_ErrorFileWrite("8823455018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        ' Builds the name the same way as the PDF path, then passes it with the report object to
        ' the e-mail routine. A time-range report again gets only the prefix and no title or
        ' dates.
        Try
            Dim tempFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            If varCurrentObj_Fin_Po_Kase_Placanja.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                tempFileName &= str_Report_Title_FIN_KASE_PLACANJA & " " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Kase_Placanja.enum_PeriodType = Enum_Period_Type.PERIOD Then
                tempFileName &= str_Report_Title_FIN_KASE_PLACANJA & " " & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Kase_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA_PLACANJA, tempFileName, varCurrentObj_Fin_Po_Kase_Placanja)


        Catch ex As Exception
            Dim tempFrmMsg2 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tempFrmMsg2.ShowDialog()
            Call mod_log_ErrorFileWrite("8823455019" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
