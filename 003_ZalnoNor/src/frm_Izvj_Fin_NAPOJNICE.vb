''' <summary>
''' Shows one report object of type cls_izvj_Fin_NAPOJNICE as two text panes and two charts, and
''' passes that object on to printing, PDF and e-mail. SetData must run before the form loads,
''' because it stores the object and sizes the colour-offset arrays. On load, the form writes the
''' period caption, builds the summary text in rtxt and the grouped text in rtxt_details, binds both
''' charts and steps the chart label size. The detail pass records where each group header starts so
''' those spans can be recoloured once all text exists. Function keys and the bottom buttons lead to
''' the same handlers.
''' </summary>
Public Class frm_Izvj_Fin_NAPOJNICE
    ''' <summary>
    ''' Start offsets in rtxt_details of each group header line, filled by the detail pass and read
    ''' by DisplayResult_SET_SELECTION_COLOR; slots that are never written stay 0.
    ''' </summary>
    Dim pos_StartColor_Position() As Integer
    ''' <summary>
    ''' Lengths paired index by index with pos_StartColor_Position; every written slot gets
    ''' v_NR_TOTAL_LENGTH.
    ''' </summary>
    Dim pos_StartColor_Length() As Integer

    ''' <summary>
    ''' Colour span for a header line; it equals v_NR_HALF_LENGTH_AFTER plus v_NR_HALF_LENGTH_BEFORE
    ''' (23 + 12 = 35), the two column widths passed to the padding helpers.
    ''' </summary>
    Dim v_NR_TOTAL_LENGTH As Integer = 35
    Dim v_NR_HALF_LENGTH_AFTER As Integer = 23
    Dim v_NR_HALF_LENGTH_BEFORE As Integer = 12

    ''' <summary>
    ''' Current chart label font size, stepped through 9, 10, 11, 12, 14 by StartOption_GRAF_LABELS;
    ''' because load steps it once, the first visible size is 11.
    ''' </summary>
    Dim Cur_LabelSize As Integer = 10

    ''' <summary>
    ''' Set to PIE in DISPLAY_RESULT and copied into the report object by StartOption_PRINT so
    ''' output modules receive it.
    ''' </summary>
    Dim enum_ChartTypeDisplay As mod_CONSTANTS.Enum_ChartType

    'OBJEKTI
    Public varCurrentObj_Fin_Napojnice As cls_izvj_Fin_NAPOJNICE

    ''' <summary>
    ''' Applies skin styling first, then chooses the border from configuration, empties both text
    ''' panes so the append-only display methods start from nothing, and lays out the charts once by
    ''' calling the resize handler directly. Any exception is logged with its code instead of being
    ''' thrown to the caller.
    ''' </summary>
    Sub New()
        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'GUI-DISPLAY
            Call Display_GUI()

            If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            rtxt.Clear()
            rtxt_details.Clear()

            ' Called by hand because the panel's Resize event is not guaranteed to fire for the
            ' initial size; passing Nothing is fine since the handler ignores its arguments.
            Call Me.panel_graph_Resize(Nothing, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: captions read the period from the report object, DISPLAY_RESULT fills
    ''' text and charts, and the final call sets chart fonts; the charts must already exist when the
    ''' fonts are set.
    ''' </summary>
    Private Sub frm_Izvj_Fin_DETALJNO_NAPOJNICE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'SVI STATICNI USERCONTROL-I 
            Call SetAllStaticStrings()
            Call DISPLAY_RESULT()

            ' Steps Cur_LabelSize from 10 to 11 and applies it, so charts open with size 11
            ' labels.
            Call StartOption_GRAF_LABELS()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276001" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' F5 steps the label size, F7 opens the output chooser, F10 and F11 show shared calculator and
    ''' calendar dialogs, and Escape sets DialogResult to Cancel, which closes the form when it is
    ''' shown modally.
    ''' </summary>
    Private Sub frm_Izvj_Fin_DETALJNO_NAPOJNICE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.F5 Then
                Call StartOption_GRAF_LABELS()
            ElseIf e.KeyCode = Keys.F7 Then
                Call StartOption_PRINT()
            ElseIf e.KeyCode = Keys.F10 Then
                mod_STARTUP.memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                mod_STARTUP.memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the chart cannot plot its bound data; it replaces the chart with a centred
    ''' message in the headline colour, starting from Tahoma 18 and letting best-fit resize the
    ''' text.
    ''' </summary>
    Private Sub ultraChart_Konobari_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraChart_Konobari.InvalidDataReceived
        Try
            e.Text = mod_LANGUAGE.str_frmReportFin_Chart_Empty
            e.LabelStyle.FontColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same empty-data message as the other chart, with its own log code.
    ''' </summary>
    Private Sub ultraChart_Nacini_Placanja_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraChart_Nacini_Placanja.InvalidDataReceived
        Try
            e.Text = mod_LANGUAGE.str_frmReportFin_Chart_Empty
            e.LabelStyle.FontColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276004" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region " SET GUI/STATIC STRINGS "

    ''' <summary>
    ''' Fills labels from the language modules, and builds the period line from the report object's
    ''' period type: a single date for DNEVNO, a date range for PERIOD, and a range with hours and
    ''' minutes for VRIJEME. For any other type the label keeps its designer text.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_stat_9.Text = mod_LANGUAGE_NEW.str_PT_UKUPNO_NAPOJNICE

            'FORM SPECIFIC
            Me.Text = mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption
            lbl_main.Text = mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption

            'PERIOD
            If varCurrentObj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                lbl_period.Text = mod_LANGUAGE.str_PT_ZA_DAN & " " & varCurrentObj_Fin_Napojnice.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.PERIOD Then
                lbl_period.Text = mod_LANGUAGE.str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.VRIJEME Then
                lbl_period.Text = mod_LANGUAGE.str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & varCurrentObj_Fin_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
            End If

            'GLOBAL-BUTTONS
            btn_graf_labels.Text = mod_LANGUAGE.str_Btn_TEKST_GRAFA
            UltraButton_Tisak.Text = mod_LANGUAGE.str_Btn_ISPIS
            lab_F_options.Text = mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Foptions
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " DISPLAY RESULTS "

    ''' <summary>
    ''' Text panes are filled before the charts, and the detail pass colours its headers at its own
    ''' end, so this method only fixes the chart type.
    ''' </summary>
    Public Sub DISPLAY_RESULT()
        Try
            'MAIN
            Call Me.DisplayResult_FINANC_PO_NAPOJNICAMA_OSNOVNO()
            Call Me.DisplayResult_FINANC_PO_NAPOJNICAMA_DETAILS()

            'CHART
            enum_ChartTypeDisplay = mod_CONSTANTS.Enum_ChartType.PIE
            Call Me.SetChartType_AccordingToIndex()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276006" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region " CHART "

    ''' <summary>
    ''' Binds both charts to Promet_NAPOJNICE_PO_KONOBARIMA_DTable, using kn_name for labels and
    ''' TOTAL for values; the format strings show the amount grouped with two decimals, under the
    ''' item label on the pie and as a data label on the bar.
    ''' </summary>
    Public Sub SetChartType_AccordingToIndex()
        Try
            'PIE CHART
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_PIE(Me.ultraChart_Konobari, Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable, Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_BAR(Me.ultraChart_Nacini_Placanja, Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable, Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#End Region

#Region " PREDEFINED FUNCTIONS "

    ''' <summary>
    ''' Styles every label, text pane and button through the shared GUI module, then shows either
    ''' the on-screen button row or the F-key hint label depending on program type. Exactly one of
    ''' the two is visible in each case.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            'GLOBAL-COLORING/SHAPE FORM
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '1) LABELS
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_COUNT(Me.lbl_period)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_9)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ukupno)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)


            '2) RICHTEXBOX
            mod_GUI_MAIN.SET_GUI_FORMS_RICH_TEXTBOX(Me.rtxt)
            mod_GUI_MAIN.SET_GUI_FORMS_RICH_TEXTBOX(Me.rtxt_details)


            '5) BUTTONS

            'BOTTOM-BUTTONS
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_graf_labels)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            ' In PC mode the keyboard is expected, so the button panel is hidden and lab_F_options
            ' lists the keys; otherwise the reverse applies.
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                Me.btn_graf_labels.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.btn_graf_labels.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.Panel_Bottom_Buttons.Visible = True
                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel width into six equal slots with var_RazmakIzmedjuBotuna between them and
    ''' places the five buttons in slots 1 to 5, leaving slot 0 empty. For example, a width of 620
    ''' and a gap of 4 give (620 - 20) / 6 = 100, putting the buttons at x = 104, 208, 312, 416 and
    ''' 520.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim NR_VIS_BTNS As Integer = 6

            Dim var_WIDTH As Integer = Me.Panel_Bottom_Buttons.Width
            Dim var_HEIGHT As Integer = Me.Panel_Bottom_Buttons.Height

            ' CInt rounds the quotient to the nearest integer, halves going to even, so the slots
            ' may not add up to the full width; the Cancel width is corrected below.
            Dim var_WIDTH_BUTTON As Integer = CInt((var_WIDTH - (NR_VIS_BTNS - 1) * var_RazmakIzmedjuBotuna) / NR_VIS_BTNS)
            Me.btn_graf_labels.Width = var_WIDTH_BUTTON
            Me.UltraButton_down.Width = var_WIDTH_BUTTON
            Me.UltraButton_up.Width = var_WIDTH_BUTTON
            Me.UltraButton_Tisak.Width = var_WIDTH_BUTTON
            Me.UltraButton_Cancel.Width = var_WIDTH_BUTTON

            Me.btn_graf_labels.Location = New Point(var_WIDTH_BUTTON + var_RazmakIzmedjuBotuna, Me.btn_graf_labels.Location.Y)
            Me.UltraButton_down.Location = New Point(2 * var_WIDTH_BUTTON + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_down.Location.Y)
            Me.UltraButton_up.Location = New Point(3 * var_WIDTH_BUTTON + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_up.Location.Y)
            Me.UltraButton_Tisak.Location = New Point(4 * var_WIDTH_BUTTON + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(5 * var_WIDTH_BUTTON + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' Stretches Cancel to the right edge so rounding leaves no gap; in the 620 example it
            ' stays 620 - 520 = 100.
            Me.UltraButton_Cancel.Width = var_WIDTH - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the two charts in panel_graph, each half the height minus 2 pixels. For a height of
    ''' 400, each chart is 198 tall, the second starts at y = 200, and a 2-pixel strip is left below
    ''' each.
    ''' </summary>
    Private Sub panel_graph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_graph.Resize
        Try
            Me.ultraChart_Konobari.Width = Me.panel_graph.Width
            Me.ultraChart_Konobari.Height = CInt((Me.panel_graph.Height / 2) - 2)
            Me.ultraChart_Konobari.Location = New Point(0, 0)

            Me.ultraChart_Nacini_Placanja.Width = Me.panel_graph.Width
            Me.ultraChart_Nacini_Placanja.Height = CInt((Me.panel_graph.Height / 2) - 2)
            Me.ultraChart_Nacini_Placanja.Location = New Point(0, CInt((Me.panel_graph.Height / 2)))

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the report object, sizes the colour arrays and shows the grand total. Call it after
    ''' construction and before the form is shown.
    ''' </summary>
    Public Sub SetData(ByVal IN_OBJ As cls_izvj_Fin_NAPOJNICE)
        Try
            varCurrentObj_Fin_Napojnice = IN_OBJ


            ' The RAW table's row count sets the array size; the detail pass writes one slot per
            ' DataSet table, so that pass needs this count to be at least the table count.
            Dim y As Integer = varCurrentObj_Fin_Napojnice.Promet_PO_KONOBARIMA_NAPOJNICE_RAW_DTable.Rows.Count

            ' ReDim with an upper bound of y gives y + 1 elements, indices 0 through y.
            ReDim pos_StartColor_Position(y)
            ReDim pos_StartColor_Length(y)

            ' The custom format groups thousands and always shows two decimals using the current
            ' culture's separators, so 1234.5 becomes 1,234.50 under an English culture.
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276011" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Next free slot in the colour arrays; it is a form field, so it keeps counting across calls
    ''' and is never reset here.
    ''' </summary>
    Dim curColorPos As Integer

    ''' <summary>
    ''' Appends three sections to rtxt: totals per kn_name, per np_name, and per sypl_name_long.
    ''' Each section has two caption lines, then one line per row with the name padded to 23 and the
    ''' amount to 12. Because it only appends, a second call would duplicate the text, so the
    ''' constructor's Clear is what starts it empty.
    ''' </summary>
    Public Sub DisplayResult_FINANC_PO_NAPOJNICAMA_OSNOVNO()
        Try
            'TEXT KONOBARI
            Me.rtxt.Text &= mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption_NAPOJNICE
            Me.rtxt.Text &= vbNewLine

            Me.rtxt.Text &= mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption_PROMET_PO_KONOBARIMA
            Me.rtxt.Text &= vbNewLine


            'PO KONOBARIMA
            If varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count <> 0 Then

                Me.rtxt.Text &= vbNewLine
                Dim var_Count As Integer = Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count
                Dim tmpNr_Total As Double

                Dim i As Integer
                For i = 0 To var_Count - 1
                    ' CDbl throws on a DBNull TOTAL; the Catch then shows the error box, and later
                    ' sections are skipped because the whole method shares one Try.
                    tmpNr_Total = CDbl(Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows(i).Item("TOTAL"))

                    ' The name goes through the DB-to-app text conversion before padding, and the
                    ' width is passed as a string through CStr.
                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows(i).Item("kn_name")), CStr(v_NR_HALF_LENGTH_AFTER))
                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(tmpNr_Total.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH_BEFORE))

                    Me.rtxt.Text &= vbNewLine
                Next i
            End If

            '-------------------------------------------------------------------------------------------------------------------------------------------

            Me.rtxt.Text &= vbNewLine
            Me.rtxt.Text &= vbNewLine

            Me.rtxt.Text &= mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption_NAPOJNICE
            Me.rtxt.Text &= vbNewLine
            'TEXT NACINI PLACANJA
            Me.rtxt.Text &= mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO
            Me.rtxt.Text &= vbNewLine

            'PO VRSTAMA PLACANJA 
            If varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count <> 0 Then
                Me.rtxt.Text &= vbNewLine
                Dim var_Count As Integer = Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count
                Dim tmpNr_Total As Double

                Dim i As Integer
                For i = 0 To var_Count - 1
                    tmpNr_Total = CDbl(Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(i).Item("TOTAL"))

                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(i).Item("np_name")), CStr(v_NR_HALF_LENGTH_AFTER))
                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(tmpNr_Total.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH_BEFORE))

                    Me.rtxt.Text &= vbNewLine
                Next i
                ' The second and third sections add a closing blank line after their rows; the
                ' first relies on the two blank lines that follow it.
                Me.rtxt.Text &= vbNewLine
            End If


            '-------------------------------------------------------------------------------------------------------------------------------------------

            Me.rtxt.Text &= vbNewLine


            Me.rtxt.Text &= mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption_NAPOJNICE
            Me.rtxt.Text &= vbNewLine

            Me.rtxt.Text &= mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            Me.rtxt.Text &= vbNewLine

            'PO VRSTAMA PLACANJA  SYS
            If varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count <> 0 Then
                Me.rtxt.Text &= vbNewLine
                Dim var_Count As Integer = Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count
                Dim tmpNr_Total As Double

                Dim i As Integer
                For i = 0 To var_Count - 1
                    tmpNr_Total = CDbl(Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(i).Item("TOTAL"))

                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(i).Item("sypl_name_long")), CStr(v_NR_HALF_LENGTH_AFTER))
                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(tmpNr_Total.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH_BEFORE))

                    Me.rtxt.Text &= vbNewLine
                Next i
                Me.rtxt.Text &= vbNewLine
            End If

        Catch ex As Exception
            ' Shows the full exception text, including the stack trace, in a modal box before
            ' logging, so the user sees the failure while the form still opens.
            Dim formMsg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            formMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one block per DataTable in Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet. Each
    ''' block has a header built from the table's TableName and Namespace, then one line per row
    ''' with sypl_name_long and TOTAL, then a blank line. Headers are recorded for colouring, which
    ''' runs last.
    ''' </summary>
    Public Sub DisplayResult_FINANC_PO_NAPOJNICAMA_DETAILS()
        Try
            'TEXT NACINI PLACANJA
            Me.rtxt_details.Text &= mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption_NAPOJNICE
            Me.rtxt_details.Text &= vbNewLine

            Me.rtxt_details.Text &= mod_LANGUAGE_NEW.str_frmReportFinNapojnice_Caption_PROMET_PO_KONOBARIMA_PLACANJA
            Me.rtxt_details.Text &= vbNewLine


            'PO KONOBARIMA I NACINIMA PLACANJA
            Me.rtxt_details.Text &= vbNewLine
            Dim var_CountIzvj_Table As Integer = Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Count
            Dim var_kn_name As String
            Dim var_kn_emplid As String

            Dim var_Count As Integer
            Dim tmpNr_Total As Double

            Dim i As Integer
            Dim j As Integer
            For i = 0 To var_CountIzvj_Table - 1
                ' The group label is stored in the DataTable's TableName and the second header
                ' column in its Namespace, so whoever builds the DataSet must fill both.
                var_kn_name = varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Item(i).TableName
                var_kn_emplid = varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Item(i).Namespace

                'SET ULTRACOLOR POSITION
                pos_StartColor_Position(curColorPos) = rtxt_details.Text.Length
                pos_StartColor_Length(curColorPos) = v_NR_TOTAL_LENGTH
                curColorPos += 1
                Me.rtxt_details.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(var_kn_name, CStr(v_NR_HALF_LENGTH_AFTER))
                Me.rtxt_details.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(var_kn_emplid, CStr(v_NR_HALF_LENGTH_BEFORE))
                Me.rtxt_details.Text &= vbNewLine

                var_Count = Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Item(i).Rows.Count
                For j = 0 To var_Count - 1
                    tmpNr_Total = CDbl(Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Item(i).Rows(j).Item("TOTAL"))

                    Me.rtxt_details.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.varCurrentObj_Fin_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Item(i).Rows(j).Item("sypl_name_long")), CStr(v_NR_HALF_LENGTH_AFTER))
                    Me.rtxt_details.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(tmpNr_Total.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH_BEFORE))

                    Me.rtxt_details.Text &= vbNewLine
                Next j
                ' Blank line separating this block from the next header.
                Me.rtxt_details.Text &= vbNewLine
            Next i


            'SETOVANJE BOJA NA SELECTED
            Call DisplayResult_SET_SELECTION_COLOR()
        Catch ex As Exception
            Dim formMsg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            formMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects each recorded span and gives it the skin's selected text colour, then collapses the
    ''' selection to the start so nothing appears highlighted.
    ''' </summary>
    Public Sub DisplayResult_SET_SELECTION_COLOR()
        Try
            Dim i As Integer
            For i = 0 To pos_StartColor_Position.Length - 1
                ' The inner Try swallows a bad offset or length for one entry so the remaining
                ' headers are still coloured; unused slots select zero characters at position 0.
                Try
                    Me.rtxt_details.SelectionStart = pos_StartColor_Position(i)
                    Me.rtxt_details.SelectionLength = pos_StartColor_Length(i)
                    Me.rtxt_details.SelectionColor = ObjSkin_FORMS.RText_ForeColor_Selected
                Catch ex As Exception

                End Try
            Next i

            Me.rtxt_details.SelectionStart = 0
            Me.rtxt_details.SelectionLength = 0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " START OPTIONS "


    ''' <summary>
    ''' One handler for all five buttons, routed by the control's Name string; if a button is
    ''' renamed it matches no Case and the click does nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_down.Click, btn_graf_labels.Click, UltraButton_up.Click, UltraButton_Tisak.Click
        Try
            Dim tmpButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case tmpButton.Name
                Case "UltraButton_up"
                    ' Sends a simulated arrow key through the shared Win API module, so it acts on
                    ' whichever control has focus, typically scrolling a text pane.
                    Call mod_WIN_API.Keyboard_SimulateClick("Arrow_up")

                Case "UltraButton_down"
                    Call mod_WIN_API.Keyboard_SimulateClick("Arrow_down")

                Case "btn_graf_labels"
                    Call StartOption_GRAF_LABELS()

                Case "UltraButton_Tisak"
                    Call StartOption_PRINT()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Steps the size 9 to 10, 11, 12, 14 and back to 9; any other value stays as it is. It then
    ''' applies the size to pie and Y-axis labels, and the size plus 2 to X-axis labels, on both
    ''' charts.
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

            Me.ultraChart_Konobari.PieChart.Labels.Font = New Font("Tahoma", Cur_LabelSize)
            Me.ultraChart_Konobari.Axis.X.Labels.Font = New Font("Tahoma", Cur_LabelSize + 2)
            Me.ultraChart_Konobari.Axis.Y.Labels.Font = New Font("Tahoma", Cur_LabelSize)

            Me.ultraChart_Nacini_Placanja.PieChart.Labels.Font = New Font("Tahoma", Cur_LabelSize)
            Me.ultraChart_Nacini_Placanja.Axis.X.Labels.Font = New Font("Tahoma", Cur_LabelSize + 2)
            Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.Font = New Font("Tahoma", Cur_LabelSize)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the chart type on the report object, then opens the output chooser with Excel disabled
    ''' and runs the chosen route: 1 POS printer, 2 A4, 3 PDF, 5 e-mail. Any other index, including
    ''' closing the chooser, does nothing.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try
            varCurrentObj_Fin_Napojnice.CurGrafDisplayType = enum_ChartTypeDisplay

            Dim print_Screen As New frm_Pub_PRINT_SELECT
            print_Screen.btn_print_excel.Enabled = False
            print_Screen.ShowDialog()

            ' Repaints the form and pumps messages so the area behind the closed chooser is
            ' redrawn before a possibly long output step starts.
            Me.Refresh()
            Application.DoEvents()

            Select Case print_Screen.v_Selected_Index
                Case 1
                    'fronta
                    Call StartOption_PRINT_POS()
                Case 2
                    'A4
                    Call StartOption_PRINT_A4()
                Case 3
                    'PDF
                    Call StartOption_CREATE_PDF()
                Case 5
                    'EMAIL
                    Call StartOption_EMAIL_SEND()
            End Select
        Catch ex As Exception
            Dim formMsg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            formMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The POS print form gets the configured POS printer and the grand total in its constructor,
    ''' then the report object and print index before it is shown modally.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try
            Dim print_Screen_POS As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, Me.varCurrentObj_Fin_Napojnice.tot_TOTAL)
            print_Screen_POS.SetPrintObjectAndIndex(Me.varCurrentObj_Fin_Napojnice, Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE)
            print_Screen_POS.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the report object and print index to the A4 print form and shows it modally.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            Dim frmPrint_A4 As New frm_Pub_PRINT_A4
            frmPrint_A4.StartPrint_A4_SetData(Me.varCurrentObj_Fin_Napojnice, Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE)
            frmPrint_A4.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The file name is PoslProstor and NapUredaj, both trimmed and joined by an underscore, then a
    ''' space, the report title and the date. For DNEVNO the date is one day in dd.MM.yyyy form, and
    ''' for PERIOD it is start-end. Any other period type, such as VRIJEME, adds no title and leaves
    ''' the trailing space.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try
            Dim pdfNameFILE As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            If varCurrentObj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                pdfNameFILE &= mod_LANGUAGE_NEW.str_Report_Title_FIN_NAPOJNICE & " " & varCurrentObj_Fin_Napojnice.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.PERIOD Then
                pdfNameFILE &= mod_LANGUAGE_NEW.str_Report_Title_FIN_NAPOJNICE & " " & varCurrentObj_Fin_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE, pdfNameFILE, varCurrentObj_Fin_Napojnice)

        Catch ex As Exception
            ' Puts the cursor back to the default and repaints before showing only ex.Message, in
            ' case the PDF module changed the cursor before it failed.
            Me.Cursor = Windows.Forms.Cursors.Default
            Me.Refresh()
            Application.DoEvents()
            Dim formMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            formMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same name as StartOption_CREATE_PDF and passes it, with the report object and
    ''' print index, to the e-mail module; a failure shows ex.Message and is logged.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim pdfNameFILE As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

            If varCurrentObj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                pdfNameFILE &= mod_LANGUAGE_NEW.str_Report_Title_FIN_NAPOJNICE & " " & varCurrentObj_Fin_Napojnice.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Napojnice.enum_PeriodType = mod_CONSTANTS.Enum_Period_Type.PERIOD Then
                pdfNameFILE &= mod_LANGUAGE_NEW.str_Report_Title_FIN_NAPOJNICE & " " & varCurrentObj_Fin_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            mod_PRINT_EMAIL.mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE, pdfNameFILE, varCurrentObj_Fin_Napojnice)

        Catch ex As Exception
            Dim formMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            formMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38276010" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
