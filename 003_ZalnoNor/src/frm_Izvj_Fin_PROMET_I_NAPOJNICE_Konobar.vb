''' <summary>
''' Shows one report object's turnover and tip figures as a name label, a total, a text breakdown
''' and two charts, and routes function keys and on-screen buttons to shared actions. SetData must
''' store the report object before the form is shown, because the Load handler reads it to fill the
''' period label, the text box and both charts. The constructor only styles the controls, picks the
''' border and sizes the charts, so it works without data. Both breakdowns come from two tables on
''' the report object, each read through its np_name and TOTAL columns. Failures are caught in every
''' method and logged with a numeric code instead of being rethrown.
''' </summary>
Public Class frm_Izvj_Fin_PROMET_I_NAPOJNICE_Konobar

    Private v_NR_TOTAL_LENGTH As Integer = 35
    ''' <summary>
    ''' Width for the name column in the text breakdown; names are padded after the text to this
    ''' length.
    ''' </summary>
    Private v_NR_HALF_LENGTH_AFTER As Integer = 23
    ''' <summary>
    ''' Width for the amount column; amounts are padded before the text so they line up on the
    ''' right, and 23 + 12 gives the 35 held in v_NR_TOTAL_LENGTH.
    ''' </summary>
    Private v_NR_HALF_LENGTH_BEFORE As Integer = 12
    ''' <summary>
    ''' Starting chart label size; StartOption_GRAF_LABELS steps through 9, 10, 11, 12, 14 and back
    ''' to 9, so the first press from 14 gives 9, and a value outside that list would never change.
    ''' </summary>
    Private Cur_LabelSize As Integer = 14

    Dim enum_ChartTypeDisplay As Enum_ChartType

    ''' <summary>
    ''' Set only by SetData; SetAllStaticStrings, DISPLAY_RESULT and StartOption_PRINT_POS all read
    ''' it, and if it is still Nothing they fail, log the error and leave their controls unfilled.
    ''' </summary>
    Public varCurrentObj_Fin_Napojnice_Konobar As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE

#Region " LOAD "

    ''' <summary>
    ''' The resize handler is called directly here with Nothing arguments so both charts are sized
    ''' to the panel before any Resize event arrives; the handler ignores its arguments.
    ''' </summary>
    Public Sub New()
        Try


            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            'GUI
            Display_GUI()

            ' A true toolbar setting gives the form a fixed single border; otherwise it is shown
            ' with no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            ' The detail text is built later with repeated appends, so it must start empty here,
            ' or the breakdown would follow whatever text the designer left in the box.
            rtxt_details.Clear()

            panel_graph_Resize(Nothing, Nothing)


            ' Add any initialization after the InitializeComponent() call.

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565900" & vbNewLine & ex.ToString)
        End Try
        
    End Sub

    ''' <summary>
    ''' Captions and the period label are set first, then the text and charts are built; both steps
    ''' read the report object, so SetData must already have run.
    ''' </summary>
    Private Sub frm_Fin_PROMET_I_NAPOJNICE_Konobar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'SET STATIC STRINGS
            SetAllStaticStrings()

            ' ******************************************
            'DISPLAY RESULT
            ' ******************************************
            DISPLAY_RESULT()


        Catch ex As Exception
            mod_log_ErrorFileWrite("44565901" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " KEY EVENTS "

    ''' <summary>
    ''' F5 and F7 call the same methods as the graph-label and print buttons, so keyboard and touch
    ''' use behave alike; Esc sets DialogResult to Cancel, which closes the form when it is shown
    ''' modally.
    ''' </summary>
    Private Sub frm_Fin_PROMET_I_NAPOJNICE_Konobar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            '******************************************************************************************************
            'KEYS FOR ALL REPORTS
            '******************************************************************************************************
            '*** FUNCTION KEYS *************************************************************************
            'F5 - Tekst grafa
            'F7 - PRINTER
            'F10 - Kalkulator
            'F11 - Kalendar
            '******************************************************************************************************
            If e.KeyCode = Keys.F5 Then
                '*************************************************************************************
                'GRAF LABELS TEXT
                '**************************************************************************************
                Call StartOption_GRAF_LABELS()
            ElseIf e.KeyCode = Keys.F7 Then
                '*************************************************************************************
                'Printer
                '**************************************************************************************
                Call StartOption_PRINT_POS()
            ElseIf e.KeyCode = Keys.F10 Then
                '*************************************************************************************
                'KALKULATOR
                '*************************************************************************************
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                '*************************************************************************************
                'KALENDAR
                '*************************************************************************************
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                '*************************************************************************************
                'ESC - EXIT
                '*************************************************************************************
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565902" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " INVALID DATA "

    ''' <summary>
    ''' Raised by the chart when its bound data cannot be drawn; instead of the chart's default
    ''' message the shared empty-chart string is centred in the headline colour, starting at Tahoma
    ''' 18 and allowed to shrink to fit.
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
            mod_log_ErrorFileWrite("44565903" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same empty-data display as the upper chart, so both halves of the panel look alike when a
    ''' table gives nothing to draw.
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
            mod_log_ErrorFileWrite("44565904" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " SET STATIC STRINGS "

    ''' <summary>
    ''' Fills the captions and the period label; the period format depends on the report's period
    ''' type, and a type not tested here leaves lbl_period with its designer text.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try
            'STRINGS
            lbl_stat_2.Text = str_PT_UKUPNO_PROMET_I_NAPOJNICE
            Me.Text = str_frmReportFin_Promet_I_Napojnice_Konobar_Caption
            lbl_main.Text = str_frmReportFin_Promet_I_Napojnice_Konobar_Caption
            'PERIOD
            If varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' A daily report shows only SelectedDay as dd.MM.yyyy, while the two range types
                ' use SelectedDay_Start and SelectedDay_End instead.
                lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.PERIOD Then
                lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice_Konobar.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                ' The time-range type adds HH:mm to both ends, so a range inside one day still
                ' shows its start and end hours.
                lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Napojnice_Konobar.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
            End If
            btn_graf_labels.Text = str_Btn_TEKST_GRAFA
            UltraButton_Tisak.Text = str_Btn_ISPIS
            lab_F_options.Text = str_frmReportFinNapojnice_Foptions

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565905" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " DISPLAY RESULT "

    ''' <summary>
    ''' The text breakdown runs before the charts; it has its own error handler, so a failure there
    ''' still lets both charts be set up.
    ''' </summary>
    Public Sub DISPLAY_RESULT()

        Try
            'DISPLAY CURRENT OBJECT AND DATA TO GUI
            DisplayResult_FINANC_PO_NAPOJNICAMA_DETAILS()

            ' Set to PIE before the charts are set up, although SetChartType_AccordingToIndex sets
            ' up both charts whatever this value is.
            enum_ChartTypeDisplay = Enum_ChartType.PIE
            SetChartType_AccordingToIndex()

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565906" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the upper chart as a pie to the OSNOVNO table and the lower chart as a bar to the SYS
    ''' table; both use np_name as the label column and TOTAL as the value.
    ''' </summary>
    Public Sub SetChartType_AccordingToIndex()

        Try

            'SET CHART DATA SOURCE AND LABELS FORMAT
            SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Konobari, _
                                         varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable, _
                                         varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.DefaultView, _
                                         "np_name", _
                                         "TOTAL", _
                                         "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")


            ' The bar chart takes its series label and its data-value format as separate
            ' arguments, with the same two-decimal number pattern as the pie.
            SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Nacini_Placanja, _
                                         varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable, _
                                         varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.DefaultView, _
                                         "np_name", _
                                         "TOTAL", _
                                         "<SERIES_LABEL>", _
                                         "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565907" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " GUI "

    ''' <summary>
    ''' Applies the skin to the form and its controls, then shows either the on-screen buttons or
    ''' the function-key hint, never both.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'STATIC
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)

            'MAIN
            SET_GUI_FORMS_LABEL_MAIN(lbl_konobar)
            SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_RICH_TEXTBOX(rtxt_details)

            'BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_labels)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' The PC program type hides all five buttons and their bottom panel and shows the
            ' F-key hint label instead; any other type does the reverse.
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
            mod_log_ErrorFileWrite("44565908" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the bottom buttons as six equal slots with a fixed gap between them; only five
    ''' buttons exist, and slot 0 stays empty because the first button is placed at slot 1.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim nr_Buttons As Integer = 6
            Dim int_tot_Panel_width As Integer = Panel_Bottom_Buttons.Width
            Dim int_tot_Panel_Height As Integer = Panel_Bottom_Buttons.Height
            ' For example, with a panel 620 wide and a gap of 10, the width is (620 - 50) / 6 =
            ' 95, which puts the buttons at x = 105, 210, 315, 420 and 525.
            Dim button_width As Integer = CInt((int_tot_Panel_width - ((nr_Buttons - 1) * var_RazmakIzmedjuBotuna)) / nr_Buttons)

            btn_graf_labels.Width = button_width
            UltraButton_down.Width = button_width
            UltraButton_up.Width = button_width
            UltraButton_Tisak.Width = button_width
            UltraButton_Cancel.Width = button_width

            'locations
            btn_graf_labels.Location = New Point(button_width + var_RazmakIzmedjuBotuna, btn_graf_labels.Location.Y)
            UltraButton_down.Location = New Point((2 * button_width) + (2 * var_RazmakIzmedjuBotuna), UltraButton_down.Location.Y)
            UltraButton_up.Location = New Point((3 * button_width) + (3 * var_RazmakIzmedjuBotuna), UltraButton_up.Location.Y)
            UltraButton_Tisak.Location = New Point((4 * button_width) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point((5 * button_width) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)

            ' CInt rounds the computed slot width, so the Cancel button is stretched to the
            ' panel's right edge to take up any remainder; in the 620 example it stays 95 wide.
            UltraButton_Cancel.Width = int_tot_Panel_width - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565909" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the graph panel into two stacked charts, each half the height less 2 pixels; a panel
    ''' 400 high gives two charts 198 high, the lower one starting at y = 200.
    ''' </summary>
    Private Sub panel_graph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_graph.Resize
        Try
            ultraChart_Konobari.Width = panel_graph.Width
            ultraChart_Konobari.Height = CInt(panel_graph.Height / 2 - 2)
            ultraChart_Konobari.Location = New System.Drawing.Point(0, 0)

            ultraChart_Nacini_Placanja.Width = panel_graph.Width
            ultraChart_Nacini_Placanja.Height = CInt(panel_graph.Height / 2 - 2)
            ultraChart_Nacini_Placanja.Location = New System.Drawing.Point(0, CInt(panel_graph.Height / 2))

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565910" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " SET DATA "

    ''' <summary>
    ''' Stores the report object and fills the name and total labels; it has to be called before the
    ''' form is shown, because Load and the print action depend on the stored object.
    ''' </summary>
    Public Sub SetData(ByVal IN_OBJ As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE)
        Try

            varCurrentObj_Fin_Napojnice_Konobar = IN_OBJ


            'LABELS
            lbl_konobar.Text = IN_OBJ.KONOBAR_NAME
            ' The total uses the same two-decimal pattern with group separators as the text
            ' breakdown, for example 1234.5 shows as 1,234.50 with the current culture's
            ' separators.
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565911" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " DISPLAY RESULT "

    ''' <summary>
    ''' Builds the text breakdown in two sections, OSNOVNO rows and then SYS rows, each under its
    ''' own caption; text is only appended, so a second call would repeat everything below the first
    ''' output.
    ''' </summary>
    Public Sub DisplayResult_FINANC_PO_NAPOJNICAMA_DETAILS()

        Try

            '************************************************************************************************
            'FINANCIJSKI IZVJESTAJ PO NAPOJNICAMA
            '************************************************************************************************

            Dim ii As Integer
            Dim nr_ZAPISA As Integer
            Dim IN_DOUBLE_VALUE As Double

            'NASLOV
            rtxt_details.Text &= str_frmReportFin_Caption_NAPOJNICE_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO
            rtxt_details.Text &= vbNewLine
            rtxt_details.Text &= vbNewLine


            'DETAILI NAPOJNICE
            nr_ZAPISA = varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count
            ' An empty table leaves only the caption and its blank lines, and the loop body never
            ' runs.
            For ii = 0 To nr_ZAPISA - 1

                ' TOTAL is converted implicitly to Double; a value that cannot convert, such as a
                ' null from the database, throws and ends the whole breakdown at this row.
                IN_DOUBLE_VALUE = varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(ii).Item("TOTAL")

                ' The name goes through the DB-to-app text conversion and is then padded after the
                ' text to 23 characters, so that the amount added next starts in the same column
                ' on every row.
                rtxt_details.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT((varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(ii).Item("np_name"))), v_NR_HALF_LENGTH_AFTER)
                rtxt_details.Text &= mod_text_format_Add_SPACES_BEFORE(IN_DOUBLE_VALUE.ToString("####,##0.00"), v_NR_HALF_LENGTH_BEFORE)

                rtxt_details.Text &= vbNewLine
            Next

            ' Two blank lines separate the first section from the second caption.
            rtxt_details.Text &= vbNewLine
            rtxt_details.Text &= vbNewLine


            'NASLOV
            rtxt_details.Text &= str_frmReportFin_Caption_NAPOJNICE_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            rtxt_details.Text &= vbNewLine
            rtxt_details.Text &= vbNewLine

            'DETAILI NAPOJNICE
            nr_ZAPISA = varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count
            For ii = 0 To nr_ZAPISA - 1

                IN_DOUBLE_VALUE = varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(ii).Item("TOTAL")

                rtxt_details.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT((varCurrentObj_Fin_Napojnice_Konobar.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(ii).Item("np_name"))), v_NR_HALF_LENGTH_AFTER)
                rtxt_details.Text &= mod_text_format_Add_SPACES_BEFORE(IN_DOUBLE_VALUE.ToString("####,##0.00"), v_NR_HALF_LENGTH_BEFORE)

                rtxt_details.Text &= vbNewLine
            Next

        Catch ex As Exception
            ' Unlike the other handlers, a failure here is also shown to the user as an error box
            ' with the exception text before it is logged; whatever text was already appended
            ' stays in the box.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("44565912" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " BUTTONS "

    ''' <summary>
    ''' One handler serves all five buttons and chooses the action by the sender's Name string, so
    ''' renaming a button in the designer makes its click do nothing without any error.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btn_graf_labels.Click, _
                                            UltraButton_Tisak.Click, _
                                            UltraButton_Cancel.Click, _
                                            UltraButton_up.Click, _
                                            UltraButton_down.Click
        Try

            ' The sender is assumed to be an UltraButton; the handler is wired only to UltraButton
            ' clicks, so the conversion holds for every event it receives.
            Dim btnx As Infragistics.Win.Misc.UltraButton = sender


            Select Case btnx.Name

                ' The up and down buttons send simulated arrow-key presses through
                ' Keyboard_SimulateClick rather than acting on a control directly.
                Case "UltraButton_up"
                    Keyboard_SimulateClick("Arrow_up")


                Case "UltraButton_down"
                    Keyboard_SimulateClick("Arrow_down")


                Case "btn_graf_labels"
                    Call StartOption_GRAF_LABELS()


                Case "UltraButton_Tisak"
                    Call StartOption_PRINT_POS()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch esx As Exception
            mod_log_ErrorFileWrite("44565913" & vbNewLine & esx.ToString)
        End Try
    End Sub

#End Region

#Region " F OPTIONS "

    ''' <summary>
    ''' Advances the label size one step and applies it to both charts; the X-axis labels are always
    ''' two points larger, for example size 11 gives 13-point X-axis labels.
    ''' </summary>
    Public Sub StartOption_GRAF_LABELS()

        Try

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

            ' Pie label and both axis fonts are set on both charts, whether each chart is
            ' currently drawn as a pie or as a bar.
            ultraChart_Konobari.PieChart.Labels.Font = New Font("Tahoma", Cur_LabelSize)
            ultraChart_Konobari.Axis.X.Labels.Font = New Font("Tahoma", Cur_LabelSize + 2)
            ultraChart_Konobari.Axis.Y.Labels.Font = New Font("Tahoma", Cur_LabelSize)

            ultraChart_Nacini_Placanja.PieChart.Labels.Font = New Font("Tahoma", Cur_LabelSize)
            ultraChart_Nacini_Placanja.Axis.X.Labels.Font = New Font("Tahoma", Cur_LabelSize + 2)
            ultraChart_Nacini_Placanja.Axis.Y.Labels.Font = New Font("Tahoma", Cur_LabelSize)

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565914" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the print dialog with the configured POS printer and the report total, passes it the
    ''' report object and the print index for this report, and disposes the dialog once it closes.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try

            Dim frm_X As frm_Pub_PRINT_POS

            'PRINT
            frm_X = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Napojnice_Konobar.tot_TOTAL)
            frm_X.SetPrintObjectAndIndex(varCurrentObj_Fin_Napojnice_Konobar, Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO_KONOBAR)
            frm_X.ShowDialog()
            ' The dialog is shown modally, so it is disposed only after the user has finished with
            ' it.
            frm_X.Dispose()

        Catch ex As Exception
            mod_log_ErrorFileWrite("44565915" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
