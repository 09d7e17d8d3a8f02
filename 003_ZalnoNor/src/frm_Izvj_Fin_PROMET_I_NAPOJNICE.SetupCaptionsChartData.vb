' A partial Windows Forms report shows turnover, tips, and turnover plus tips combined, each as
' summary labels, two rich text panes and two charts (per waiter and per payment type). A caller
' is expected to pass the report object to SetData first. SetData stores it in the shared
' varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice variable, sizes the colour-position arrays
' and fills the figure labels. Load then reads that same shared object to set captions, render the
' six text panes, apply the chart type and open the combined view. If Load runs before SetData,
' the resulting exception is only logged. After loading, F-keys switch the chart type or the view,
' or print.
Partial Class frm_Izvj_Fin_PROMET_I_NAPOJNICE
    Inherits System.Windows.Forms.Form

    '' Global objekt koji cuva sve vrijednosti za izvjestaj 

    '' NEW ROUTINE

    Private v_NR_TOTAL_LENGTH As Integer = 40
    Private v_NR_HALF_LENGTH As Integer = 20
    Private v_NR_COL3_1_LENGTH As Integer = 18
    Private v_NR_COL3_2_LENGTH As Integer = 11
    Private v_NR_COL3_3_LENGTH As Integer = 11
    Private v_NR_HALF_LENGTH_AFTER As Integer = 26
    Private v_NR_HALF_LENGTH_BEFORE As Integer = 14

    Private Cur_LabelSize As Integer = 11

    ''' <summary>
    ''' InitializeComponent must run first so that Display_GUI and the lines below find the designer
    ''' controls already created.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()

            ' The configuration flag decides the border: FixedSingle gives a fixed frame, and None
            ' gives a borderless form.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            ' All six rich text boxes are emptied here, so the DisplayResult calls in Load write
            ' into blank boxes.
            rtxt_osnovno.Clear()
            rtxt_detaljno.Clear()

            rtxt_napojnice_osnovno.Clear()
            rtxt_napojnice_detaljno.Clear()

            rtxt_napojnice_promet_osnovno.Clear()
            rtxt_napojnice_promet_detaljno.Clear()

            ' All three panels are docked to fill, so whichever one is shown takes up the same
            ' client area.
            panel_promet.Dock = DockStyle.Fill
            panel_napojnice.Dock = DockStyle.Fill
            panel_promet_i_napojnice.Dock = DockStyle.Fill

        Catch ex As Exception
            ' Errors are written to the log and not rethrown, so a failure leaves the form partly
            ' built but still usable. Each catch block writes its own numeric prefix.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("86281000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. Captions and period labels come first, then the six text panes are filled
    ''' from the shared report object, then the charts get their type and the combined view is
    ''' shown. SetData must already have set that object.
    ''' </summary>
    Private Sub frm_Fin_PROMET_I_NAPOJNICE_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            '' SetAllStaticStrings
            SetAllStaticStrings()

            DisplayResult_PROMET_OSNOVNO()
            DisplayResult_PROMET_DETALJNO()

            DisplayResult_NAPOJNICE_OSNOVNO()
            DisplayResult_NAPOJNICE_DETALJNO()

            DisplayResult_NAPOJNICE_I_PROMET_OSNOVNO()
            DisplayResult_NAPOJNICE_I_PROMET_DETALJNO()

            ' This is the same routine F3 calls, run once here so the charts are bound before the
            ' first view is displayed.
            StartOption_GRAF_TYPE()
            StartOption_VIEW_PROMET_I_NAPOJNICE()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("659354000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each key maps to one action. F3 changes the chart type, F4 to F6 pick the turnover, tips or
    ''' combined view, F7 prints, F10 and F11 open helper dialogs modally, and Escape cancels.
    ''' </summary>
    Private Sub frm_Fin_PROMET_I_NAPOJNICE_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F3 Then
                '' Change CHART TYPE
                StartOption_GRAF_TYPE()
            ElseIf e.KeyCode = Keys.F4 Then
                '' Change VIEW
                StartOption_VIEW_PROMET()
            ElseIf e.KeyCode = Keys.F5 Then
                '' Change VIEW
                StartOption_VIEW_NAPOJNICE()
            ElseIf e.KeyCode = Keys.F6 Then
                '' Change VIEW
                StartOption_VIEW_PROMET_I_NAPOJNICE()
            ElseIf e.KeyCode = Keys.F7 Then
                StartOption_PRINT()
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form opened with ShowDialog closes it and returns
                ' Cancel to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("659354001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all six charts. When a chart gets data it cannot draw, such as an empty
    ''' table, the default message is replaced with the localized empty-chart text in the skin's
    ''' headline colour.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraChart_promet_po_konobarima.InvalidDataReceived, _
               ultraChart_promet_po_placanjima.InvalidDataReceived, ultraChart_promet_i_napojnice_po_konobarima.InvalidDataReceived, _
             ultraChart_promet_i_napojnice_po_placanjima.InvalidDataReceived, ultraChart_napojnice_po_konobarima.InvalidDataReceived, _
             ultraChart_napojnice_po_placanjima.InvalidDataReceived

        Try
            e.Text = str_frmReportFin_Chart_Empty
            ' color
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline

            ' font
            e.LabelStyle.Font = New Font("Tahoma", 18)
            ' Best fit lets the chart shrink the 18-point starting font so the message fits the
            ' chart area.
            e.LabelStyle.FontSizeBestFit = True

            'location
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("659354002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This sets every caption and button text. It also builds the period label from the period
    ''' type and hides the cash deposit and cash state rows unless the report covers a single day.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            ' The flag starts False, so a period type matching none of the three branches also
            ' hides the cash rows.
            Dim locstr_ZA_DAN As Boolean = False

            ''Caption Static Strings
            Me.Text = str_frmReportFin_Promet_I_Napojnice_Caption
            lbl_main.Text = str_frmReportFin_Promet_I_Napojnice_Caption
            lbl_main_IZVJESTAJ_PROMETA.Text = str_CAP_IZVJESTAJ_PROMETA
            lbl_main_IZVJESTAJ_NAPOJNICA.Text = str_CAP_IZVJESTAJ_NAPOJNICA
            lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.Text = str_CAP_PROMETA_I_NAPOJNICA_ZBIRNO

            lbl_stat_1.Text = str_PT_UKUPAN_BROJ_RACUNA
            lbl_stat_2.Text = str_PT_POCETNI_RACUN
            lbl_stat_3.Text = str_PT_ZAVRSNI_RACUN
            lbl_stat_4.Text = str_PT_DNEVNI_POLOG
            lbl_stat_5.Text = str_PT_STANJE_GOTOVINE
            lbl_stat_6.Text = str_PT_OSNOVICA
            lbl_stat_7.Text = str_PT_PDV
            lbl_stat_8.Text = str_PT_PNP
            lbl_stat_9.Text = str_PT_UKUPNO_PROMET
            lbl_stat_10.Text = str_PT_UKUPNO_NAPOJNICE
            lbl_stat_11.Text = str_PT_UKUPNO_PROMET_I_NAPOJNICE
            lbl_stat_12.Text = str_PT_DNEVNI_POLOG
            lbl_stat_13.Text = str_PT_STANJE_GOTOVINE_PROMET_NAPOJNICE_ZBIRNO


            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' A daily report shows one date in dd.MM.yyyy form and is the only case that keeps
                ' the cash rows visible.
                lbl_period.Text = str_PT_ZA_DAN & " " & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay.ToString("dd.MM.yyyy")
                locstr_ZA_DAN = True
            ElseIf varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.enum_PeriodType = Enum_Period_Type.PERIOD Then
                lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & _
                  varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy")
                locstr_ZA_DAN = False
            ElseIf varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                ' The time-range type differs from PERIOD only by adding HH:mm to both ends of the
                ' range.
                lbl_period.Text = str_PT_ZA_PERIOD & " " & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " & _
                 varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                locstr_ZA_DAN = False
            End If

            '' dodaj smjenu ... 
            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Smjena_Naziv <> "" Then
                lbl_period.Text = lbl_period.Text & "  -  " & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Smjena_Naziv
            End If

            ''Dugmad
            btn_graf_type.Text = str_Btn_TIP_GRAFA
            btn_prikaz_prometa.Text = str_Btn_PRIKAZ_PROMETA
            btn_prikaz_napojnica.Text = str_Btn_PRIKAZ_NAPOJNICA
            btn_prikaz_prometa_i_napojnica.Text = str_Btn_PRIKAZ_PROMETA_I_NAPOJNICA_ZBIRNO
            UltraButton_Tisak.Text = str_Btn_ISPIS

            lab_F_options_1.Text = str_frmReportFin_Promet_I_Napojnice_Foptions1
            lab_F_options_2.Text = str_frmReportFin_Promet_I_Napojnice_Foptions2

            ' Both pairs of cash labels are hidden, the turnover ones and the combined ones,
            ' together with their value labels. These figures are shown only for single-day
            ' reports.
            If locstr_ZA_DAN = False Then
                lbl_stat_4.Visible = False
                lbl_stat_5.Visible = False

                lbl_stat_12.Visible = False
                lbl_stat_13.Visible = False

                lbl_dnevni_polog.Visible = False
                lbl_stanje_gotovine.Visible = False

                lbl_dnevni_polog_zbirno.Visible = False
                lbl_stanje_gotovine_zbirno.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("659354003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every chart is rebound according to the current chart type. Each call passes the chart, its
    ''' data table, that table's default view, the label column (kn_name for per-waiter tables,
    ''' np_name for per-payment tables) and the TOTAL value column. Any other enum value leaves the
    ''' charts as they are.
    ''' </summary>
    Public Sub SetChartType_AccordingToIndex()
        Try
            Select Case enum_ChartTypeDisplay
                Case Enum_ChartType.PIE
                    ''PIE 
                    SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ultraChart_promet_po_konobarima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.DefaultView, "kn_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")

                    ' The turnover per payment type comes from the nested
                    ' resObj_Fin_VRSTE_PLACANJA object, unlike the other five tables, which sit
                    ' directly on the report object.
                    SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ultraChart_promet_po_placanjima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_MAIN_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_MAIN_DTable.DefaultView, "np_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")

                    SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ultraChart_napojnice_po_konobarima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")

                    SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ultraChart_napojnice_po_placanjima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.DefaultView, "np_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")

                    SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ultraChart_promet_i_napojnice_po_konobarima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")

                    SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ultraChart_promet_i_napojnice_po_placanjima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.DefaultView, "np_name", "TOTAL", "<ITEM_LABEL>" & vbNewLine & "(<DATA_VALUE:###,0.00>)")
                Case Enum_ChartType.BARCHART
                    ''BAR 
                    SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ultraChart_promet_po_konobarima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.DefaultView, "kn_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")

                    SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ultraChart_promet_po_placanjima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_MAIN_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_MAIN_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")

                    SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ultraChart_napojnice_po_konobarima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                    SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ultraChart_napojnice_po_placanjima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")

                    SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ultraChart_promet_i_napojnice_po_konobarima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_DTable.DefaultView, "kn_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
                    SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ultraChart_promet_i_napojnice_po_placanjima, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.DefaultView, "np_name", "TOTAL", "<SERIES_LABEL>", "<DATA_VALUE:###,0.00>")
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("659354004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The report object is stored in the shared variable that Load, the display routines and the
    ''' chart routines all read. The colour-position arrays are then resized and every summary label
    ''' is filled.
    ''' </summary>
    Public Sub SetData(InObj As cls_izvj_Fin_PROMET_I_NAPOJNICE)
        Try
            '' Global Variable
            varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice = InObj

            ' VB ReDim takes an upper bound, so a table with 5 rows gives indices 0 to 5. ReDim
            ' without Preserve also drops any earlier contents.
            ReDim pos_StartColor_Position_KON_PROMET(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count)
            ReDim pos_StartColor_Length_KON_PROMET(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count)

            ReDim pos_StartColor_Position_KON_NAPOJNICE(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count)
            ReDim pos_StartColor_Length_KON_NAPOJNICE(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count)

            ' The combined arrays are always sized to indices 0 to 100, whatever the row counts
            ' are.
            ReDim pos_StartColor_Position_NAP_PROMET_KON_PROMET(100)
            ReDim pos_StartColor_Length_NAP_PROMET_KON_PROMET(100)

            lbl_uk_broj_racuna.Text = InObj.UkupanBrojRacuna
            lbl_pocetni_racun.Text = InObj.PocetniRacunFull
            lbl_zavrsni_racun.Text = InObj.ZavrsniRacunFull

            ' The format "####,##0.00" always shows two decimals with group separators. For
            ' example, 1234.5 becomes 1,234.50 under a culture that uses a comma for grouping and
            ' a dot for decimals.
            lbl_dnevni_polog.Text = InObj.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine.Text = InObj.UkupnoUKasi.ToString("####,##0.00")

            lbl_osnovica.Text = InObj.tot_OSNOVICA.ToString("####,##0.00")
            lbl_pdv.Text = InObj.tot_PDV.ToString("####,##0.00")
            lbl_pnp.Text = InObj.tot_PNP.ToString("####,##0.00")
            lbl_uk_PROMET.Text = InObj.tot_TOTAL.ToString("####,##0.00")

            lbl_uk_NAPOJNICE.Text = InObj.ukupno_NAPOJNICE.ToString("####,##0.00")
            lbl_uk_PROMET_I_NAPOJNICE.Text = InObj.ukupno_PROMET_I_NAPOJNICE.ToString("####,##0.00")

            ' The combined view repeats the same daily deposit as the turnover view. Only its cash
            ' state uses the combined turnover-and-tips total.
            lbl_dnevni_polog_zbirno.Text = InObj.DnevniPolog.ToString("####,##0.00")
            lbl_stanje_gotovine_zbirno.Text = InObj.ukupno_UkupnoUKasi_PROMET_I_NAPOJNICE.ToString("####,##0.00")

        Catch ex As Exception
            ' Labels filled before a failure keep their new values. The error is only logged.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("659354005" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
