' Lays out and drives the stock report form. The resize handlers spread the buttons evenly across
' the two bottom panels and split the search panel between two labels. The grid handlers choose
' the visible columns, colour the selected row by comparing stock with the minimum quantity, and
' turn typing into either a running name search or a first-letter jump. The group, category, main
' filter index and search text are all kept on var_CurrentObj, and ApplyFilter rebuilds the
' complete RowFilter from them each time it runs. Button clicks are routed by control Name through
' one handler to the StartOption_* methods.
Imports System.Drawing.Printing
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class frm_Skladiste_Report_SKLADISTE_OSNOVNO
    Inherits System.Windows.Forms.Form

#Region "PANELS"

#Region "BOTTOM_BUTTONS"
    ''' <summary>
    ''' Lays out nine equal-width buttons in one row with a fixed gap between them. VB "/" divides
    ''' as Double, so the width is rounded when stored in an Integer. For example, an 800-pixel
    ''' panel with a 5-pixel gap gives (800 - 8*5)/9 = 84.44, rounded to 84.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons_1.Resize
        Try
            Dim br As Integer = 9 'broj redova
            Dim sirinaPaneal As Integer = Panel_Bottom_Buttons_1.Width
            Dim visinaPanela As Integer = Panel_Bottom_Buttons_1.Height
            Dim sirinaBotuna As Integer = (sirinaPaneal - (br - 1) * var_RazmakIzmedjuBotuna) / br
            Me.UltraButton_Graf.Width = sirinaBotuna
            Me.UltraButton_Graf_Text.Width = sirinaBotuna
            Me.UltraButton_Graf_All.Width = sirinaBotuna
            Me.UltraButton_Graf_Plus.Width = sirinaBotuna
            Me.UltraButton_Graf_Minus.Width = sirinaBotuna
            Me.UltraButton_Graf_LeftAll.Width = sirinaBotuna
            Me.UltraButton_Graf_Left.Width = sirinaBotuna
            Me.UltraButton_Graf_Right.Width = sirinaBotuna
            Me.UltraButton_Graf_RightAll.Width = sirinaBotuna
            ' Button k (counting from 0) is placed at k*(width+gap). Only X is changed; each
            ' button keeps its designer Y.
            Me.UltraButton_Graf.Location = New Point(0, Me.UltraButton_Graf.Location.Y)
            Me.UltraButton_Graf_Text.Location = New Point(sirinaBotuna + var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Text.Location.Y)
            Me.UltraButton_Graf_All.Location = New Point(2 * sirinaBotuna + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_All.Location.Y)
            Me.UltraButton_Graf_Plus.Location = New Point(3 * sirinaBotuna + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Plus.Location.Y)
            Me.UltraButton_Graf_Minus.Location = New Point(4 * sirinaBotuna + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Minus.Location.Y)
            Me.UltraButton_Graf_LeftAll.Location = New Point(5 * sirinaBotuna + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_LeftAll.Location.Y)
            Me.UltraButton_Graf_Left.Location = New Point(6 * sirinaBotuna + 6 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Left.Location.Y)
            Me.UltraButton_Graf_Right.Location = New Point(7 * sirinaBotuna + 7 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Right.Location.Y)
            Me.UltraButton_Graf_RightAll.Location = New Point(8 * sirinaBotuna + 8 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_RightAll.Location.Y)
            ' The last button is stretched to the panel edge so the rounding remainder is not left
            ' empty. In the example it sits at 8*84+8*5 = 712, so its width becomes 800-712 = 88.
            Me.UltraButton_Graf_RightAll.Width = sirinaPaneal - Me.UltraButton_Graf_RightAll.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294031" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as the first panel, but with seven buttons per row. DetaljiSirovine takes slot 4
    ''' and Tisak slot 5, whatever order the widths are set in.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons_2.Resize
        Try
            Dim br As Integer = 7 'broj redova
            Dim sirinaPaneal As Integer = Me.Panel_Bottom_Buttons_2.Width
            Dim visinaPanela As Integer = Me.Panel_Bottom_Buttons_2.Height
            Dim sirinaBotuna As Integer = (sirinaPaneal - (br - 1) * var_RazmakIzmedjuBotuna) / br
            Me.UltraButton_Redoslijed.Width = sirinaBotuna
            Me.UltraButton_Filter.Width = sirinaBotuna
            Me.UltraButton_GrupaSirovina.Width = sirinaBotuna
            Me.UltraButton_KategorijaSirovina.Width = sirinaBotuna
            Me.UltraButton_Tisak.Width = sirinaBotuna
            Me.UltraButton_DetaljiSirovine.Width = sirinaBotuna
            Me.UltraButton_Cancel.Width = sirinaBotuna
            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Filter.Location = New Point(sirinaBotuna + var_RazmakIzmedjuBotuna, Me.UltraButton_Filter.Location.Y)
            Me.UltraButton_GrupaSirovina.Location = New Point(2 * sirinaBotuna + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_GrupaSirovina.Location.Y)
            Me.UltraButton_KategorijaSirovina.Location = New Point(3 * sirinaBotuna + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_KategorijaSirovina.Location.Y)
            Me.UltraButton_DetaljiSirovine.Location = New Point(4 * sirinaBotuna + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_DetaljiSirovine.Location.Y)
            Me.UltraButton_Tisak.Location = New Point(5 * sirinaBotuna + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(6 * sirinaBotuna + 6 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' The Cancel button in the last slot absorbs the rounding remainder, so the row always
            ' ends flush with the panel's right edge.
            Me.UltraButton_Cancel.Width = sirinaPaneal - Me.UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294031" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SEARCH_PANEL"
    ''' <summary>
    ''' Splits the search panel into two halves: the status label on the left and the typed search
    ''' text on the right. The 5-pixel offsets and the -10 widths leave a margin around each label.
    ''' For example, a 400-wide panel gives two labels 190 wide, at X=5 and X=205.
    ''' </summary>
    Private Sub Panel_Search_Resize(sender As Object, e As EventArgs) Handles panel_pretraga.Resize
        Try
            Dim sirinaPaneal As Integer = panel_pretraga.Width
            Me.lbl_stat_2.Width = (sirinaPaneal / 2.0) - 10
            Me.lbl_search.Width = sirinaPaneal / 2.0 - 10

            Me.lbl_stat_2.Location = New Point(5, 0)
            Me.lbl_search.Location = New Point(sirinaPaneal / 2.0 + 5, 0)
        Catch ex As Exception
            mod_log_ErrorFileWrite("3298231" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#End Region

#Region "ULTRA_GRID"
    ''' <summary>
    ''' The colours set here belong to the grid-wide SelectedRowAppearance, not to one row. Each
    ''' activation therefore recolours the selection according to the row just activated.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the activated row makes the selected-row appearance set below apply to it.
            UltraGrid_Main.ActiveRow.Selected = True

            Dim var_KolicinaNaSkladistu As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("KolicinaNaSkladistu").Value)
            Dim var_SirMinKolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("SirMinKolicina").Value)

            ' A row whose stock is strictly below its minimum gets the error colours from the
            ' skin. Stock equal to the minimum counts as normal.
            If var_KolicinaNaSkladistu < var_SirMinKolicina Then
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRowError_ForeColor
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRowError_BackColor
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRowError_BackColor2
            Else
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' First hides every column and makes it read-only, then shows only the six columns configured
    ''' below. A column missing from this list stays hidden.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' Header captions below are joined with vbNewLine, and the stock quantity header has
            ' three parts. Three header lines let the tallest caption show in full.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 3
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 3
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI

            ' The trailing numbers run 0 to 5 in the order the columns are listed. The two
            ' quantity columns use the "N4" format, four decimal places.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirName", str_GridHeader_NAZIV_SIROVINE, "", 220, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirJMJ", str_GridHeader_JMJ, "", 60, HAlign.Center, HAlign.Center, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirKategorijaName", str_GridHeader_KATEGORIJA_SIROVINE_1 & vbNewLine & str_GridHeader_KATEGORIJA_SIROVINE_2, "", 90, HAlign.Center, HAlign.Center, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirGrupaName", str_GridHeader_GRUPA_SIROVINA_1 & vbNewLine & str_GridHeader_GRUPA_SIROVINA_2, "", 110, HAlign.Center, HAlign.Center, 3)


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirMinKolicina", str_GridHeader_MINIMALNA_KOLICINA_1 & vbNewLine & str_GridHeader_MINIMALNA_KOLICINA_2, "N4", 90, HAlign.Center, HAlign.Center, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KolicinaNaSkladistu", str_GridHeader_KOLICINA_NA_SKLADISTU_1 & vbNewLine & str_GridHeader_KOLICINA_NA_SKLADISTU_2 & vbNewLine & str_GridHeader_KOLICINA_NA_SKLADISTU_3, "N4", 90, HAlign.Center, HAlign.Center, 5)
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' In advanced search, each printable key is appended to lbl_search and the grid is filtered
    ''' again on the whole string. Otherwise, the key just jumps to a row by the first letter of
    ''' SirName.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            'PREKO alfanumeričkog keyboarda....
            If varConfig_ADVANCED_SEARCH Then
                ' Control characters such as Backspace are skipped here. Backspace is handled in
                ' KeyUp instead.
                If Char.IsControl(e.KeyChar) = False Then
                    'Nije kontrolni karakter
                    Me.lbl_search.Text = Me.lbl_search.Text & e.KeyChar.ToString()
                    Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
                End If
            Else
                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "SirName", e.KeyChar)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("2004500203" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles Backspace for advanced search by dropping the last typed character and filtering
    ''' again. For example, "ab" becomes "a".
    ''' </summary>
    Private Sub UltraGrid_Main_KeyUp(sender As Object, e As KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            If varConfig_ADVANCED_SEARCH Then
                Dim KeyCode As Integer = e.KeyValue
                If KeyCode = Windows.Forms.Keys.Back Then
                    ' This is the delete or backward delete key 
                    If Me.lbl_search.Text <> "" Then
                        Me.lbl_search.Text = Me.lbl_search.Text.Substring(0, Me.lbl_search.Text.Length() - 1)
                        Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
                    End If
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("2004500202" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Stores the text as the current search criterion, rebuilds the row filter, then redraws the
    ''' header labels. The labels are redrawn only after the new filter is set.
    ''' </summary>
    Public Sub Grid_START_SEARCH_ADVANCED_MAIN(ByVal search_text As String)
        Try
            var_CurrentObj.Filter_Search_Text = search_text

            'IZVRSAVANJE pretrage
            ApplyFilter()
            Redisplay_HeaderLabels()
        Catch ex As Exception
            mod_log_ErrorFileWrite("2004500201" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a DataView RowFilter expression from the current criteria and joins them with AND.
    ''' Empty criteria are left out. Group "A", no category, index 1 and search "x" give:
    ''' SirGrupaName  = 'A' AND KolicinaNaSkladistu &lt; SirMinKolicina AND SirName LIKE'%x%'.
    ''' </summary>
    Public Sub ApplyFilter()
        Try
            Dim varRowFilter As String = ""

            If (Me.var_CurrentObj.Filter_GrupaSirovina <> "") Then
                ' A single quote in the value is doubled, so a'b is written as 'a''b'. This keeps
                ' the quoted literal intact.
                varRowFilter = varRowFilter & "SirGrupaName  = '" & Replace(Me.var_CurrentObj.Filter_GrupaSirovina, "'", "''") & "'"
            End If

            If (Me.var_CurrentObj.Filter_KategorijaSirovina <> "") Then
                If varRowFilter <> "" Then varRowFilter = varRowFilter & " AND "
                varRowFilter = varRowFilter & "SirKategorijaName  = '" & Replace(Me.var_CurrentObj.Filter_KategorijaSirovina, "'", "''") & "'"
            End If

            ' Index 0 adds no condition. An index outside 0 to 3 also adds nothing.
            Select Case Me.var_CurrentObj.Filter_Main_Index
                Case 0 'sve sirovine
                Case 1 'min
                    If varRowFilter <> "" Then varRowFilter = varRowFilter & " AND "
                    varRowFilter = varRowFilter & "KolicinaNaSkladistu < SirMinKolicina"
                Case 2 'nestasice
                    If varRowFilter <> "" Then varRowFilter = varRowFilter & " AND "
                    varRowFilter = varRowFilter & "KolicinaNaSkladistu < 0"
                ' Index 3 includes zero stock, while index 2 keeps only negative stock. A row with
                ' zero stock therefore never appears under index 2.
                Case 3 'na skladistu
                    If varRowFilter <> "" Then varRowFilter = varRowFilter & " AND "
                    varRowFilter = varRowFilter & "KolicinaNaSkladistu >= 0"
            End Select


            ' The AND is added only when an earlier condition exists, so the expression never
            ' starts with AND.
            If varRowFilter <> "" And Me.var_CurrentObj.Filter_Search_Text <> "" Then
                varRowFilter = varRowFilter & " AND "
            End If

            If Me.var_CurrentObj.Filter_Search_Text <> "" Then
                ' The search matches the text anywhere in the name. Quotes are escaped, and
                ' * % [ ] typed by the user are matched literally.
                varRowFilter = varRowFilter & "SirName LIKE'%" & frm_Pub_LIST_SELECT_MEDIUM.EscapeRowFilterLike(Me.var_CurrentObj.Filter_Search_Text) & "%'"
            End If

            ' Assigning RowFilter re-filters the view at once, so the row colouring is refreshed
            ' afterwards against the newly visible rows.
            Me.var_CurrentObj.ResultListDView_STANJE_SKLADISTA.RowFilter = varRowFilter

            ReDisplay_RowsColor_BasedOnMinValues()
        Catch ex As Exception
            mod_log_ErrorFileWrite("2004500200" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "PUBLIC_BUTTONS"
    ''' <summary>
    ''' One handler serves all four navigation buttons. The button's Name tells the helper which way
    ''' to move.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            Dim varBtn As Infragistics.Win.Misc.UltraButton = sender
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varBtn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294011" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "ALL_BUTTONS"
    ''' <summary>
    ''' Routes every listed button by its Name string, so a renamed control no longer matches any
    ''' Case. With no Case Else, such a click does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles _
                UltraButton_Keyboard.Click,
                UltraButton_GrupaSirovina.Click, UltraButton_KategorijaSirovina.Click,
    UltraButton_Redoslijed.Click, UltraButton_Filter.Click,
    UltraButton_DetaljiSirovine.Click,
    UltraButton_Tisak.Click,
    UltraButton_Cancel.Click,
    UltraButton_Graf.Click,
    UltraButton_Graf_Text.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click

        Try
            Dim varBtn As Infragistics.Win.Misc.UltraButton = sender
            Select Case varBtn.Name

                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_Filter"
                    StartOption_FILTER()
                Case "UltraButton_GrupaSirovina"
                    StartOption_GRUPA_SIROVINA()
                Case "UltraButton_KategorijaSirovina"
                    StartOption_KATEGORIJA_SIROVINA()
                Case "UltraButton_Tisak"
                    StartOption_PRINT()
                Case "UltraButton_DetaljiSirovine"
                    StartOption_PREGLED_PODATAKA()
                Case "UltraButton_Graf"
                    StartOption_Graf()
                Case "UltraButton_Graf_Text"
                    StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All"
                    StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus"
                    StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus"
                    StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left"
                    StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll"
                    StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right"
                    StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll"
                    StartOption_Graf_RIGHT_ALL()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult closes the form when it was shown with ShowDialog, and
                    ' the caller receives Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case "UltraButton_Keyboard"
                    ' Opens the touch keyboard as a modal dialog. Its result is read only when the
                    ' user confirms with OK.
                    memFrm_Touch_Keyboard_FULL.SetData("", 20, str_Admin_ListBig_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        If varConfig_ADVANCED_SEARCH Then
                            ' In advanced search the keyboard result replaces the whole search
                            ' text rather than appending to it. An empty result clears the name
                            ' condition.
                            Me.lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                            Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
                        Else
                            ' Without advanced search only the first character is used. The check
                            ' avoids Substring on an empty string.
                            If memFrm_Touch_Keyboard_FULL.keyboard_string <> "" Then
                                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "SirName", memFrm_Touch_Keyboard_FULL.keyboard_string.Substring(0, 1))
                            End If
                        End If
                    End If

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the sort selection dialog filled from CreateSortBy_Datatable. On OK, the SortIndex of
    ''' the chosen row becomes the current sort index and is applied at once. Cancel leaves the sort
    ''' unchanged.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim frm As New frm_Pub_LIST_SELECT_SORTBY
            frm.SetData(CreateSortBy_Datatable)
            frm.ShowDialog()
            If (frm.DialogResult = Windows.Forms.DialogResult.OK) Then
                Me.var_CurrentObj.SortBy_Index = frm.sel_SortByRow.Cells("SortIndex").Value
                Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("3294018" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
