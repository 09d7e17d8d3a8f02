''' <summary>
''' Shows one report object on a form: a two-section text breakdown, a pie chart and a bar chart,
''' plus print, PDF and e-mail output. The constructor only styles and lays out controls, so the
''' caller must pass the report object to SetData before the form loads, because the Load handler
''' fills the labels, text and charts from it. Function keys and the bottom touch buttons call the
''' same StartOption_* routines. Each handler catches its own exceptions and writes them to the
''' error log, so a failure leaves the form open with whatever was already filled in.
''' </summary>
Public Class frm_Izvj_Fin_NAPOJNICE_Konobar
    ''' <summary>
    ''' Width of a whole detail line, equal to the name column width (23) plus the amount column
    ''' width (12).
    ''' </summary>
    Private v_NR_TOTAL_LENGTH As Integer = 35
    ''' <summary>
    ''' Column width passed to the after-padding helper for row names in the detail text.
    ''' </summary>
    Private v_NR_HALF_LENGTH_AFTER As Integer = 23
    ''' <summary>
    ''' Column width passed to the before-padding helper for amounts, so the amounts line up in one
    ''' column after the names.
    ''' </summary>
    Private v_NR_HALF_LENGTH_BEFORE As Integer = 12

    ''' <summary>
    ''' Current chart label font size in points; StartOption_GRAF_LABELS moves it through the cycle
    ''' 9, 10, 11, 12, 14.
    ''' </summary>
    Private Cur_LabelSize As Integer = 14
    ''' <summary>
    ''' Set to PIE by DISPLAY_RESULT and copied onto the report object in StartOption_PRINT before
    ''' any output is made.
    ''' </summary>
    Private enum_ChartTypeDisplay As Enum_ChartType
    ''' <summary>
    ''' Report data shown by the form; it is Nothing until SetData runs, and every method that reads
    ''' it depends on that call coming first.
    ''' </summary>
    Public varCurrentObj_Fin_Napojnice_Konobar As cls_izvj_Fin_KONOBAR_NAPOJNICE

    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()

            ' With the toolbar option on, the form gets a fixed single border; otherwise it has no
            ' border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            ' The detail box is cleared only here; DisplayResult_FINANC_PO_NAPOJNICAMA_DETAILS
            ' appends to it, so each extra call adds another copy of the text.
            rtxt_details.Clear()
            ' Runs the resize layout once by hand so both charts are sized before the panel ever
            ' raises Resize.
            panel_graph_Resize(Nothing, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after SetData in the normal order of calls; if the report object is still Nothing, both
    ''' calls fail and only log the error.
    ''' </summary>
    Private Sub frm_Izvj_Fin_DETALJNO_NAPOJNICE_KONOBAR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()
            DISPLAY_RESULT()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' F5 cycles the label size and F7 opens the output choice, the same routines the touch buttons
    ''' call. Escape sets DialogResult to Cancel, which closes the form when it was opened with
    ''' ShowDialog.
    ''' </summary>
    Private Sub frm_Izvj_Fin_DETALJNO_NAPOJNICE_KONOBAR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.F5 Then
                StartOption_GRAF_LABELS()
            ElseIf e.KeyCode = Windows.Forms.Keys.F7 Then
                StartOption_PRINT()
            ElseIf e.KeyCode = Windows.Forms.Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Windows.Forms.Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The chart raises this when it cannot draw its data, for example when the table is empty; it
    ''' shows the empty-chart text, centred and fitted to the chart, instead of a blank area.
    ''' </summary>
    Private Sub ultraChart_Konobari_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraChart_Konobari.InvalidDataReceived
        Try
            e.Text = str_frmReportFin_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same empty-data text and style as the first chart, for the bar chart.
    ''' </summary>
    Private Sub ultraChart_Nacini_Placanja_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraChart_Nacini_Placanja.InvalidDataReceived
        Try
            e.Text = str_frmReportFin_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            lbl_stat_2.Text = str_PT_UKUPNO_NAPOJNICE
            Me.Text = str_frmReportFinNapojnice_Konobar_Caption
            lbl_main.Text = str_frmReportFinNapojnice_Konobar_Caption

            ' The period label depends on the period type: a single date, a date range, or a range
            ' that also shows the time as HH:mm. Any other type leaves the label as it was.
            If varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.PERIOD Then
                lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
            End If

            btn_graf_labels.Text = str_Btn_TEKST_GRAFA
            UltraButton_Tisak.Text = str_Btn_ISPIS

            lab_F_options.Text = str_frmReportFinNapojnice_Foptions

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the text first, then the charts; a failure in the text part is handled inside that
    ''' method, so the charts are still drawn.
    ''' </summary>
    Public Sub DISPLAY_RESULT()
        Try
            DisplayResult_FINANC_PO_NAPOJNICAMA_DETAILS()
            enum_ChartTypeDisplay = Enum_ChartType.PIE
            SetChartType_AccordingToIndex()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetChartType_AccordingToIndex()
        Try
            ' Pie chart from the first table: slice labels come from np_name and values from
            ' TOTAL, with the label template putting the value, formatted to two decimals, on a
            ' second line under the item name.
            SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Konobari, varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable, varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.DefaultView, "np_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
            ' Bar chart from the second table, labelled by sypl_name_long and valued by TOTAL,
            ' with separate series and data-value label templates.
            SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Nacini_Placanja, varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable, varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.DefaultView, "sypl_name_long", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_konobar)
            SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_RICH_TEXTBOX(rtxt_details)

            SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_labels)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' The PC program type uses the keyboard, so the touch buttons and their panel are
            ' hidden and the function-key hint is shown; every other type shows the buttons and
            ' hides the hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_graf_labels.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                Panel_Bottom_Buttons.Visible = False
                lab_F_options.Visible = True
            Else
                btn_graf_labels.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                Panel_Bottom_Buttons.Visible = True
                lab_F_options.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ' Divides the panel into 6 equal slots; the five buttons take slots 2 to 6 and the
            ' first slot stays empty.
            Dim NumOfbutton As Integer = 6
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width
            Dim PanelHeight As Integer = Panel_Bottom_Buttons.Height
            Dim button_width_NEW As Integer
            ' Example: a 650-pixel panel with a 10-pixel gap gives (650 - 5*10) / 6 = 100 pixels
            ' per button.
            button_width_NEW = CInt(((PanelWidth - ((NumOfbutton - 1) * var_RazmakIzmedjuBotuna))) / NumOfbutton)
            btn_graf_labels.Width = button_width_NEW
            UltraButton_down.Width = button_width_NEW
            UltraButton_up.Width = button_width_NEW
            UltraButton_Tisak.Width = button_width_NEW
            UltraButton_Cancel.Width = button_width_NEW

            ' The button in slot n starts at n*(width + gap), so with the example values the x
            ' positions are 110, 220, 330, 440 and 550.
            btn_graf_labels.Location = New Point(button_width_NEW + var_RazmakIzmedjuBotuna, btn_graf_labels.Location.Y)
            UltraButton_down.Location = New Point((2 * button_width_NEW) + (2 * var_RazmakIzmedjuBotuna), UltraButton_down.Location.Y)
            UltraButton_up.Location = New Point((3 * button_width_NEW) + (3 * var_RazmakIzmedjuBotuna), UltraButton_up.Location.Y)
            UltraButton_Tisak.Location = New Point((4 * button_width_NEW) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point((5 * button_width_NEW) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' The last button is stretched to the right edge so rounding in the width leaves no
            ' gap; in the example it gets 650 - 550 = 100.
            UltraButton_Cancel.Width = PanelWidth - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub panel_graph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_graph.Resize
        Try
            ultraChart_Konobari.Width = panel_graph.Width
            ' Each chart gets half the panel height minus 2 pixels as a gap. With a 401-pixel
            ' panel, CInt(198.5) rounds to even, giving 198, and the second chart starts at
            ' CInt(200.5) = 200.
            ultraChart_Konobari.Height = CInt((panel_graph.Height / 2) - 2)
            ultraChart_Konobari.Location = New Point(0, 0)

            ultraChart_Nacini_Placanja.Width = panel_graph.Width
            ultraChart_Nacini_Placanja.Height = CInt((panel_graph.Height / 2) - 2)
            ultraChart_Nacini_Placanja.Location = New Point(0, CInt(panel_graph.Height / 2))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because the Load handler reads the stored object;
    ''' the two labels are filled here and not in SetAllStaticStrings.
    ''' </summary>
    Public Sub SetData(ByVal IN_OBJ As cls_izvj_Fin_KONOBAR_NAPOJNICE)
        Try
            varCurrentObj_Fin_Napojnice_Konobar = IN_OBJ
            lbl_konobar.Text = IN_OBJ.KONOBAR_NAME
            ' The format uses group separators and two decimals, so a total of 1234.5 shows as
            ' 1,234.50 (separators follow the current culture) and zero shows as 0.00.
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds two blocks of text in the same layout: a caption pair, a blank line, then one line
    ''' per table row with the name padded to 23 characters and the amount padded to 12.
    ''' </summary>
    Public Sub DisplayResult_FINANC_PO_NAPOJNICAMA_DETAILS()
        Try
            Dim i As Integer
            Dim cur_length As Integer
            Dim cur_total As Double

            rtxt_details.Text &= str_frmReportFinNapojnice_Caption_NAPOJNICE
            rtxt_details.Text &= vbCrLf

            rtxt_details.Text &= str_frmReportFinNapojnice_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO
            rtxt_details.Text &= vbCrLf
            rtxt_details.Text &= vbCrLf

            cur_length = varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count
            For i = 0 To cur_length - 1
                ' CDbl fails on a DBNull TOTAL; the catch then shows the error and logs it, and
                ' the lines already appended stay in the box.
                cur_total = CDbl(varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(i).Item("TOTAL"))
                rtxt_details.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(i).Item("np_name")), CStr(v_NR_HALF_LENGTH_AFTER))
                rtxt_details.Text &= mod_text_format_Add_SPACES_BEFORE(cur_total.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH_BEFORE))
                rtxt_details.Text &= vbCrLf
            Next i

            rtxt_details.Text &= vbCrLf
            rtxt_details.Text &= vbCrLf

            rtxt_details.Text &= str_frmReportFinNapojnice_Caption_NAPOJNICE
            rtxt_details.Text &= vbCrLf

            rtxt_details.Text &= str_frmReportFinNapojnice_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            rtxt_details.Text &= vbCrLf
            rtxt_details.Text &= vbCrLf

            ' Second block, from the second table, with names taken from sypl_name_long instead of
            ' np_name.
            cur_length = varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count
            For i = 0 To cur_length - 1
                cur_total = CDbl(varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(i).Item("TOTAL"))
                rtxt_details.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Napojnice_Konobar.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(i).Item("sypl_name_long")), CStr(v_NR_HALF_LENGTH_AFTER))
                rtxt_details.Text &= mod_text_format_Add_SPACES_BEFORE(cur_total.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH_BEFORE))
                rtxt_details.Text &= vbCrLf
            Next i

        Catch ex As Exception
            ' This method shows the full exception text to the user as well as logging it, unlike
            ' most handlers here, which only log.
            Dim tmpFRM As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            tmpFRM.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler for all five touch buttons, which works by the control's Name; renaming a button
    ''' in the designer without changing its Case label quietly turns that click into a no-op.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_Cancel.Click, UltraButton_Tisak.Click, btn_graf_labels.Click
        Try
            Dim btnX As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case btnX.Name
                Case "UltraButton_up"
                    ' The up and down buttons send simulated arrow key presses, so they act on
                    ' whichever control has focus.
                    Keyboard_SimulateClick("Arrow_up")
                Case "UltraButton_down"
                    Keyboard_SimulateClick("Arrow_down")
                Case "btn_graf_labels"
                    StartOption_GRAF_LABELS()
                Case "UltraButton_Tisak"
                    StartOption_PRINT()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_GRAF_LABELS()
        Try
            ' A size outside the cycle is left as it is; since the field starts at 14, the first
            ' press gives 9.
            If Cur_LabelSize = 9 Then
                Cur_LabelSize = 10
            ElseIf Cur_LabelSize = 10 Then
                Cur_LabelSize = 11
            ElseIf Cur_LabelSize = 11 Then
                Cur_LabelSize = 12
            ElseIf Cur_LabelSize = 12 Then
                Cur_LabelSize = 14
            ElseIf Cur_LabelSize = 14 Then
                Cur_LabelSize = 9
            End If

            ' Pie labels and Y-axis labels use the current size, and X-axis labels use 2 points
            ' more; both charts are set the same way whatever type each one shows.
            ultraChart_Konobari.PieChart.Labels.Font = New Font("Tahoma", Cur_LabelSize)
            ultraChart_Konobari.Axis.X.Labels.Font = New Font("Tahoma", Cur_LabelSize + 2)
            ultraChart_Konobari.Axis.Y.Labels.Font = New Font("Tahoma", Cur_LabelSize)

            ultraChart_Nacini_Placanja.PieChart.Labels.Font = New Font("Tahoma", Cur_LabelSize)
            ultraChart_Nacini_Placanja.Axis.X.Labels.Font = New Font("Tahoma", Cur_LabelSize + 2)
            ultraChart_Nacini_Placanja.Axis.Y.Labels.Font = New Font("Tahoma", Cur_LabelSize)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT()
        Try
            ' Stores the chart type on the report object so the output routines called below can
            ' read it.
            varCurrentObj_Fin_Napojnice_Konobar.CurGrafDisplayType = enum_ChartTypeDisplay

            Dim frmx As New frm_Pub_PRINT_SELECT
            ' Excel output is turned off in the selection dialog, so it cannot be chosen for this
            ' report.
            frmx.btn_print_excel.Enabled = False
            frmx.ShowDialog()

            ' Repaints the form and pumps messages after the dialog closes, so the area it covered
            ' is redrawn before the output work starts.
            Me.Refresh() : Windows.Forms.Application.DoEvents()

            ' Index 1 is the POS printer, 2 the printer, 3 PDF and 5 e-mail; any other value, such
            ' as a cancelled dialog, does nothing except dispose the dialog.
            Select Case frmx.v_Selected_Index
                Case 1 '  POS PRINTER
                    StartOption_PRINT_POS()
                Case 2 '  PRINTER
                    StartOption_PRINT_A4()
                Case 3 '  PDF
                    StartOption_CREATE_PDF()
                Case 5 '  E MAIL
                    StartOption_EMAIL_SEND()
                Case Else

            End Select
            frmx.Dispose()
        Catch ex As Exception
            Dim tmpFRM As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            tmpFRM.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_POS()
        Try
            ' The POS print form gets the configured POS printer and the report total, then the
            ' report object and its print index before it is shown.
            Dim tmpFrmX As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Napojnice_Konobar.tot_TOTAL)
            tmpFrmX.SetPrintObjectAndIndex(varCurrentObj_Fin_Napojnice_Konobar, Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE_KONOBAR)
            tmpFrmX.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try
            Dim tmpFrmX As New frm_Pub_PRINT_A4
            tmpFrmX.StartPrint_A4_SetData(varCurrentObj_Fin_Napojnice_Konobar, Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE_KONOBAR)
            tmpFrmX.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_PDF()
        Try
            Dim myFILE_Name As String
            ' The file name starts with the two trimmed configuration values joined by an
            ' underscore, then a space; the report title and date part follow.
            myFILE_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            ' Daily reports add one dd.MM.yyyy date and range reports add start-end dates. For any
            ' other period type the name ends at the trailing space.
            If varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myFILE_Name &= str_Report_Title_FIN_NAPOJNICE_KONOBAR & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myFILE_Name &= str_Report_Title_FIN_NAPOJNICE_KONOBAR & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE_KONOBAR, myFILE_Name, varCurrentObj_Fin_Napojnice_Konobar)

        Catch ex As Exception
            ' Resets the cursor and repaints before the message box, so the form does not stay on
            ' a busy cursor while the error is shown.
            Me.Cursor = Cursors.Default : Me.Refresh() : Windows.Forms.Application.DoEvents()

            ' The user sees only the exception message; the full text, including the stack trace,
            ' goes to the log.
            Dim tmpFRM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmpFRM.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim myFILE_Name As String
            ' Built the same way as the PDF name, so the same period rules apply to the e-mail
            ' file name.
            myFILE_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            If varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myFILE_Name &= str_Report_Title_FIN_NAPOJNICE_KONOBAR & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myFILE_Name &= str_Report_Title_FIN_NAPOJNICE_KONOBAR & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE_KONOBAR, myFILE_Name, varCurrentObj_Fin_Napojnice_Konobar)

        Catch ex As Exception
            ' Unlike the PDF path, this does not reset the cursor before showing the message.
            Dim tmpFRM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmpFRM.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38277020" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
