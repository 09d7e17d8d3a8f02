' Builds the detailed waiter report as padded text in a rich text box and colours each waiter's
' heading line. It also keeps the bottom buttons and the paired charts sized to their panels. It
' switches between the turnover, tips and combined panels, toggles pie or bar charts, and sends
' the combined report to a POS printer, A4, PDF or e-mail. The text writer and the colouring
' methods share parallel arrays of start positions and lengths, so text must be fully appended
' before colouring runs. Setting the Text property replaces the content and would drop earlier
' colouring.
Imports Infragistics.UltraChart.Data.Chart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Core.Data
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Data.Events
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Drawing.Printing

Partial Public Class frm_Izvj_Fin_PROMET_I_NAPOJNICE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one block per table of the details dataset: a coloured heading with the table's name
    ''' and total, then one line per row with its "np_name" and "TOTAL" values, and a blank line
    ''' after each block. Columns come from two paddings whose widths add up to twice
    ''' v_NR_HALF_LENGTH. For example, with a half length of 20, names fill 24 characters and
    ''' amounts are right-aligned in 16. Colouring runs once at the end, after all text is in place.
    ''' </summary>
    Public Sub DisplayResult_NAPOJNICE_I_PROMET_DETALJNO()
        Try


            ' Restarts the colour slot counter, so each run overwrites the positions stored by the
            ' previous run from slot 0.
            curColorPos_PROMET_NAPOJNICE = 0

            Dim konobar As Integer
            Dim i As Integer
            Dim np_name As String
            Dim Total_for_Paying As Double
            Dim np_name_max_length As String
            Dim total_forPaying_str As String

            Dim CurrentTable As DataTable
            Dim ValueSingle As Double

            Dim nr_tables_in_data As Integer
            Dim nr_rows_in_table As Integer
            '----------------------------------------------------------------------
            '   PROMET PO KONOBARIMA PLACANJIMA
            '----------------------------------------------------------------------
            rtxt_napojnice_promet_detaljno.Text &= str_frmReportFin_Caption_PROMET_PO_KONOBARIMA_PLACANJA
            ' A blank line is not added when there is no data, so only the caption and one line
            ' break are written in that case.
            rtxt_napojnice_promet_detaljno.Text &= vbNewLine

            ' The check reads the raw per-waiter table, while the loop below reads a separate
            ' details dataset. Only an empty raw table skips the listing.
            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count = 0 Then
            Else
                'OVO JE DA NAPRAVI SPACE TAKO DA SE POSLIJE PISE REDOM  
                rtxt_napojnice_promet_detaljno.Text &= vbNewLine

                nr_tables_in_data = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables.Count

                '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                For konobar = 0 To nr_tables_in_data - 1
                    '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                    CurrentTable = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(konobar)

                    np_name = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(konobar).TableName
                    ' The heading amount is taken from the table's Namespace string and converted
                    ' implicitly to Double. If it is not numeric, the conversion throws and the
                    ' outer Catch reports the error.
                    ValueSingle = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet.Tables(konobar).Namespace

                    ' Records where the heading line starts, as the current text length, and how
                    ' many characters to colour.
                    ' DisplayResult_SET_SELECTION_COLOR_PROMET_I_NAPOJNICE reads these values
                    ' later. If there are more tables than array slots, the index error goes to
                    ' the outer Catch.
                    pos_StartColor_Position_NAP_PROMET_KON_PROMET(curColorPos_PROMET_NAPOJNICE) = rtxt_napojnice_promet_detaljno.Text.Length
                    pos_StartColor_Length_NAP_PROMET_KON_PROMET(curColorPos_PROMET_NAPOJNICE) = v_NR_TOTAL_LENGTH
                    curColorPos_PROMET_NAPOJNICE += 1

                    rtxt_napojnice_promet_detaljno.Text &= mod_text_format_Add_SPACES_AFTER(np_name, v_NR_HALF_LENGTH + 4)
                    ' The "####,##0.00" format always shows two decimals and at least one integer
                    ' digit, with group separators. For example, 1234.5 becomes "1,234.50" under a
                    ' culture that uses a comma for grouping.
                    rtxt_napojnice_promet_detaljno.Text &= mod_text_format_Add_SPACES_BEFORE(ValueSingle.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_napojnice_promet_detaljno.Text &= vbNewLine

                    nr_rows_in_table = CurrentTable.Rows.Count
                    '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
                    For i = 0 To nr_rows_in_table - 1
                        '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>

                        np_name_max_length = mod_convert_data_DB_To_APP_Get_TEXT(CurrentTable.Rows(i)("np_name"))
                        ' Values are read through the DB-to-app converters rather than by casting
                        ' the row fields directly. How they treat DBNull is decided inside those
                        ' converters.
                        Total_for_Paying = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentTable.Rows(i)("TOTAL"))
                      

                        rtxt_napojnice_promet_detaljno.Text &= mod_text_format_Add_SPACES_AFTER(np_name_max_length, v_NR_HALF_LENGTH + 4)
                        rtxt_napojnice_promet_detaljno.Text &= mod_text_format_Add_SPACES_BEFORE(Total_for_Paying.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                        rtxt_napojnice_promet_detaljno.Text &= vbNewLine

                        '<<<<<<<<<<<<<<<<<<<<<<<<
                    Next

                    'OVO JE DA NAPRAVI SPACE TAKO DA SE POSLIJE PISE REDOM    <--
                    rtxt_napojnice_promet_detaljno.Text &= vbNewLine

                    '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<
                Next
            End If

            ' Colouring has to follow all appends, because each later assignment to Text would
            ' discard the formatting already applied.
            DisplayResult_SET_SELECTION_COLOR_PROMET_I_NAPOJNICE()
        Catch ex As Exception 'ShowDialog
            ' Unlike the layout handlers, this failure is shown to the user in a dialog as well as
            ' being written to the error log.
            Dim objForma_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            objForma_MESSAGEBOX.ShowDialog()
            mod_log_ErrorFileWrite("659354012" & vbNewLine & ex.ToString)
        End Try
    End Sub
	
	
    ''' <summary>
    ''' Paints every recorded range of rtxt_detaljno in the skin's selected colour, using the
    ''' KON_PROMET position and length arrays. Each range is selected and then recoloured. An entry
    ''' that fails is swallowed by its own Try, so the remaining ranges are still painted.
    ''' </summary>
    Public Sub DisplayResult_SET_SELECTION_COLOR_PROMET()
        Try
            Dim iocheck As Integer
            For iocheck = 0 To pos_StartColor_Position_KON_PROMET.Length - 1

                Try
                    rtxt_detaljno.SelectionStart = pos_StartColor_Position_KON_PROMET(iocheck)
                    rtxt_detaljno.SelectionLength = pos_StartColor_Length_KON_PROMET(iocheck)
                    rtxt_detaljno.SelectionColor = ObjSkin_FORMS.RText_ForeColor_Selected
                Catch ex As Exception

                End Try
            Next

            ' Clears the selection so that no range stays highlighted and the caret returns to the
            ' start of the text.
            rtxt_detaljno.SelectionStart = 0
            rtxt_detaljno.SelectionLength = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite("659354013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the turnover colouring, but on rtxt_napojnice_detaljno with the
    ''' KON_NAPOJNICE arrays. The Debug output appears only in debug builds.
    ''' </summary>
    Public Sub DisplayResult_SET_SELECTION_COLOR_NAPOJNICE()
        Try
            Dim iocheck As Integer
            For iocheck = 0 To pos_StartColor_Position_KON_NAPOJNICE.Length - 1

                Try
                    Debug.WriteLine(pos_StartColor_Position_KON_NAPOJNICE(iocheck))
                    rtxt_napojnice_detaljno.SelectionStart = pos_StartColor_Position_KON_NAPOJNICE(iocheck)
                    rtxt_napojnice_detaljno.SelectionLength = pos_StartColor_Length_KON_NAPOJNICE(iocheck)
                    rtxt_napojnice_detaljno.SelectionColor = ObjSkin_FORMS.RText_ForeColor_Selected
                Catch ex As Exception

                End Try
            Next

            rtxt_napojnice_detaljno.SelectionStart = 0
            rtxt_napojnice_detaljno.SelectionLength = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite("659354014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colours the combined report using the NAP_PROMET_KON_PROMET arrays filled by
    ''' DisplayResult_NAPOJNICE_I_PROMET_DETALJNO. The loop walks the full array length, not just
    ''' the slots used in the current run.
    ''' </summary>
    Public Sub DisplayResult_SET_SELECTION_COLOR_PROMET_I_NAPOJNICE()
        Try
            Dim iocheck As Integer
            For iocheck = 0 To pos_StartColor_Position_NAP_PROMET_KON_PROMET.Length - 1

                Try
                    rtxt_napojnice_promet_detaljno.SelectionStart = pos_StartColor_Position_NAP_PROMET_KON_PROMET(iocheck)
                    rtxt_napojnice_promet_detaljno.SelectionLength = pos_StartColor_Length_NAP_PROMET_KON_PROMET(iocheck)
                    rtxt_napojnice_promet_detaljno.SelectionColor = ObjSkin_FORMS.RText_ForeColor_Selected
                Catch ex As Exception

                End Try
            Next

            rtxt_napojnice_promet_detaljno.SelectionStart = 0
            rtxt_napojnice_promet_detaljno.SelectionLength = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite("659354015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the eight bottom buttons in one row of equal widths with var_RazmakIzmedjuBotuna
    ''' gaps between them. Button k starts at k times (width + gap).
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim var_KOLEKO_STVARI As Integer = 8
            Dim w As Integer = Panel_Bottom_Buttons.Width
            Dim h As Integer = Panel_Bottom_Buttons.Height

            ' Integer division of the width left after the seven gaps. For example, with w = 800
            ' and a gap of 10, (800 - 70) / 8 = 91.25, which CInt rounds to 91. That gives x
            ' positions 0, 101, 202 and so on up to 707.
            Dim button_width As Integer = CInt((w - (var_KOLEKO_STVARI - 1) * var_RazmakIzmedjuBotuna) / var_KOLEKO_STVARI)

            btn_graf_type.Width = button_width
            UltraButton_down.Width = button_width
            UltraButton_up.Width = button_width

            btn_prikaz_prometa.Width = button_width
            btn_prikaz_napojnica.Width = button_width
            btn_prikaz_prometa_i_napojnica.Width = button_width
            
            UltraButton_Tisak.Width = button_width
            UltraButton_Cancel.Width = button_width

            btn_graf_type.Location = New Point(0, btn_graf_type.Location.Y)
            UltraButton_down.Location = New Point(button_width + var_RazmakIzmedjuBotuna, UltraButton_down.Location.Y)
            UltraButton_up.Location = New Point(2 * button_width + 2 * var_RazmakIzmedjuBotuna, UltraButton_up.Location.Y)

            btn_prikaz_prometa.Location = New Point(3 * button_width + 3 * var_RazmakIzmedjuBotuna, btn_prikaz_prometa.Location.Y)
            btn_prikaz_napojnica.Location = New Point(4 * button_width + 4 * var_RazmakIzmedjuBotuna, btn_prikaz_napojnica.Location.Y)
            btn_prikaz_prometa_i_napojnica.Location = New Point(5 * button_width + 5 * var_RazmakIzmedjuBotuna, btn_prikaz_prometa_i_napojnica.Location.Y)
          
            UltraButton_Tisak.Location = New Point(6 * button_width + 6 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(7 * button_width + 7 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)

            ' Stretches the last button to the panel edge so the rounding remainder is absorbed.
            ' In the example above, Cancel becomes 800 - 707 = 93 pixels wide.
            UltraButton_Cancel.Width = w - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("659354016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the two turnover charts: payment types in the top half and waiters in the bottom
    ''' half, each with a 2-pixel margin. The "/" gives a Double that is converted back to Integer.
    ''' For example, a 400-pixel panel gives charts 196 pixels high at y = 2 and y = 202.
    ''' </summary>
    Private Sub Panel_Graph_Resize(sender As Object, e As EventArgs) Handles Panel_Graph_promet.Resize
        Try
            ultraChart_promet_po_placanjima.Location = New Point(2, 2)
            ultraChart_promet_po_placanjima.Width = Panel_Graph_promet.Width - 4
            ultraChart_promet_po_placanjima.Height = (Panel_Graph_promet.Height / 2) - 4

            ultraChart_promet_po_konobarima.Location = New Point(2, Panel_Graph_promet.Height / 2 + 2)
            ultraChart_promet_po_konobarima.Width = Panel_Graph_promet.Width - 4
            ultraChart_promet_po_konobarima.Height = (Panel_Graph_promet.Height / 2) - 4
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same half-and-half layout to the two tip charts on their own panel.
    ''' </summary>
    Private Sub Panel_Graph_napojnice_Resize(sender As Object, e As EventArgs) Handles Panel_Graph_napojnice.Resize
        Try
            ultraChart_napojnice_po_placanjima.Location = New Point(2, 2)
            ultraChart_napojnice_po_placanjima.Width = Panel_Graph_napojnice.Width - 4
            ultraChart_napojnice_po_placanjima.Height = (Panel_Graph_napojnice.Height / 2) - 4

            ultraChart_napojnice_po_konobarima.Location = New Point(2, Panel_Graph_napojnice.Height / 2 + 2)
            ultraChart_napojnice_po_konobarima.Width = Panel_Graph_napojnice.Width - 4
            ultraChart_napojnice_po_konobarima.Height = (Panel_Graph_napojnice.Height / 2) - 4
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same half-and-half layout to the two combined turnover-and-tips charts.
    ''' </summary>
    Private Sub Panel_Graph_promet_i_napojnice_Resize(sender As Object, e As EventArgs) Handles Panel_Graph_promet_i_napojnice.Resize
        Try
            ultraChart_promet_i_napojnice_po_placanjima.Location = New Point(2, 2)
            ultraChart_promet_i_napojnice_po_placanjima.Width = Panel_Graph_promet_i_napojnice.Width - 4
            ultraChart_promet_i_napojnice_po_placanjima.Height = (Panel_Graph_promet_i_napojnice.Height / 2) - 4

            ultraChart_promet_i_napojnice_po_konobarima.Location = New Point(2, Panel_Graph_promet_i_napojnice.Height / 2 + 2)
            ultraChart_promet_i_napojnice_po_konobarima.Width = Panel_Graph_promet_i_napojnice.Width - 4
            ultraChart_promet_i_napojnice_po_konobarima.Height = (Panel_Graph_promet_i_napojnice.Height / 2) - 4
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all eight bottom buttons and routes each click by the control's Name
    ''' string. A renamed button falls through the Select without any action or error.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click, UltraButton_down.Click, btn_prikaz_prometa_i_napojnica.Click, btn_prikaz_prometa.Click, btn_prikaz_napojnica.Click, btn_graf_type.Click
        Try
            Dim obj_CTRL As Infragistics.Win.Misc.UltraButton
            obj_CTRL = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case obj_CTRL.Name
                Case "UltraButton_up"
                    ' The arrow buttons send simulated key presses, so they scroll whatever
                    ' control currently has keyboard focus.
                    Keyboard_SimulateClick("Arrow_up")
                Case "UltraButton_down"
                    Keyboard_SimulateClick("Arrow_down")

                Case "btn_graf_type"
                    StartOption_GRAF_TYPE()

                Case "btn_prikaz_prometa"
                    StartOption_VIEW_PROMET()
                Case "btn_prikaz_napojnica"
                    StartOption_VIEW_NAPOJNICE()
                Case "btn_prikaz_prometa_i_napojnica"
                    StartOption_VIEW_PROMET_I_NAPOJNICE()
                    
                Case "UltraButton_Tisak"
                    StartOption_PRINT()

                Case "UltraButton_Cancel"
                    ' Setting DialogResult closes the form when it is shown modally and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("659354020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles between pie and bar charts. Any value other than PIE, including other enum members,
    ''' switches to PIE, and SetChartType_AccordingToIndex then applies the new type.
    ''' </summary>
    Sub StartOption_GRAF_TYPE()
        Try
            If enum_ChartTypeDisplay = Enum_ChartType.PIE Then
                enum_ChartTypeDisplay = Enum_ChartType.BARCHART
            Else
                enum_ChartTypeDisplay = Enum_ChartType.PIE
            End If
          
            SetChartType_AccordingToIndex()
        Catch ex As Exception
            mod_log_ErrorFileWrite("86281019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Exactly one of the three view panels is visible after each of these view methods runs.
    ''' </summary>
    Sub StartOption_VIEW_PROMET()
        Try
            panel_promet.Visible = True
            panel_napojnice.Visible = False
            panel_promet_i_napojnice.Visible = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Sub StartOption_VIEW_NAPOJNICE()
        Try
            panel_promet.Visible = False
            panel_napojnice.Visible = True
            panel_promet_i_napojnice.Visible = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354022" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Sub StartOption_VIEW_PROMET_I_NAPOJNICE()
        Try
            panel_promet.Visible = False
            panel_napojnice.Visible = False
            panel_promet_i_napojnice.Visible = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354023" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current chart type onto the report object before the output dialog opens, so that
    ''' printed and exported output uses the chart type shown on screen. Excel is disabled for this
    ''' report. Indexes 1, 2, 3 and 5 go to POS, A4, PDF and e-mail, and any other index, including
    ''' a cancelled dialog, does nothing.
    ''' </summary>
    Sub StartOption_PRINT()
        Try
            varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.CurGrafTypeShow = enum_ChartTypeDisplay
            Dim ObjForm_PRINT_SELECT As New frm_Pub_PRINT_SELECT
            ObjForm_PRINT_SELECT.btn_print_excel.Enabled = False
            ObjForm_PRINT_SELECT.ShowDialog()
            ' Repaints the form after the modal dialog closes, before the output work, which may
            ' take a while, begins.
            Me.Refresh()
            Application.DoEvents()

            Select Case ObjForm_PRINT_SELECT.v_Selected_Index
                Case 1 'pos
                    StartOption_PRINT_POS()
                Case 2 'a4
                    StartOption_PRINT_A4()
                Case 3 'pdf
                    StartOption_CREATE_PDF()
                Case 5 'email
                    StartOption_EMAIL_SEND()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354024" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Sub StartOption_PRINT_POS()
        Try
            ' The POS print form receives the printer configuration and the combined total. It
            ' then gets the report object and the print index that selects its layout.
            Dim objFrom_PrintPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.ukupno_PROMET_I_NAPOJNICE)

            objFrom_PrintPOS.SetPrintObjectAndIndex(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice, Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO)
            objFrom_PrintPOS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354025" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The A4 print form receives the same report object and index, and shows its own preview or
    ''' print dialog.
    ''' </summary>
    Sub StartOption_PRINT_A4()
        Try
            Dim objFrom_PrintA4 As New frm_Pub_PRINT_A4
            objFrom_PrintA4.StartPrint_A4_SetData(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice, Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO)
            objFrom_PrintA4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("659354026" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the document title from the trimmed business premises and device codes, joined by "_"
    ''' and followed by a space. Then it adds the report title and either the single day or the
    ''' start-end range in dd.MM.yyyy format. If the period type is neither daily nor range, only
    ''' the prefix with its trailing space is passed on.
    ''' </summary>
    Sub StartOption_CREATE_PDF()
        Try
            Dim var_slog_Temp As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "


            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                var_slog_Temp &= str_Report_Title_FIN_PROMET_NAPOJNICE_ZBIRNO & " " & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.enum_PeriodType = Enum_Period_Type.PERIOD Then
                var_slog_Temp &= str_Report_Title_FIN_PROMET_NAPOJNICE_ZBIRNO & " " & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO, var_slog_Temp, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice)
        Catch ex As Exception 'ShowDialog
            ' PDF errors are shown to the user because nothing else on the form would show that
            ' the export failed.
            Dim objForma_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            objForma_MESSAGEBOX.ShowDialog()

            mod_log_ErrorFileWrite("659354027" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same title as the PDF export and passes it, together with the report object, to
    ''' the e-mail sender. Any failure is both shown to the user and logged under its own code.
    ''' </summary>
    Sub StartOption_EMAIL_SEND()
        Try
            Dim var_slog_Temp As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "


            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                var_slog_Temp &= str_Report_Title_FIN_PROMET_NAPOJNICE_ZBIRNO & " " & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.enum_PeriodType = Enum_Period_Type.PERIOD Then
                var_slog_Temp &= str_Report_Title_FIN_PROMET_NAPOJNICE_ZBIRNO & " " & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.SelectedDay_End.ToString("dd.MM.yyyy")
            End If

            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO, var_slog_Temp, varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice)

        Catch ex As Exception 'ShowDialog
            Dim objForma_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            objForma_MESSAGEBOX.ShowDialog()

            mod_log_ErrorFileWrite("659354028" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
