' Helpers for Infragistics UltraGrid controls: they configure column appearance, move or set the
' active row, and expand or collapse rows. The intended order is to hide and lock every band 0
' column first, then call a column-appearance helper for each column that should be shown. The
' row-selection helpers search by first letter, by text prefix, by cell value or by position, then
' select and activate the row they find. Each public routine catches its own exceptions and writes
' a distinct code plus the exception text through mod_LOG, so failures do not reach the caller.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Windows.Forms
Module mod_ULTRA_GRID
    ''' <summary>
    ''' Makes every top-level (band 0) column read-only and hidden. Call it before the per-column
    ''' appearance helpers so that only the columns they configure become visible.
    ''' </summary>
    Public Sub mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try
            Dim Column As UltraGridColumn
            For Each Column In inGrid.DisplayLayout.Bands(0).Columns

                Column.CellActivation = Activation.NoEdit
                Column.Hidden = True
            Next

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows one band 0 column and sets its caption, width, alignments and position. If the column
    ''' name is not in the band, the exception is logged and nothing is applied.
    ''' </summary>
    Public Sub mod_ultra_grid_SetAppereanceOfColumn(ByRef UltraGridMain As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal Column_Name As String, ByVal Column_HeaderText As String, ByVal Column_Format As String, ByVal Column_Width As String, ByVal Column_Header_Align As Infragistics.Win.HAlign, ByVal Column_Row_Align As Infragistics.Win.HAlign, ByVal Column_VisiblePosition As Integer)
        Try
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Hidden = False
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Header.Caption = Column_HeaderText
            ' Width comes in as text and is parsed by CInt. If the text is not numeric, the Hidden
            ' and Caption settings above are already applied, and the remaining settings are
            ' skipped.
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Width = CInt(Column_Width)
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).CellAppearance.TextHAlign = Column_Row_Align
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Header.Appearance.TextHAlign = Column_Header_Align
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Header.VisiblePosition = Column_VisiblePosition
            ' An empty format string leaves the column's existing Format as it is, rather than
            ' clearing it.
            If Column_Format <> "" Then
                UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Format = Column_Format
            End If

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as the band 0 version, but for the first child band (Bands(1)). The grid must
    ''' have a child band, or the exception is logged.
    ''' </summary>
    Public Sub mod_ultra_grid_SetAppereanceOfColumn_Band1(ByRef UltraGridMain As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal Column_Name As String, ByVal Column_HeaderText As String, ByVal Column_Format As String, ByVal Column_Width As String, ByVal Column_Header_Align As Infragistics.Win.HAlign, ByVal Column_Row_Align As Infragistics.Win.HAlign, ByVal Column_VisiblePosition As Integer)
        Try
            UltraGridMain.DisplayLayout.Bands(1).Columns.Item(Column_Name).Hidden = False
            UltraGridMain.DisplayLayout.Bands(1).Columns.Item(Column_Name).Header.Caption = Column_HeaderText
            UltraGridMain.DisplayLayout.Bands(1).Columns.Item(Column_Name).Width = CInt(Column_Width)
            UltraGridMain.DisplayLayout.Bands(1).Columns.Item(Column_Name).CellAppearance.TextHAlign = Column_Row_Align
            UltraGridMain.DisplayLayout.Bands(1).Columns.Item(Column_Name).Header.Appearance.TextHAlign = Column_Header_Align
            UltraGridMain.DisplayLayout.Bands(1).Columns.Item(Column_Name).Header.VisiblePosition = Column_VisiblePosition
            If Column_Format <> "" Then
                UltraGridMain.DisplayLayout.Bands(1).Columns.Item(Column_Name).Format = Column_Format
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the four navigation button names to grid actions that move the active cell by a page or
    ''' by one row. Any other name does nothing.
    ''' </summary>
    Public Sub mod_ultra_grid_NavigateBtnPresseed(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal ButtonName As String)
        Try
            Select Case ButtonName
                Case "UltraButton_page_up"
                    inGrid.PerformAction(UltraGridAction.PageUpCell)
                Case "UltraButton_up"
                    inGrid.PerformAction(UltraGridAction.AboveCell)
                Case "UltraButton_down"
                    inGrid.PerformAction(UltraGridAction.BelowCell)
                Case "UltraButton_page_down"
                    inGrid.PerformAction(UltraGridAction.PageDownCell)
            End Select

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the next row whose text in the given column starts with the letter, ignoring case, and
    ''' wraps around the end of the grid. For example, with 10 rows and the active row at index 3,
    ''' it checks rows 4 to 9, then rows 0 to 3. The matched row is selected and activated, but
    ''' other selected rows are not cleared.
    ''' </summary>
    Public Sub mod_ultra_grid_SelectRow_ByFirstLetter(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal v_ColumnName As String, SearchLetter As String)

        Try

            Dim n As Integer
            Dim firstLetter As String
            Dim Val As String
            Dim RowCount As Integer
            Dim ActiveRowIndex As Integer
            RowCount = inGrid.Rows.Count
            ' Without an active row there is no start point for the search, so the routine returns
            ' without selecting anything.
            If IsNothing(inGrid.ActiveRow) Then
                Exit Sub
            Else
                ActiveRowIndex = inGrid.ActiveRow.Index
            End If

            For n = ActiveRowIndex + 1 To RowCount - 1
                Val = CStr(inGrid.Rows(n).Cells(v_ColumnName).Value)
                firstLetter = Val.Substring(0, 1)
                If firstLetter.ToLower = SearchLetter.ToLower Then
                    inGrid.Rows(n).Selected = True
                    inGrid.Rows(n).Activate()
                    Exit Sub
                End If
            Next
            ' The wrap-around pass includes the active row itself, so if that row is the only
            ' match it stays selected.
            For n = 0 To ActiveRowIndex
                Val = CStr(inGrid.Rows(n).Cells(v_ColumnName).Value)
                firstLetter = Val.Substring(0, 1)
                If firstLetter.ToLower = SearchLetter.ToLower Then
                    inGrid.Rows(n).Selected = True
                    inGrid.Rows(n).Activate()
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Selects the first row whose cell starts with the search text. If none does, it shortens the
    ''' text and tries again, then falls back to earlier letters, and finally to the first row.
    ''' </summary>
    Public Sub mod_ultra_grid_SelectRow_By_StartText(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, search_cell As String, search_text As String)
        Try
            Dim n As Integer

            Dim LetterStatus As Boolean = False
            Dim Txt As String
            Dim letter As Char
            ' Taken from the trimmed text.
            Dim StopSearch As Integer = search_text.ToLower.Trim.Length
            Txt = search_text.ToLower.Trim
            inGrid.Selected.Rows.Clear()
            ' Each pass searches for a prefix one character shorter than the last. For example,
            ' "abc" tries "abc", then "ab", then "a". Once StopSearch reaches 0 the text stays at
            ' one character, and the loop ends when StopSearch drops below 0.
            While LetterStatus = False And StopSearch >= 0
                For n = 0 To inGrid.Rows.Count - 1

                    ' The match compares the lowercased cell text against Txt, which is already
                    ' lowercase and trimmed, so the comparison ignores case.
                    If inGrid.Rows(n).Cells((search_cell)).Value.ToString.ToLower.StartsWith(Txt) Then
                        inGrid.Selected.Rows.Clear()
                        inGrid.Rows(n).Selected = True
                        inGrid.Rows(n).Activate()
                        LetterStatus = True
                        With inGrid.DisplayLayout

                            ' Scrolls the first row scroll region so the matched row is on screen,
                            ' not just active.
                            .RowScrollRegions(0).ScrollRowIntoView(inGrid.Rows(n))
                        End With
                        Exit For
                    End If
                Next
                StopSearch -= 1
                If StopSearch > 0 Then
                    Txt = Txt.Substring(0, StopSearch)
                End If

            End While
            If LetterStatus = False Then
                ' No prefix matched, so the search moves to letters that come before the first
                ' typed letter. For example, typing "k" with no "k" rows tries "j", then "i", and
                ' so on down to "a".
                letter = CChar(search_text.Substring(0, 1).ToLower.ToCharArray.GetValue(0))
                letter = Convert.ToChar(Convert.ToInt64(letter) - 1)
                ' A few specific code values above 200 are remapped to the plain letters c, d or s
                ' before the backward letter walk starts.
                If Convert.ToInt64(letter) > 200 Then
                    Select Case Convert.ToInt64(letter)
                        Case 262
                            letter = "c"c
                        Case 268
                            letter = "c"c
                        Case 272
                            letter = "d"c
                        Case 352
                            letter = "s"c
                    End Select

                End If
                ' The walk stops at code 97 ("a"). Letters below that are never tried.
                While LetterStatus = False And Convert.ToInt64(letter) >= 97
                    For n = 0 To inGrid.Rows.Count - 1

                        If inGrid.Rows(n).Cells((search_cell)).Value.ToString.ToLower.StartsWith(CStr(letter)) Then
                            inGrid.Selected.Rows.Clear()
                            inGrid.Rows(n).Selected = True
                            inGrid.Rows(n).Activate()
                            LetterStatus = True
                            With inGrid.DisplayLayout

                                .RowScrollRegions(0).ScrollRowIntoView(inGrid.Rows(n))
                            End With

                            Exit For
                        End If
                    Next
                    letter = Convert.ToChar(Convert.ToInt64(letter) - 1)
                End While
                ' If neither the prefix search nor the letter walk found a row, the first row is
                ' selected, activated and scrolled into view.
                If LetterStatus = False Then
                    inGrid.Selected.Rows.Clear()
                    inGrid.Rows(0).Selected = True
                    inGrid.Rows(0).Activate()
                    LetterStatus = True
                    With inGrid.DisplayLayout

                        .RowScrollRegions(0).ScrollRowIntoView(inGrid.Rows(0))
                    End With
                End If
            End If

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Selects a row by a one-based position. For example, 5 selects index 4. The value 0 is
    ''' treated as 1, and a position past the end selects the first row. With 3 rows and position 5,
    ''' the check 3 &gt; 4 fails, so row 0 is chosen.
    ''' </summary>
    Public Sub mod_ultra_grid_SelectRow(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal v_lastRowIndex As Integer)
        Try
            Dim n As Integer
            Dim GridRowsCount As Integer
            Dim lastRowIndex As Integer = v_lastRowIndex
            GridRowsCount = inGrid.Rows.Count
            If GridRowsCount = 0 Then
                Exit Sub
            End If
            ' The inner handler covers indexes that are out of range, such as a negative position,
            ' by falling back to row 0 instead of logging an error.
            Try
                If lastRowIndex = 0 Then
                    lastRowIndex = 1
                End If
                If GridRowsCount > lastRowIndex - 1 Then
                    inGrid.Rows(lastRowIndex - 1).Selected = True
                    inGrid.Rows(lastRowIndex - 1).Activate()
                Else
                    inGrid.Rows(0).Selected = True
                    inGrid.Rows(0).Activate()
                End If
            Catch ex As Exception
                inGrid.Rows(0).Selected = True
                inGrid.Rows(0).Activate()
            End Try
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Selects the first top-level row whose cell, converted to text by mod_CONVERT_DATA, equals
    ''' the given value exactly. If no row matches, the selection is left unchanged.
    ''' </summary>
    Public Sub mod_ultra_grid_SelectRow(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal CellName As String, ByVal CellValue As String)
        Try
            Dim n As Integer
            Dim GridRowsCount As Integer
            GridRowsCount = inGrid.Rows.Count
            For n = 0 To GridRowsCount - 1
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inGrid.Rows(n).Cells(CellName).Value) = CellValue Then
                    inGrid.Rows(n).Selected = True
                    inGrid.Rows(n).Activate()
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Searches the data rows of the first child band under every parent row, using the same text
    ''' conversion and exact match. The first match is selected and activated.
    ''' </summary>
    Public Sub mod_ultra_grid_SelectRow_Band_1(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal CellName As String, ByVal CellValue As String)
        Try
            Dim band As UltraGridBand
            Dim currentRow As UltraGridRow

            band = inGrid.DisplayLayout.Bands(1)


            For Each currentRow In band.GetRowEnumerator(GridRowType.DataRow)
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(currentRow.Cells(CellName).Value) = CellValue Then
                    currentRow.Selected = True
                    currentRow.Activate()
                    Exit Sub
                End If
            Next

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Selects and activates the last top-level row. An empty grid is left as it is.
    ''' </summary>
    Public Sub mod_ultra_grid_SelectRow_Last(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try
            If inGrid.Rows.Count <> 0 Then
                inGrid.Rows((inGrid.Rows.Count - 1)).Selected = True
                inGrid.Rows((inGrid.Rows.Count - 1)).Activate()
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' When the grid has fewer than 500 top-level rows, every row and its descendants are expanded.
    ''' With 500 or more, only the rows currently visible in the active scroll region are expanded,
    ''' which limits the work on large grids.
    ''' </summary>
    Public Sub mod_ultra_grid_ExpandAll(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try
            If inGrid.Rows.Count < 500 Then

                inGrid.Rows.ExpandAll(True)
            Else
                ' Step 1. Get the visible rows of the active row scroll region.
                Dim rowScrollRegions As VisibleRowsCollection = inGrid.ActiveRowScrollRegion.VisibleRows

                ' Step 2. Loop through the collection and expand each visible row.
                For Each vRow As VisibleRow In rowScrollRegions
                    vRow.Row.ExpandAll()
                Next
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the expand helper with the same 500-row threshold. Below it everything is collapsed,
    ''' and at or above it only the visible rows in the active scroll region are collapsed.
    ''' </summary>
    Public Sub mod_ultra_grid_CollapseAll(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try
            If inGrid.Rows.Count < 500 Then

                inGrid.Rows.CollapseAll(True)
            Else
                ' Step 1. Get the visible rows of the active row scroll region.
                Dim rowScrollRegions As VisibleRowsCollection = inGrid.ActiveRowScrollRegion.VisibleRows

                ' Step 2. Loop through the collection and collapse each visible row.
                For Each vRow As VisibleRow In rowScrollRegions
                    vRow.Row.CollapseAll()
                Next
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1402011" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Module
