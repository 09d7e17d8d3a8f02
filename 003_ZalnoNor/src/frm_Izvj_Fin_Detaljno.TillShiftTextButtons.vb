' Builds two plain-text financial reports by appending to the rtxt box, and handles this form's
' buttons for scrolling, printing, cancelling and chart styling. Each report routine appends a
' caption, then one line per row of its turnover table, then a two-line-per-row tax recap. The
' recap is printed only when the recap table has rows. Nothing here clears rtxt, so the caller
' must empty it before a report is added, or the text piles up after earlier output. The chart
' handlers share enum_ChartTypeDisplay and Cur_LabelSize: switching chart type resets the label
' size to 14, and the label button then steps that size through a fixed cycle.
Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

#Region " ## DECLARATION "
    'PRINT
    'CHART


#End Region


#Region " ## FUNCTIONS "

    '  #################################################################################################################################################################
    '  REPORT FIN PO KASI DISPLAY SETTINGS
    '  #################################################################################################################################################################
    Public Sub DisplayResult_FINANC_PO_KASAMA()
        Dim n As Integer
        Dim PROMET_PO_KASI_ROW_COUNT As Integer
        ' Any exception stops the report where it is, and lines appended before the failure stay
        ' in rtxt.
        Try
            'HEADER
            rtxt.Text &= str_frmReportFin_Caption_PROMET_PO_KASAMA
            ' The caption is always written, even when both tables are empty, so the report then
            ' shows only its heading.
            rtxt.Text &= vbNewLine

            'PROMET PO KASI
            If varCurrentObj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable.Rows.Count <> 0 Then
                rtxt.Text &= vbNewLine
                PROMET_PO_KASI_ROW_COUNT = varCurrentObj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable.Rows.Count
                For n = 0 To PROMET_PO_KASI_ROW_COUNT - 1
                    ' This uses CDbl directly, unlike the recap, which goes through the DB
                    ' converter. A DBNull TOTAL therefore throws here and ends the report in the
                    ' Catch.
                    Dim VAL_TOTAL As Double = CDbl(varCurrentObj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable.Rows(n).Item("TOTAL"))
                    ' Each line has two halves of v_NR_HALF_LENGTH: the till name is padded on the
                    ' right so it sits left, and the amount below is padded on the left so it sits
                    ' right.
                    rtxt.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Kasama.Promet_PO_KASAMA_DTable.Rows(n).Item("ks_name")), v_NR_HALF_LENGTH)
                    ' The "####,##0.00" format always gives two decimals and group separators,
                    ' using the current culture's symbols; 1234567.5 gives "1,234,567.50", and 0
                    ' gives "0.00".
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_TOTAL.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text &= vbNewLine
                Next
                rtxt.Text &= vbNewLine
            End If

            'REKAPITULACIJA PO POREZIMA
            If varCurrentObj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then
                rtxt.Text &= vbNewLine
                rtxt.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt.Text &= vbNewLine
                rtxt.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt.Text &= vbNewLine
                ' A full-width rule of v_NR_TOTAL_LENGTH frames the column header above and below.
                ' The header takes two lines to match the two-line layout of each data row.
                rtxt.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                rtxt.Text &= vbNewLine
                ' The three column widths v_NR_COL3_1/2/3_LENGTH are used both here and in the
                ' data rows, so changing one keeps the amounts under their headers only if both
                ' places use the same value.
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text &= vbNewLine
                Dim VAL_PDV As Double
                Dim VAL_PNP As Double
                Dim VAL_OSNOVICA As Double
                Dim VAL_TOTAL_POREZ As Double
                Dim STR_PDV_NAME As String
                Dim STR_PNP_NAME As String
                Dim COMBINED_NAME As String
                ' The count is read once before the loop so the last-row test below can compare
                ' against it.
                Dim REKAPITULACIJA_POREZA_ROW_COUNT As Integer = varCurrentObj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable.Rows.Count
                For i As Integer = 0 To REKAPITULACIJA_POREZA_ROW_COUNT - 1
                    ' Here the values go through mod_convert_data_DB_To_APP_Get_DOUBLE rather than
                    ' CDbl, so the converter decides how null database values come out.
                    VAL_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                    VAL_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                    VAL_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                    VAL_TOTAL_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                    STR_PDV_NAME = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name"))
                    STR_PNP_NAME = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Kasama.RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name"))
                    ' The tax name printed is built from both the gpdv_name and gpnp_name values
                    ' by mod_public_Get_CombinedPorezName, not from either column alone.
                    COMBINED_NAME = mod_public_Get_CombinedPorezName(STR_PDV_NAME, STR_PNP_NAME)
                    rtxt.Text &= mod_text_format_Add_SPACES_AFTER(COMBINED_NAME, v_NR_HALF_LENGTH)
                    ' The first line of a row holds the name and the base amount. The next line
                    ' holds the three tax amounts, right-aligned under their headers.
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_OSNOVICA.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text &= vbNewLine
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_PDV.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_PNP.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_TOTAL_POREZ.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                    ' A blank line separates rows, but the last row gets no newline at all, so the
                    ' report text ends right after its final amount.
                    If Not (i = (REKAPITULACIJA_POREZA_ROW_COUNT - 1)) Then
                        rtxt.Text &= vbNewLine
                        rtxt.Text &= vbNewLine
                    End If
                Next
            End If

        Catch ex As Exception
            ' The user sees the full exception text in a modal error box before it is logged. The
            ' log entry starts with a fixed code so it can be told apart from the other routine's
            ' errors.
            Dim ERROR_Message As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            ERROR_Message.ShowDialog()
            mod_log_ErrorFileWrite("3475023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '  #################################################################################################################################################################
    '  REPORT FIN PO SMJENAMA DISPLAY SETTINGS
    '  #################################################################################################################################################################
    Public Sub DisplayResult_FINANC_PO_SMJENAMA()
        ' This routine mirrors the one above line for line, but it reads the shift object's tables
        ' and the sm_name column, and it logs under its own code. Layout changes need to be made
        ' in both.
        Dim n As Integer
        Dim PROMET_PO_SMJENI_COUNT As Integer
        Try
            'HEADER
            rtxt.Text &= str_frmReportFin_Caption_PROMET_PO_SMJENAMA
            rtxt.Text &= vbNewLine

            'PROMET PO SMJENI
            If varCurrentObj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable.Rows.Count <> 0 Then
                rtxt.Text &= vbNewLine
                PROMET_PO_SMJENI_COUNT = varCurrentObj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable.Rows.Count
                For n = 0 To PROMET_PO_SMJENI_COUNT - 1
                    Dim VAL_TOTAL As Double = CDbl(varCurrentObj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable.Rows(n).Item("TOTAL"))
                    ' The same CDbl conversion is used as in the other report, so a DBNull TOTAL
                    ' aborts the report here too.
                    rtxt.Text &= mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Smjenama.Promet_PO_SMJENAMA_DTable.Rows(n).Item("sm_name")), v_NR_HALF_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_TOTAL.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text &= vbNewLine
                Next
                rtxt.Text &= vbNewLine
            End If

            'REKAPITULACIJA PO POREZIMA
            If varCurrentObj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then
                rtxt.Text &= vbNewLine
                rtxt.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt.Text &= vbNewLine
                rtxt.Text &= str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                rtxt.Text &= vbNewLine
                rtxt.Text &= mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text &= vbNewLine
                Dim VAL_PDV As Double
                Dim VAL_PNP As Double
                Dim VAL_OSNOVICA As Double
                Dim VAL_TOTAL_POREZ As Double
                Dim STR_PDV_NAME As String
                Dim STR_PNP_NAME As String
                Dim COMBINED_NAME As String
                Dim REKAPITULACIJA_POREZA_ROW_COUNT As Integer = varCurrentObj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable.Rows.Count
                For i As Integer = 0 To REKAPITULACIJA_POREZA_ROW_COUNT - 1
                    VAL_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                    VAL_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                    VAL_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                    VAL_TOTAL_POREZ = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                    STR_PDV_NAME = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name"))
                    STR_PNP_NAME = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Smjenama.RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name"))
                    COMBINED_NAME = mod_public_Get_CombinedPorezName(STR_PDV_NAME, STR_PNP_NAME)
                    rtxt.Text &= mod_text_format_Add_SPACES_AFTER(COMBINED_NAME, v_NR_HALF_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_OSNOVICA.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text &= vbNewLine
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_PDV.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_PNP.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                    rtxt.Text &= mod_text_format_Add_SPACES_BEFORE(VAL_TOTAL_POREZ.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                    ' The final recap row is left without a trailing newline, the same as in the
                    ' other report.
                    If Not (i = (REKAPITULACIJA_POREZA_ROW_COUNT - 1)) Then
                        rtxt.Text &= vbNewLine
                        rtxt.Text &= vbNewLine
                    End If
                Next
            End If

        Catch ex As Exception
            ' The error is shown to the user and then logged under a code distinct from the other
            ' report's.
            Dim ERROR_Message As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            ERROR_Message.ShowDialog()
            mod_log_ErrorFileWrite("3474523" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "## CONTROLS  "

    '*************************************************************************************************
    '## CLAUSE: BUTTONS
    '*************************************************************************************************

    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     UltraButton_up.Click, UltraButton_down.Click, UltraButton_Tisak.Click _
    , UltraButton_Cancel.Click, btn_graf_type.Click, btn_graf_labels.Click
        Try
            ' One handler serves all six buttons. It casts the sender and picks the action by the
            ' control's Name, so renaming a button in the designer silently drops its action.
            Dim ultrawin As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case ultrawin.Name
                Case "UltraButton_up"
                    ' The up and down buttons send simulated arrow keys instead of scrolling
                    ' directly, so they act on whichever control has focus.
                    Keyboard_SimulateClick("Arrow_up")
                Case "UltraButton_down"
                    Keyboard_SimulateClick("Arrow_down")
                Case "btn_graf_type"
                    StartOption_GRAF_TYPE()
                Case "btn_graf_labels"
                    StartOption_GRAF_LABELS()
                Case "UltraButton_Tisak"
                    StartOption_PRINT()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult closes a form shown with ShowDialog and returns Cancel
                    ' to its caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            ' Errors here are only logged, with no message box, unlike the report routines.
            mod_log_ErrorFileWrite("55019027" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_GRAF_TYPE()
        Try
            ' The value toggles between PIE and BARCHART. Any other value also becomes PIE, so the
            ' first press always lands on one of the two.
            If enum_ChartTypeDisplay = Enum_ChartType.PIE Then
                enum_ChartTypeDisplay = Enum_ChartType.BARCHART
            Else
                enum_ChartTypeDisplay = Enum_ChartType.PIE
            End If
            ' The label size is reset to 14 on every type change, so the next press of the label
            ' button moves to 9.
            Cur_LabelSize = 14
            ' The new type and size take effect only through SetChartType_AccordingToIndex; the
            ' fields alone change nothing on screen.
            SetChartType_AccordingToIndex()
        Catch ex As Exception
            mod_log_ErrorFileWrite("3475679" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_GRAF_LABELS()
        Try
            ' The size cycles 9, 10, 11, 12, 14, then back to 9. A value outside this set is left
            ' unchanged, but the fonts below are still reapplied with it.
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
            ' New Font objects are applied on every press: pie labels and Y-axis labels use the
            ' current size.
            ultraChart_Main.PieChart.Labels.Font = New Font("Tahoma", Cur_LabelSize)
            ' X-axis labels are drawn two points larger, so a size of 12 gives 14-point X labels.
            ultraChart_Main.Axis.X.Labels.Font = New Font("Tahoma", Cur_LabelSize + 2)
            ultraChart_Main.Axis.Y.Labels.Font = New Font("Tahoma", Cur_LabelSize)
        Catch ex As Exception
            mod_log_ErrorFileWrite("3475031" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Class
