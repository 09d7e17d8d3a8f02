''' <summary>
''' Shows a financial report for a period, taken from one cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA
''' object, as a fixed-width text report in rtxt and as a chart of the DETAILS table. The caller
''' must pass that object to SetData_FINANC_PO_VRSTAMA_PLACANJA before the form loads, because Load
''' reads it to build the period label, the text and the chart. The constructor styles the controls
''' and empties rtxt. Load then fills the captions, appends every report section and draws a pie
''' chart. Buttons and function keys share state through enum_ChartTypeDisplay and Cur_LabelSize to
''' switch the chart type, cycle label font sizes, print, export to PDF or close, and every handler
''' logs its own numeric error code.
''' </summary>
Public Class Frm_Custom_Belnerio_IZVJESTAJ_FIN_BEZ_CIGARETA

    Dim pos_StartColor_Position() As Integer
    Dim pos_StartColor_Length() As Integer

    ''' <summary>
    ''' Column widths for the text report. A name and amount line uses 20+20, and the second line of
    ''' a tax entry uses 14+13+13, so both add up to v_NR_TOTAL_LENGTH (40), the length of the
    ''' separator lines.
    ''' </summary>
    Dim v_NR_TOTAL_LENGTH As Integer = 40
    Dim v_NR_HALF_LENGTH As Integer = 20
    Dim v_NR_COL3_1_LENGTH As Integer = 14
    Dim v_NR_COL3_2_LENGTH As Integer = 13
    Dim v_NR_COL3_3_LENGTH As Integer = 13
    ''' <summary>
    ''' Starting chart label font size, and a member of the 9, 10, 11, 12, 14 cycle in
    ''' StartOption_GRAF_LABELS. A value outside that set is never advanced.
    ''' </summary>
    Dim Cur_LabelSize As Integer = 14

    ''' <summary>
    ''' Set to PIE on every load and flipped between PIE and BARCHART by StartOption_GRAF_TYPE;
    ''' SetChartType_AccordingToIndex reads it to pick the chart.
    ''' </summary>
    Dim enum_ChartTypeDisplay As mod_CONSTANTS.Enum_ChartType
    ''' <summary>
    ''' Report source shared by the text builder, the chart, printing and PDF export. If it is still
    ''' Nothing at Load, SetAllStaticStrings fails and only its error is logged.
    ''' </summary>
    Public varCurrentObj_Fin_Po_Vrstama_Placanja As cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA

    ''' <summary>
    ''' Applies skin styling and the border style before any data exists, so it needs no report
    ''' object.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        Try

            InitializeComponent()
            Display_GUI()

            'FORM_CAPTION 
            If (varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True) Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


            ' All report output is appended with &=, so the box must start empty or the sections
            ' would follow earlier text.
            rtxt.Clear()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475000" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "form Properties"
    ''' <summary>
    ''' Order matters: the captions and period label come first, then the report text and the chart.
    ''' All of them read varCurrentObj_Fin_Po_Vrstama_Placanja.
    ''' </summary>
    Private Sub frm_Izvjesca_Fin_ResultText_Detaljno_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            SetAllStaticStrings()
            DISPLAY_RESULT_BASED_ON_SET_VALUES()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The keys map to the same actions as the bottom buttons: F3 chart type, F5 label size, Escape
    ''' close. F10 and F11 open shared calculator and calendar dialogs modally.
    ''' </summary>
    Private Sub frm_Izvjesca_Fin_ResultText_Detaljno_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            If (e.KeyCode = Windows.Forms.Keys.F3) Then
                StartOption_GRAF_TYPE()
            ElseIf (e.KeyCode = Windows.Forms.Keys.F5) Then
                StartOption_GRAF_LABELS()
            ElseIf (e.KeyCode = Windows.Forms.Keys.F10) Then
                memFrm_Calculator.ShowDialog()
            ElseIf (e.KeyCode = Windows.Forms.Keys.F11) Then
                memFrm_Calendar.ShowDialog()
            ElseIf (e.KeyCode = Windows.Forms.Keys.Escape) Then
                ' On a form shown with ShowDialog, setting DialogResult closes it and returns
                ' Cancel to the caller.
                Me.DialogResult = DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Raised by the chart when the bound data can't be drawn. It replaces the chart with a centred
    ''' message in the headline colour.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraChart_Main.InvalidDataReceived
        Try

            e.Text = str_frmReportFin_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18)
            ' Lets the chart shrink or grow the 18 pt Tahoma text to fit the chart area.
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475040" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "Display_Data"

    Sub SetAllStaticStrings()

        Try

            lbl_stat_6.Text = str_PT_OSNOVICA
            lbl_stat_7.Text = str_PT_PDV
            lbl_stat_8.Text = str_PT_PNP
            lbl_stat_9.Text = str_PT_UKUPNO

            Me.Text = str_frmReportFin_Caption
            ' Both ends of the period use the day.month.year pattern, joined by " - " after the
            ' period caption.
            lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")

            '# Graf Options Buttons
            btn_graf_type.Text = str_Btn_TIP_GRAFA
            btn_graf_labels.Text = str_Btn_TEKST_GRAFA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Every call rebuilds the text and then forces the pie chart, so reopening the report always
    ''' starts on a pie.
    ''' </summary>
    Sub DISPLAY_RESULT_BASED_ON_SET_VALUES()

        Try

            DisplayResult_FINANC_PO_VRSTAMA_PLACANJA()

            '#Default Start Type Pie Chart
            enum_ChartTypeDisplay = Enum_ChartType.PIE
            SetChartType_AccordingToIndex()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Both branches bind the DETAILS table through its DefaultView, with np_name as the label
    ''' column and TOTAL as the value. The pie uses one label template (item label, line break,
    ''' value as ###,0.00), and the bar passes series and data templates separately. Any other enum
    ''' value leaves the chart as it is.
    ''' </summary>
    Sub SetChartType_AccordingToIndex()

        Try

            Select Case enum_ChartTypeDisplay

                Case Enum_ChartType.PIE
                    SET_GUI_FORMS_ULTRACHART_PIE(ultraChart_Main, varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")


                Case Enum_ChartType.BARCHART
                    SET_GUI_FORMS_ULTRACHART_BAR(ultraChart_Main, varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable, varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475039" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Skins the labels, the text box and the seven bottom buttons, then makes them visible. The
    ''' button count here must match varCNT_Buttons in Panel_Bottom_Buttons_Resize.
    ''' </summary>
    Sub Display_GUI()

        Try

            '#FORMS_GUI_MAIN 
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            SET_GUI_FORMS_LABEL_MAIN(lbl_osnovica)
            SET_GUI_FORMS_LABEL_MAIN(lbl_pdv)
            SET_GUI_FORMS_LABEL_MAIN(lbl_pnp)
            SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)

            SET_GUI_FORMS_RICH_TEXTBOX(rtxt)

            '#FORMS_GUI_BUTTONS_MAIN 
            SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_type)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_graf_labels)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak_A4)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak_PDF)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            btn_graf_type.Visible = True
            btn_graf_labels.Visible = True
            UltraButton_down.Visible = True
            UltraButton_up.Visible = True
            UltraButton_Tisak_A4.Visible = True
            UltraButton_Tisak_PDF.Visible = True
            UltraButton_Cancel.Visible = True


            Panel_Bottom_Buttons.Visible = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Spreads the seven buttons across the panel with equal widths and var_RazmakIzmedjuBotuna
    ''' gaps, keeping each button's Y. Example: a 700 wide panel with a gap of 5 gives (700 - 30) /
    ''' 7 = 95.71, which CInt rounds to 96. Button i starts at i * 101, so Cancel starts at 606.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            ' Fixed count of the buttons laid out below. Adding or removing a button means
            ' changing this count and the position lines.
            Dim varCNT_Buttons As Integer = 7 '#ukupno button
            Dim varPanelBottomWidth As Integer = Panel_Bottom_Buttons.Width
            Dim varPanelBottomHeight As Integer = Panel_Bottom_Buttons.Height
            ' The / operator yields a Double and CInt rounds to the nearest integer, so the summed
            ' widths can overshoot or fall short of the panel by a few pixels.
            Dim varButtonWidth As Integer = CInt((varPanelBottomWidth - ((varCNT_Buttons - 1) * var_RazmakIzmedjuBotuna)) / varCNT_Buttons)

            btn_graf_type.Width = varButtonWidth
            btn_graf_labels.Width = varButtonWidth
            UltraButton_down.Width = varButtonWidth
            UltraButton_up.Width = varButtonWidth
            UltraButton_Tisak_A4.Width = varButtonWidth
            UltraButton_Tisak_PDF.Width = varButtonWidth
            UltraButton_Cancel.Width = varButtonWidth

            btn_graf_type.Location = New Point(0, btn_graf_type.Location.Y)
            btn_graf_labels.Location = New Point(varButtonWidth + var_RazmakIzmedjuBotuna, btn_graf_labels.Location.Y)
            UltraButton_down.Location = New Point((2 * varButtonWidth) + 2 * var_RazmakIzmedjuBotuna, UltraButton_down.Location.Y)
            UltraButton_up.Location = New Point((3 * varButtonWidth) + 3 * var_RazmakIzmedjuBotuna, UltraButton_up.Location.Y)

            UltraButton_Tisak_A4.Location = New Point((4 * varButtonWidth) + 4 * var_RazmakIzmedjuBotuna, UltraButton_Tisak_A4.Location.Y)
            UltraButton_Tisak_PDF.Location = New Point((5 * varButtonWidth) + 5 * var_RazmakIzmedjuBotuna, UltraButton_Tisak_PDF.Location.Y)
            UltraButton_Cancel.Location = New Point((6 * varButtonWidth) + 6 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel takes whatever width remains, so its right edge meets the panel edge despite
            ' rounding. In the example above it gets 700 - 606 = 94.
            UltraButton_Cancel.Width = (varPanelBottomWidth - UltraButton_Cancel.Location.X)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475008" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Stores the report object for later use by Load, the chart, printing and PDF export, and
    ''' fills the four total labels with "####,##0.00". For example, 1234.5 shows as 1,234.50, with
    ''' separators from the current culture.
    ''' </summary>
    Sub SetData_FINANC_PO_VRSTAMA_PLACANJA(IN_OBJ As cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA)

        Try

            varCurrentObj_Fin_Po_Vrstama_Placanja = IN_OBJ

            lbl_osnovica.Text = IN_OBJ.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = IN_OBJ.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = IN_OBJ.tot_PNP.ToString("####,##0.00")
            lbl_ukupno.Text = IN_OBJ.tot_TOTAL.ToString("####,##0.00")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475015" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the whole text report by appending, in this order: DETAILS rows by np_name, SYS rows
    ''' by sypl_name_long, MAIN rows by np_name, the tax recap from RekapitulacijaPoreza_DTable, and
    ''' one block per table in RekapitulacijaPoreza_PoVrstamaPlacanja_DSet. Each append reassigns
    ''' the whole Text, so output order equals code order.
    ''' </summary>
    Sub DisplayResult_FINANC_PO_VRSTAMA_PLACANJA()

        Try

            Dim varNetPDV As Double
            Dim varNetPNP As Double
            Dim varOsnovica As Double
            Dim varNetTotal As Double
            Dim varPorezNazvNaste As String
            Dim varPorezNazvNaste_ForPDV As String
            Dim varPorezNazvNaste_ForPNP As String
            Dim varTotal_Base As Double
            Dim cnt_Stola As Integer
            Dim cnt_K As Integer
            Dim varCntTables As Integer
            Dim varCntDataTables As Integer
            Dim dtableTemp As DataTable

            '========================================================================================================
            With rtxt
                .Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA
                .Text &= vbNewLine

                ' With no rows, only the caption and blank lines are written for this section.
                If (varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0) Then
                    .Text &= vbNewLine

                    varCntTables = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count

                    For cnt_Stola = 0 To varCntTables - 1


                        ' CDbl throws on DBNull or non-numeric data. That jumps to the Catch at
                        ' the end, so this and all later sections stay missing and the text
                        ' written so far remains.
                        varTotal_Base = CDbl(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(cnt_Stola).Item("TOTAL"))

                        ' A name width of 24 and an amount width of 16 still add up to 40, giving
                        ' the name four extra columns compared with the tax tables.
                        .Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(cnt_Stola).Item("np_name")), CStr(v_NR_HALF_LENGTH + 4))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(varTotal_Base.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH - 4))
                        .Text &= vbNewLine

                    Next cnt_Stola
                    .Text &= vbNewLine
                End If

                .Text &= vbNewLine
            End With

            '========================================================================================================
            With rtxt

                .Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
                .Text &= vbNewLine

                ' Same layout as the DETAILS section, but the label comes from sypl_name_long.
                If (varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0) Then
                    .Text &= vbNewLine

                    varCntTables = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count

                    For cnt_Stola = 0 To varCntTables - 1


                        varTotal_Base = CDbl(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(cnt_Stola).Item("TOTAL"))

                        .Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(cnt_Stola).Item("sypl_name_long")), CStr(v_NR_HALF_LENGTH + 4))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(varTotal_Base.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH - 4))
                        .Text &= vbNewLine

                    Next cnt_Stola
                    .Text &= vbNewLine
                End If
            End With

            With rtxt
                .Text &= vbNewLine
            End With

            '========================================================================================================
            With rtxt

                ' MAIN section uses the same name and amount layout as the DETAILS section.
                .Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO
                .Text &= vbNewLine

                If (varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count <> 0) Then
                    .Text &= vbNewLine

                    varCntTables = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count

                    For cnt_Stola = 0 To varCntTables - 1


                        varTotal_Base = CDbl(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(cnt_Stola).Item("TOTAL"))

                        .Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(cnt_Stola).Item("np_name")), CStr(v_NR_HALF_LENGTH + 4))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(varTotal_Base.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH - 4))
                        .Text &= vbNewLine

                    Next cnt_Stola
                    .Text &= vbNewLine
                End If

                ' Tax recap entries take two lines. The combined tax name and OSNOVICA fill 20+20,
                ' then PDV, PNP and TOTAL fill 14+13+13 under a matching two-line column header
                ' between full separator lines.
                If (varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows.Count <> 0) Then
                    .Text &= vbNewLine
                    .Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                    .Text &= vbNewLine
                    .Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                    .Text &= vbNewLine
                    .Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                    .Text &= vbNewLine
                    .Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, CStr(v_NR_HALF_LENGTH))
                    .Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, CStr(v_NR_HALF_LENGTH))
                    .Text &= vbNewLine
                    .Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, CStr(v_NR_COL3_1_LENGTH))
                    .Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, CStr(v_NR_COL3_2_LENGTH))
                    .Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, CStr(v_NR_COL3_3_LENGTH))
                    .Text &= vbNewLine
                    .Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                    .Text &= vbNewLine

                    varCntTables = varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows.Count

                    For cnt_Stola = 0 To varCntTables - 1

                        ' These values go through mod_convert_data_DB_To_APP_Get_DOUBLE rather
                        ' than CDbl, unlike the section totals above.
                        varNetPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(cnt_Stola).Item("PDV"))
                        varNetPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(cnt_Stola).Item("PNP"))
                        varOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(cnt_Stola).Item("OSNOVICA"))
                        varNetTotal = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(cnt_Stola).Item("TOTAL"))

                        'NAME 
                        varPorezNazvNaste_ForPDV = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(cnt_Stola).Item("gpdv_name"))
                        varPorezNazvNaste_ForPNP = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(cnt_Stola).Item("gpnp_name"))
                        ' The row label is built from both the gpdv_name and gpnp_name values of
                        ' the row.
                        varPorezNazvNaste = mod_public_Get_CombinedPorezName(varPorezNazvNaste_ForPDV, varPorezNazvNaste_ForPNP)

                        'DISPLAY--------------------------
                        .Text &= mod_text_format_Add_SPACES_AFTER(varPorezNazvNaste, CStr(v_NR_HALF_LENGTH))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(varOsnovica.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
                        .Text &= vbNewLine
                        .Text &= mod_text_format_Add_SPACES_BEFORE(varNetPDV.ToString("####,##0.00"), CStr(v_NR_COL3_1_LENGTH))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(varNetPNP.ToString("####,##0.00"), CStr(v_NR_COL3_2_LENGTH))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(varNetTotal.ToString("####,##0.00"), CStr(v_NR_COL3_3_LENGTH))
                        .Text &= vbNewLine
                        .Text &= vbNewLine


                    Next cnt_Stola
                End If

                ' These two captions are written even when the DataSet below has no tables.
                .Text &= vbNewLine
                .Text &= str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_1
                .Text &= vbNewLine
                .Text &= str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_2
                .Text &= vbNewLine

            End With
            '========================================================================================================
            '#PREGLED PO OSNOVICAMA PO STAVKAMA DOK OSNOVICA POSTOJI
            varCntDataTables = varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Count

            ' One block per DataSet table, headed by that table's TableName.
            For cnt_K = 0 To varCntDataTables - 1

                dtableTemp = varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(cnt_K)

                With rtxt
                    .Text &= vbNewLine
                    .Text &= dtableTemp.TableName
                    .Text &= vbNewLine

                    ' Whether a table's header and rows print depends on
                    ' RekapitulacijaPoreza_DTable having rows, not on dtableTemp. With that table
                    ' empty, only the table names appear.
                    If (varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows.Count <> 0) Then
                        .Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                        .Text &= vbNewLine
                        .Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, CStr(v_NR_HALF_LENGTH))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, CStr(v_NR_HALF_LENGTH))
                        .Text &= vbNewLine
                        .Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, CStr(v_NR_COL3_1_LENGTH))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, CStr(v_NR_COL3_2_LENGTH))
                        .Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, CStr(v_NR_COL3_3_LENGTH))
                        .Text &= vbNewLine
                        .Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                        .Text &= vbNewLine


                        varCntTables = dtableTemp.Rows.Count

                        For cnt_Stola = 0 To varCntTables - 1
                            varNetPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(dtableTemp.Rows(cnt_Stola).Item("PDV"))
                            varNetPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(dtableTemp.Rows(cnt_Stola).Item("PNP"))
                            varOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(dtableTemp.Rows(cnt_Stola).Item("OSNOVICA"))
                            varNetTotal = mod_convert_data_DB_To_APP_Get_DOUBLE(dtableTemp.Rows(cnt_Stola).Item("TOTAL"))

                            'NAME 
                            varPorezNazvNaste_ForPDV = mod_convert_data_DB_To_APP_Get_TEXT(dtableTemp.Rows(cnt_Stola).Item("gpdv_name"))
                            varPorezNazvNaste_ForPNP = mod_convert_data_DB_To_APP_Get_TEXT(dtableTemp.Rows(cnt_Stola).Item("gpnp_name"))
                            varPorezNazvNaste = mod_public_Get_CombinedPorezName(varPorezNazvNaste_ForPDV, varPorezNazvNaste_ForPNP)

                            'DISPLAY--------------------------
                            .Text &= mod_text_format_Add_SPACES_AFTER(varPorezNazvNaste, CStr(v_NR_HALF_LENGTH))
                            .Text &= mod_text_format_Add_SPACES_BEFORE(varOsnovica.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
                            .Text &= vbNewLine
                            .Text &= mod_text_format_Add_SPACES_BEFORE(varNetPDV.ToString("####,##0.00"), CStr(v_NR_COL3_1_LENGTH))
                            .Text &= mod_text_format_Add_SPACES_BEFORE(varNetPNP.ToString("####,##0.00"), CStr(v_NR_COL3_2_LENGTH))
                            .Text &= mod_text_format_Add_SPACES_BEFORE(varNetTotal.ToString("####,##0.00"), CStr(v_NR_COL3_3_LENGTH))
                            .Text &= vbNewLine
                            .Text &= vbNewLine

                        Next cnt_Stola

                    End If

                End With
            Next cnt_K


        Catch ex As Exception
            ' Shows the full exception text to the user as well as logging it, so a partly built
            ' report is never silent.
            Dim Frm_MessageBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            Frm_MessageBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475022" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "Buttons"

    ''' <summary>
    ''' One handler for all seven buttons, dispatched on the control's Name string. A renamed button
    ''' matches no Case and does nothing, since there is no Case Else.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_Cancel.Click, btn_graf_type.Click, btn_graf_labels.Click, UltraButton_Tisak_A4.Click, UltraButton_Tisak_PDF.Click
        Try

            Dim VarBtnPress As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case VarBtnPress.Name

                Case "UltraButton_up"
                    ' Up and down pass an arrow key name to Keyboard_SimulateClick instead of
                    ' scrolling rtxt directly.
                    Keyboard_SimulateClick("Arrow_up")

                Case "UltraButton_down"
                    Keyboard_SimulateClick("Arrow_down")

                Case "btn_graf_type"
                    StartOption_GRAF_TYPE()

                Case "btn_graf_labels"
                    StartOption_GRAF_LABELS()

                Case "UltraButton_Tisak_A4"
                    StartOption_FIN_VRSTA_PLACANJA_PRINT_A4()

                Case "UltraButton_Tisak_PDF"
                    StartOption_FIN_VRSTA_PLACANJA_CREATE_PDF()

                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55019027" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "Start Options"
    ''' <summary>
    ''' Flips between pie and bar and redraws. Cur_LabelSize goes back to 14, so the next label
    ''' change starts the cycle again at 9.
    ''' </summary>
    Sub StartOption_GRAF_TYPE()

        Try

            If (enum_ChartTypeDisplay = Enum_ChartType.PIE) Then
                enum_ChartTypeDisplay = Enum_ChartType.BARCHART
            Else
                enum_ChartTypeDisplay = Enum_ChartType.PIE
            End If


            Cur_LabelSize = 14
            SetChartType_AccordingToIndex()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475679" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Advances 9→10→11→12→14→9 and applies the size to the pie labels and the Y axis, with the X
    ''' axis two points larger. For example, from 12 the pie and Y labels become 14 pt and the X
    ''' labels 16 pt.
    ''' </summary>
    Sub StartOption_GRAF_LABELS()
        Try

            If (Cur_LabelSize = 9) Then
                Cur_LabelSize = 10
            ElseIf (Cur_LabelSize = 10) Then
                Cur_LabelSize = 11
            ElseIf (Cur_LabelSize = 11) Then
                Cur_LabelSize = 12
            ElseIf (Cur_LabelSize = 12) Then
                Cur_LabelSize = 14
            ElseIf (Cur_LabelSize = 14) Then
                Cur_LabelSize = 9
            End If

            ultraChart_Main.PieChart.Labels.Font = New Font("Tahoma", Cur_LabelSize)
            ultraChart_Main.Axis.X.Labels.Font = New Font("Tahoma", Cur_LabelSize + 2)
            ultraChart_Main.Axis.Y.Labels.Font = New Font("Tahoma", Cur_LabelSize)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475031" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_FIN_VRSTA_PLACANJA_PRINT_A4()
        Try


            ' The A4 print dialog gets the same report object and the same print index that PDF
            ' export uses, so both outputs render from one layout.
            Dim Frm_PrintA4 As New frm_Pub_PRINT_A4
            Frm_PrintA4.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Vrstama_Placanja, Enum_PrintIndex.PRINT_BELNERIO_IZVJ_FIN_PO_VRSTAMA_PLACANJA)
            Frm_PrintA4.ShowDialog()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800922" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Sub StartOption_FIN_VRSTA_PLACANJA_CREATE_PDF()
        Try

            Dim varString_FileNAme As String = ""

            ' Name shape: trimmed v_PoslProstor, "_", trimmed v_NapUredaj, the fixed report text,
            ' then start and end days as dd.MM.yyyy joined by "-". Dots and spaces stay in the
            ' name as they are.
            varString_FileNAme = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " FinIzvj_Po_Placanjima_Bez_Cigareta " & Me.varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & Me.varCurrentObj_Fin_Po_Vrstama_Placanja.SelectedDay_End.ToString("dd.MM.yyyy")

            '#Create PDF
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_BELNERIO_IZVJ_FIN_PO_VRSTAMA_PLACANJA, varString_FileNAme, varCurrentObj_Fin_Po_Vrstama_Placanja)

        Catch ex As Exception
            ' Unlike the report builder, only ex.Message is shown here, while the full exception
            ' still goes to the log.
            Dim Frm_MessageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Frm_MessageBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4509800923" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#End Region
End Class
