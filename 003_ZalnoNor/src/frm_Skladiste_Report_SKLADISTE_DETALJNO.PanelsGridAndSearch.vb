' Lays out the button strips and the search panel of a detailed stock report form whenever those
' panels resize, and drives filtering and incremental search of its main grid. Each resize handler
' splits the panel's height or width evenly among a fixed number of buttons separated by
' var_RazmakIzmedjuBotuna, and gives the last button whatever space remains. In advanced search
' mode, keystrokes in the grid edit lbl_search and call Grid_START_SEARCH_ADVANCED_MAIN, which
' stores the text on var_CurrentObj, rebuilds the view's RowFilter through ApplyFilter, then
' refreshes the header labels and the total. var_CurrentObj must be assigned before any search or
' filter runs, and every handler logs exceptions with a numeric code instead of raising them.
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing

Partial Public Class frm_Skladiste_Report_SKLADISTE_DETALJNO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Report object shared by the search and filter code: it holds the filter settings, the
    ''' DataView bound to the grid and the running total. If it is Nothing, those methods throw, and
    ''' the exception is caught and logged.
    ''' </summary>
    Public var_CurrentObj As cls_sklad_REPORT_Stanje_Detaljno

    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' Must equal the number of buttons positioned below, or the computed height will not
            ' fill the panel.
            Dim BtnCount As Integer = 5
            Dim form_height As Integer = Me.Panel_Buttons_UpDown.Height

            ' The "/" operator yields a Double, which is rounded on assignment to Integer.
            ' Example: height 300 and gap 5 give (300 - 20) / 5 = 56, so the buttons start at Y 0,
            ' 61, 122, 183 and 244.
            Dim btn_height As Integer = ((form_height) - (BtnCount - 1) * var_RazmakIzmedjuBotuna) / BtnCount

            Me.UltraButton_page_up.Height = btn_height
            Me.UltraButton_up.Height = btn_height
            Me.UltraButton_down.Height = btn_height
            Me.UltraButton_page_down.Height = btn_height
            Me.UltraButton_Keyboard.Height = btn_height

            Me.UltraButton_page_up.Location = New System.Drawing.Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New System.Drawing.Point(Me.UltraButton_up.Location.X, btn_height + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New System.Drawing.Point(Me.UltraButton_down.Location.X, (2 * btn_height) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New System.Drawing.Point(Me.UltraButton_page_down.Location.X, (3 * btn_height) + (3 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_Keyboard.Location = New System.Drawing.Point(Me.UltraButton_Keyboard.Location.X, (4 * btn_height) + (4 * var_RazmakIzmedjuBotuna))

            ' The last button is stretched to the bottom edge so that it absorbs rounding. With
            ' height 303 and gap 5, 283 / 5 = 56.6 rounds to 57, the last button starts at 248 and
            ' its height becomes 55.
            Me.UltraButton_Keyboard.Height = form_height - Me.UltraButton_Keyboard.Location.Y
        Catch ex As Exception
            ' The error is only written to the log with this code; the layout stays as far as it
            ' got.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294030" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons_1.Resize
        Try
            Dim BtnCount As Integer = 9
            Dim form_width As Integer = Me.Panel_Bottom_Buttons_1.Width
            Dim form_height As Integer = Me.Panel_Bottom_Buttons_1.Height

            ' Same split horizontally for nine buttons. Example: width 900 and gap 4 give (900 -
            ' 32) / 9 = 96.44, rounded to 96, so each slot advances by 100 pixels.
            Dim btn_width As Integer = ((form_width) - (BtnCount - 1) * var_RazmakIzmedjuBotuna) / BtnCount
            Me.UltraButton_Graf.Width = btn_width
            Me.UltraButton_Graf_Text.Width = btn_width
            Me.UltraButton_Graf_All.Width = btn_width
            Me.UltraButton_Graf_Plus.Width = btn_width
            Me.UltraButton_Graf_Minus.Width = btn_width
            Me.UltraButton_Graf_LeftAll.Width = btn_width
            Me.UltraButton_Graf_Left.Width = btn_width
            Me.UltraButton_Graf_Right.Width = btn_width
            Me.UltraButton_Graf_RightAll.Width = btn_width

            Me.UltraButton_Graf.Location = New System.Drawing.Point(0, Me.UltraButton_Graf.Location.Y)
            Me.UltraButton_Graf_Text.Location = New System.Drawing.Point(btn_width + var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Text.Location.Y)
            Me.UltraButton_Graf_All.Location = New System.Drawing.Point((2 * btn_width) + (2 * var_RazmakIzmedjuBotuna), Me.UltraButton_Graf_All.Location.Y)
            Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point((3 * btn_width) + (3 * var_RazmakIzmedjuBotuna), Me.UltraButton_Graf_Plus.Location.Y)
            Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point((4 * btn_width) + (4 * var_RazmakIzmedjuBotuna), Me.UltraButton_Graf_Minus.Location.Y)
            Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point((5 * btn_width) + (5 * var_RazmakIzmedjuBotuna), Me.UltraButton_Graf_LeftAll.Location.Y)
            Me.UltraButton_Graf_Left.Location = New System.Drawing.Point((6 * btn_width) + (6 * var_RazmakIzmedjuBotuna), Me.UltraButton_Graf_Left.Location.Y)
            Me.UltraButton_Graf_Right.Location = New System.Drawing.Point((7 * btn_width) + (7 * var_RazmakIzmedjuBotuna), Me.UltraButton_Graf_Right.Location.Y)
            Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point((8 * btn_width) + (8 * var_RazmakIzmedjuBotuna), Me.UltraButton_Graf_RightAll.Location.Y)

            ' With the example above, the last button starts at X 800 and is widened to 100, so it
            ' takes up the rounding remainder and ends at the right edge.
            Me.UltraButton_Graf_RightAll.Width = form_width - Me.UltraButton_Graf_RightAll.Location.X
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294031" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons_2.Resize
        Try
            Dim BtnCount As Integer = 7
            Dim form_width As Integer = Me.Panel_Bottom_Buttons_2.Width
            Dim form_height As Integer = Me.Panel_Bottom_Buttons_2.Height

            ' Seven buttons share the second strip with the same formula. For width 700 and gap 5,
            ' (700 - 30) / 7 = 95.7, rounded to 96.
            Dim btn_width As Integer = ((form_width) - (BtnCount - 1) * var_RazmakIzmedjuBotuna) / BtnCount


            Me.UltraButton_Redoslijed.Width = btn_width
            Me.UltraButton_Filter.Width = btn_width
            Me.UltraButton_GrupaSirovina.Width = btn_width
            Me.UltraButton_KategorijaSirovina.Width = btn_width
            Me.UltraButton_Tisak.Width = btn_width
            Me.UltraButton_DetaljiSirovine.Width = btn_width
            Me.UltraButton_Cancel.Width = btn_width

            Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Filter.Location = New System.Drawing.Point(btn_width + var_RazmakIzmedjuBotuna, Me.UltraButton_Filter.Location.Y)
            Me.UltraButton_GrupaSirovina.Location = New System.Drawing.Point((2 * btn_width) + (2 * var_RazmakIzmedjuBotuna), Me.UltraButton_GrupaSirovina.Location.Y)
            Me.UltraButton_KategorijaSirovina.Location = New System.Drawing.Point((3 * btn_width) + (3 * var_RazmakIzmedjuBotuna), Me.UltraButton_KategorijaSirovina.Location.Y)
            ' On-screen order comes from the slot multipliers, not from the order of the width
            ' assignments above: DetaljiSirovine takes slot 4 and Tisak takes slot 5.
            Me.UltraButton_DetaljiSirovine.Location = New System.Drawing.Point((4 * btn_width) + (4 * var_RazmakIzmedjuBotuna), Me.UltraButton_DetaljiSirovine.Location.Y)
            Me.UltraButton_Tisak.Location = New System.Drawing.Point((5 * btn_width) + (5 * var_RazmakIzmedjuBotuna), Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New System.Drawing.Point((6 * btn_width) + (6 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)

            ' Cancel fills whatever is left of the width. For the 700 example it starts at 606 and
            ' gets width 94.
            Me.UltraButton_Cancel.Width = form_width - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294031" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Search_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panel_pretraga.Resize
        Try
            Dim form_width As Integer = Me.panel_pretraga.Width

            ' Each label gets half the panel minus 10. For width 400 both labels are 190 wide,
            ' placed at X 5 and X 205, which leaves 5 pixels at each outer edge and 10 between
            ' them.
            Me.lbl_stat_2.Width = (form_width / 2) - 10
            Me.lbl_search.Width = (form_width / 2) - 10

            Me.lbl_stat_2.Location = New System.Drawing.Point(5, 0)
            Me.lbl_search.Location = New System.Drawing.Point((form_width / 2) + 5, 0)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3298231" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the activated row makes SelectedRowAppearance apply to it. The colors
            ' chosen below therefore show on this row.
            Me.UltraGrid_Main.ActiveRow.Selected = True
            Dim var_KolicinaNaSkladistu As Double
            Dim var_SirMinKolicina As Double


            var_KolicinaNaSkladistu = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.UltraGrid_Main.ActiveRow.Cells("KolicinaNaSkladistu").Value)
            var_SirMinKolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.UltraGrid_Main.ActiveRow.Cells("SirMinKolicina").Value)

            ' SelectedRowAppearance belongs to the layout-wide Override, not to one row, so it is
            ' reset on every activation. A row whose stock is below its minimum shows the error
            ' skin colors; any other row shows the normal selection colors.
            If var_KolicinaNaSkladistu < var_SirMinKolicina Then
                Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRowError_ForeColor
                Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRowError_BackColor
                Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRowError_BackColor2
            Else
                Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
                Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
                Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column starts hidden and read-only. The calls below then configure the ten
            ' report columns with caption, number format, width, header and cell alignment, and a
            ' trailing index from 0 to 9.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            ' Three header lines are needed because some captions join up to three strings with
            ' vbNewLine.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 3
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 3

            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirSifra", str_GridHeader_SIFRA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirName", str_GridHeader_NAZIV_SIROVINE, "", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirJMJ", str_GridHeader_JMJ, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirKategorijaName", str_GridHeader_KATEGORIJA_SIROVINE_1 & vbNewLine & str_GridHeader_KATEGORIJA_SIROVINE_2, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirGrupaName", str_GridHeader_GRUPA_SIROVINA_1 & vbNewLine & str_GridHeader_GRUPA_SIROVINA_2, "", 130, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirPdvName", str_GridHeader_PDV_GRUPA, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            ' Quantities are formatted with four decimals (N4); the average purchase price and
            ' stock value below use two (N2).
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirMinKolicina", str_GridHeader_MINIMALNA_KOLICINA_1 & vbNewLine & str_GridHeader_MINIMALNA_KOLICINA_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KolicinaNaSkladistu", str_GridHeader_KOLICINA_NA_SKLADISTU_1 & vbNewLine & str_GridHeader_KOLICINA_NA_SKLADISTU_2 & vbNewLine & str_GridHeader_KOLICINA_NA_SKLADISTU_3, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ProsjNabCijena", str_GridHeader_SREDNJA_NABAVNA_CIJENA_1 & vbNewLine & str_GridHeader_SREDNJA_NABAVNA_CIJENA_2 & vbNewLine & str_GridHeader_SREDNJA_NABAVNA_CIJENA_3, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "VrijednostZalihe", str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_1 & vbNewLine & str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_2 & vbNewLine & str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_3, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            ' In advanced search mode each printable character is appended to lbl_search and the
            ' search is rerun at once. Control characters such as Backspace are skipped here
            ' because KeyUp handles them. Otherwise the grid jumps to a row by the first letter of
            ' SirName.
            If varConfig_ADVANCED_SEARCH = True Then
                If Char.IsControl(e.KeyChar) = False Then
                    Me.lbl_search.Text = Me.lbl_search.Text + e.KeyChar.ToString
                    Me.Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)

                End If
            Else
                mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "SirName", e.KeyChar)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2004500203" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                ' Enter is matched but does nothing. Backspace removes the last search character
                ' and reruns the search, and does nothing when the text is already empty.
                Select Case e.KeyValue
                    Case Keys.Enter
                    Case Keys.Back
                        If Me.lbl_search.Text <> "" Then
                            Me.lbl_search.Text = Me.lbl_search.Text.Substring(0, Me.lbl_search.Text.Length - 1)
                            Me.Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
                        End If
                End Select
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2004500202" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The steps must run in this order. The text has to be stored before ApplyFilter rebuilds the
    ''' complete filter from var_CurrentObj, and the header labels and total are refreshed only
    ''' after the view has been filtered.
    ''' </summary>
    Public Sub Grid_START_SEARCH_ADVANCED_MAIN(ByVal search_text As String)
        Try


            var_CurrentObj.Filter_Search_Text = search_text
            ApplyFilter()

            Redisplay_HeaderLabels()

            var_CurrentObj.Recalculate_TOTAL()
            ' The total is shown with thousand grouping and two decimals under the current
            ' culture. For example, 12345.678 displays as 12,345.68 with an English number format.
            lbl_Total.Text = var_CurrentObj.Total.ToString("####,##0.00")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2004500201" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a DataView RowFilter expression from up to four conditions joined with AND: group,
    ''' category, stock-state mode and name search. An empty result clears the filter so that all
    ''' rows show. Example: group A, mode 1 and search text x produce "SirGrupaName  = 'A' AND
    ''' KolicinaNaSkladistu &lt; SirMinKolicina AND SirName LIKE'%x%'".
    ''' </summary>
    Public Sub ApplyFilter()
        Try
            Dim srt_RowFilter As String = ""

            If var_CurrentObj.Filter_GrupaSirovina <> "" Then
                ' Single quotes are doubled so that a name such as O'Neil stays a valid string
                ' literal inside the filter expression.
                srt_RowFilter = srt_RowFilter & "SirGrupaName  = '" & var_CurrentObj.Filter_GrupaSirovina.Replace("'", "''") & "'"
            End If

            If var_CurrentObj.Filter_KategorijaSirovina <> "" Then
                If srt_RowFilter <> "" Then srt_RowFilter = srt_RowFilter & " AND "
                srt_RowFilter = srt_RowFilter & "SirKategorijaName  = '" & var_CurrentObj.Filter_KategorijaSirovina.Replace("'", "''") & "'"
            End If

            ' Mode 1 keeps rows below their minimum quantity, 2 keeps negative stock and 3 keeps
            ' zero or positive stock. Any other value adds no stock condition.
            Select Case var_CurrentObj.Filter_Main_Index
                Case 1
                    If srt_RowFilter <> "" Then srt_RowFilter = srt_RowFilter & " AND "
                    srt_RowFilter = srt_RowFilter & "KolicinaNaSkladistu < SirMinKolicina"
                Case 2
                    If srt_RowFilter <> "" Then srt_RowFilter = srt_RowFilter & " AND "
                    srt_RowFilter = srt_RowFilter & "KolicinaNaSkladistu < 0"
                Case 3
                    If srt_RowFilter <> "" Then srt_RowFilter = srt_RowFilter & " AND "
                    srt_RowFilter = srt_RowFilter & "KolicinaNaSkladistu >= 0"

            End Select




            ' The joining AND is added only when both an earlier condition and search text are
            ' present, so the expression never starts or ends with AND.
            If srt_RowFilter <> "" And var_CurrentObj.Filter_Search_Text <> "" Then
                srt_RowFilter = srt_RowFilter & " AND "
            End If

            If var_CurrentObj.Filter_Search_Text <> "" Then
                ' The search text goes through another form's EscapeRowFilterLike helper and is
                ' then wrapped in % so it matches anywhere within SirName.
                srt_RowFilter = srt_RowFilter & "SirName LIKE'%" & frm_Pub_LIST_SELECT_MEDIUM.EscapeRowFilterLike(var_CurrentObj.Filter_Search_Text) & "%'"
            End If

            ' Setting RowFilter re-filters the view at once, which changes the rows the grid
            ' shows.
            var_CurrentObj.ResultListDView_STANJE_SKLADISTA.RowFilter = srt_RowFilter

            ' Row colors are recomputed after filtering because the set of visible rows has just
            ' changed.
            Me.ReDisplay_RowsColor_BasedOnMinValues()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2004500200" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click
        Try
            Dim btn As UltraButton = DirectCast(sender, UltraButton)
            ' Only the grid and the button's Name are passed to the helper, so the Name alone
            ' tells it which way to move; renaming a button changes what it does.
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294011" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
