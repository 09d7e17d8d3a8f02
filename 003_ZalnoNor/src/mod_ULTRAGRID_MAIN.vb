' Helpers for an Infragistics UltraGrid that lock and hide columns, then reveal and style chosen
' ones, move the active row from navigation buttons, select and activate rows by letter, text
' prefix, position or cell values, and expand or collapse the row hierarchy. Column setup relies
' on call order: mod_ultra_grid_SetAllColumns_Unvisible_NoEdit hides every top-band column, and
' each later mod_ultra_grid_SetAppereanceOfColumn call un-hides only the column it names. Most
' routines catch their own exceptions and pass a numeric code plus the exception text to
' mod_LOG_ERRORS.mod_log_ErrorFileWrite. The Band_1 row selection and the Boolean functions
' instead swallow errors or report them through their return value.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Module mod_ULTRAGRID_MAIN

    ''' <summary>
    ''' Works only on band 0, so child-band columns keep their own visibility and activation. NoEdit
    ''' still lets a cell become active but stops it being edited, so rows can be selected while
    ''' data stays read-only.
    ''' </summary>
    Sub mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(ByRef inGrid As UltraGrid)

        Try

            For Each x As UltraGridColumn In inGrid.DisplayLayout.Bands(0).Columns

                x.CellActivation = Activation.NoEdit

                x.Hidden = True

            Next

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3006003556" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Shows one band 0 column and styles it in a fixed order. If Column_Name is not in the band,
    ''' the first lookup throws, the error is logged and nothing changes. Column_Width goes through
    ''' CInt, so "120" gives 120. A non-numeric width throws after Hidden and Caption are already
    ''' set, so the column ends up visible with only part of its styling.
    ''' </summary>
    Sub mod_ultra_grid_SetAppereanceOfColumn(ByRef UltraGridMain As UltraWinGrid.UltraGrid, _
                                             ByVal Column_Name As String, _
                                             ByVal Column_HeaderText As String, _
                                             ByVal Column_Format As String, _
                                             ByVal Column_Width As String, _
                                             ByVal Column_Header_Align As HAlign, _
                                             ByVal Column_Row_Align As HAlign, _
                                             ByVal Column_VisiblePosition As Integer)

        Try

            With UltraGridMain

                .DisplayLayout.Bands(0).Columns(Column_Name).Hidden = False

                .DisplayLayout.Bands(0).Columns(Column_Name).Header.Caption = Column_HeaderText

                .DisplayLayout.Bands(0).Columns(Column_Name).Width = CInt(Column_Width)

                .DisplayLayout.Bands(0).Columns(Column_Name).CellAppearance.TextHAlign = Column_Row_Align

                .DisplayLayout.Bands(0).Columns(Column_Name).Header.Appearance.TextHAlign = Column_Header_Align

                .DisplayLayout.Bands(0).Columns(Column_Name).Header.VisiblePosition = Column_VisiblePosition

                ' An empty format leaves the column's current Format untouched, so "" cannot be
                ' used to clear a format.
                If Column_Format = "" Then

                Else
                    .DisplayLayout.Bands(0).Columns(Column_Name).Format = Column_Format

                End If
                

            End With

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3006003557" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same steps as the band 0 version but on Bands(1), with its own log code. A grid with only
    ''' one band throws on the first lookup and nothing is changed.
    ''' </summary>
    Sub mod_ultra_grid_SetAppereanceOfColumn_Band1(ByRef UltraGridMain As UltraWinGrid.UltraGrid, _
                                             ByVal Column_Name As String, _
                                             ByVal Column_HeaderText As String, _
                                             ByVal Column_Format As String, _
                                             ByVal Column_Width As String, _
                                             ByVal Column_Header_Align As HAlign, _
                                             ByVal Column_Row_Align As HAlign, _
                                             ByVal Column_VisiblePosition As Integer)

        Try

            With UltraGridMain

                .DisplayLayout.Bands(1).Columns(Column_Name).Hidden = False

                .DisplayLayout.Bands(1).Columns(Column_Name).Header.Caption = Column_HeaderText

                .DisplayLayout.Bands(1).Columns(Column_Name).Width = CInt(Column_Width)

                .DisplayLayout.Bands(1).Columns(Column_Name).CellAppearance.TextHAlign = Column_Row_Align

                .DisplayLayout.Bands(1).Columns(Column_Name).Header.Appearance.TextHAlign = Column_Header_Align

                .DisplayLayout.Bands(1).Columns(Column_Name).Header.VisiblePosition = Column_VisiblePosition

                If Column_Format = "" Then

                Else
                    .DisplayLayout.Bands(1).Columns(Column_Name).Format = Column_Format

                End If


            End With

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3007343557" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Button names are matched exactly and case-sensitively. Any other name falls through the
    ''' Select Case and does nothing. The page buttons move to the first or last row of the visible
    ''' page rather than scrolling a page.
    ''' </summary>
    Sub mod_ultra_grid_NavigateBtnPresseed(ByRef inGrid As UltraGrid, ByVal ButtonName As String)

        Try

            Select Case ButtonName

                Case "UltraButton_page_up" : inGrid.PerformAction(UltraGridAction.FirstRowInPage)

                Case "UltraButton_up" : inGrid.PerformAction(UltraGridAction.AboveRow)

                Case "UltraButton_down" : inGrid.PerformAction(UltraGridAction.BelowRow)

                Case "UltraButton_page_down" : inGrid.PerformAction(UltraGridAction.LastRowInPage)

            End Select

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("91224011" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Searches cyclically for the next row whose cell in v_ColumnName starts with SearchLetter,
    ''' comparing both lowercased, starting just after the active row and wrapping to the top. With
    ''' no active row it returns at once. Example: 5 rows with row 3 active checks row 4, then rows
    ''' 0 to 3.
    ''' </summary>
    Sub mod_ultra_grid_SelectRow_ByFirstLetter(ByRef inGrid As UltraGrid, ByVal v_ColumnName As String, ByVal SearchLetter As String)

        Try

            Dim RowsMaxIndex As Integer = inGrid.Rows.Count

            Dim ActRoweIndex As Integer

            If inGrid.ActiveRow IsNot Nothing Then

                ActRoweIndex = inGrid.ActiveRow.Index

            Else

                Exit Sub

            End If


            'PO PUSTIM KOMPLETEN

            For i As Integer = (ActRoweIndex + 1) To (RowsMaxIndex - 1)

                ' An empty cell text makes Substring(0, 1) throw, so the whole search stops there
                ' with a logged error rather than skipping that row.
                Dim StsText As String = CStr(inGrid.Rows(i).Cells(v_ColumnName).Value)

                Dim firstLetter As String = StsText.Substring(0, 1)

                If firstLetter.ToLower = SearchLetter.ToLower Then

                    ' Setting Selected adds this row to any rows already selected, because the
                    ' selection is not cleared first.
                    inGrid.Rows(i).Selected = True

                    inGrid.Rows(i).Activate()

                    Exit Sub

                End If

            Next

            ' The wrap-around pass runs up to and including the active row, so if that row is the
            ' only match it is simply re-activated.
            For i As Integer = 0 To ActRoweIndex

                Dim StsText As String = CStr(inGrid.Rows(i).Cells(v_ColumnName).Value)

                Dim firstLetter As String = StsText.Substring(0, 1)

                If firstLetter.ToLower = SearchLetter.ToLower Then

                    inGrid.Rows(i).Selected = True

                    inGrid.Rows(i).Activate()

                    Exit Sub

                End If

            Next

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3006003561" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Looks for the row whose search_cell text starts with the longest possible prefix of the
    ''' trimmed, lowercased search_text. It then falls back to earlier letters of the alphabet, and
    ''' finally to the first row. Only one row ends up selected, and it is scrolled into view in the
    ''' first scroll region.
    ''' </summary>
    Sub mod_ultra_grid_SelectRow_By_StartText(ByRef inGrid As UltraGrid, ByVal search_cell As String, ByVal search_text As String)

        Try

            Dim found As Boolean = False

            Dim StartTextLen As Integer = search_text.ToLower.Trim.Length

            Dim StarText As String = search_text.ToLower.Trim

            ' Clearing first makes the matched row the only selection, unlike the other selectors
            ' in this module.
            inGrid.Selected.Rows.Clear()

            ' The prefix shrinks by one character per pass. For "mar" the passes scan "mar", "ma",
            ' "m", and then "m" again, because the Substring step is skipped once the length
            ' reaches 0 and the loop runs once more before the length goes negative.
            While found = False And StartTextLen >= 0

                'PO PUSTIM KOMPLETEN

                For i As Integer = 0 To (inGrid.Rows.Count - 1)

                    If inGrid.Rows(i).Cells(search_cell).Value.ToString.ToLower.StartsWith(StarText) Then
                        inGrid.Selected.Rows.Clear()
                        inGrid.Rows(i).Selected = True
                        inGrid.Rows(i).Activate()
                        found = True
                        With inGrid.DisplayLayout
                            .RowScrollRegions(0).ScrollRowIntoView(inGrid.Rows(i))
                        End With
                        Exit For
                    End If

                Next i

                StartTextLen = StartTextLen - 1

                If StartTextLen > 0 Then StarText = StarText.Substring(0, StartTextLen)

            End While

            If found = False Then

                ' Takes the first character of the untrimmed search_text, so a leading space is
                ' used as is. With an empty search_text the earlier empty prefix matches any row,
                ' so this line is reached only when the grid has no rows; Substring then throws
                ' and the error is logged.
                Dim c1 As Char = CChar(search_text.Substring(0, 1).ToLower.ToCharArray.GetValue(0))

                ' Steps back one code point, so a search for "mar" with no "m" rows next tries
                ' "l".
                c1 = Convert.ToChar(Convert.ToInt64(c1) - 1)

                ' After the decrement, code points 262 and 268 map to "c", 272 to "d" and 352 to
                ' "s", so the backward walk carries on from a basic Latin letter. Any other value
                ' above 200 is kept and walks down one code point per pass.
                If Convert.ToInt64(c1) > 200 Then

                    Select Case Convert.ToInt64(c1)
                        Case 262 : c1 = CChar("c")
                        Case 268 : c1 = CChar("c")
                        Case 272 : c1 = CChar("d")
                        Case 352 : c1 = CChar("s")
                    End Select

                End If

                ' The walk stops once the character falls below 97, the code of "a". Starting from
                ' "c", it tries "b" and then "a" before giving up.
                While found = False And Convert.ToInt64(c1) >= 97

                    For i As Integer = 0 To (inGrid.Rows.Count - 1)

                        If inGrid.Rows(i).Cells(search_cell).Value.ToString.ToLower.StartsWith(c1) Then
                            inGrid.Selected.Rows.Clear()
                            inGrid.Rows(i).Selected = True
                            inGrid.Rows(i).Activate()
                            found = True
                            With inGrid.DisplayLayout
                                .RowScrollRegions(0).ScrollRowIntoView(inGrid.Rows(i))
                            End With
                            Exit For
                        End If

                    Next i

                    c1 = Convert.ToChar(Convert.ToInt64(c1) - 1)

                End While

                ' As a last resort the first row is selected. With zero rows, Rows(0) throws and
                ' the outer handler logs the error.
                If found = False Then

                    inGrid.Selected.Rows.Clear()
                    inGrid.Rows(0).Selected = True
                    inGrid.Rows(0).Activate()
                    found = True
                    With inGrid.DisplayLayout
                        .RowScrollRegions(0).ScrollRowIntoView(inGrid.Rows(0))
                    End With
                End If

            End If

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3006003562" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Selects by 1-based position: v_lastRowIndex n selects row n - 1, and 0 is treated as 1. With
    ''' 5 rows, 5 selects row 4 and 7 selects row 0, because 5 &gt; 6 is false. A negative value
    ''' such as -2 passes the test (5 &gt; -3), so Rows(-3) throws and the inner handler selects row
    ''' 0.
    ''' </summary>
    Sub mod_ultra_grid_SelectRow(ByRef inGrid As UltraGrid, ByVal v_lastRowIndex As Integer)

        Try

            Dim LastIndex As Integer = v_lastRowIndex

            Dim RowsNum As Integer = inGrid.Rows.Count

            If RowsNum = 0 Then

                Exit Sub

            End If

            Try

                If LastIndex = 0 Then LastIndex = 1

                If RowsNum > LastIndex - 1 Then

                    inGrid.Rows(LastIndex - 1).Selected = True

                    inGrid.Rows(LastIndex - 1).Activate()

                Else

                    inGrid.Rows(0).Selected = True

                    inGrid.Rows(0).Activate()

                End If

            Catch ex2 As Exception

                inGrid.Rows(0).Selected = True

                inGrid.Rows(0).Activate()

            End Try

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3006003559" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Selects the first top-level row whose cell text, as returned by
    ''' mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT, equals CellValue. Later matches are
    ''' ignored, and with no match nothing is selected or activated.
    ''' </summary>
    Sub mod_ultra_grid_SelectRow(ByRef inGrid As UltraGrid, ByVal CellName As String, ByVal CellValue As String)

        Try

            Dim RowsNumber As Integer = inGrid.Rows.Count

            Dim lastIndex_ForSelect As Integer = RowsNumber - 1

            For j As Integer = 0 To lastIndex_ForSelect

                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inGrid.Rows(j).Cells(CellName).Value) = CellValue Then

                    inGrid.Rows(j).Selected = True

                    inGrid.Rows(j).Activate()

                    Exit Sub

                End If

            Next

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3006003558" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Enumerates data rows of band 1 under all parent rows, not just under the active parent, and
    ''' activates the first match. A missing band or column is swallowed without any log entry.
    ''' </summary>
    Sub mod_ultra_grid_SelectRow_Band_1(ByRef inGrid As UltraGrid, ByVal CellName As String, ByVal CellValue As String)

        Try

            Dim RowTileBand As UltraGridBand = inGrid.DisplayLayout.Bands(1)

            For Each x As UltraGridRow In RowTileBand.GetRowEnumerator(Infragistics.Win.UltraWinGrid.GridRowType.DataRow)

                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(x.Cells(CellName).Value) = CellValue Then

                    x.Selected = True

                    x.Activate()

                    Exit Sub

                End If

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The empty-grid branch does nothing. This routine and mod_ultra_grid_SelectRow_First share
    ''' the same log code, so the log alone does not tell them apart.
    ''' </summary>
    Sub mod_ultra_grid_SelectRow_Last(ByRef inGrid As UltraGrid)

        Try

            If inGrid.Rows.Count = 0 Then

            Else

                inGrid.Rows(inGrid.Rows.Count - 1).Selected = True

                inGrid.Rows(inGrid.Rows.Count - 1).Activate()

            End If

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("53645636463" & vbNewLine & ex.ToString)

        End Try

    End Sub

    Sub mod_ultra_grid_SelectRow_First(ByRef inGrid As UltraGrid)

        Try

            If inGrid.Rows.Count = 0 Then

            Else

                inGrid.Rows(0).Selected = True

                inGrid.Rows(0).Activate()

            End If

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("53645636463" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same first-match rule as the CellName/CellValue overload of mod_ultra_grid_SelectRow. It
    ''' returns True only when a row was selected, and False when nothing matched or an error
    ''' occurred.
    ''' </summary>
    Function mod_ultra_grid_SelectRow_ByValue(ByRef inGrid As UltraGrid, ByVal CellName As String, ByVal CellValue As String) As Boolean

        Try

            For j As Integer = 0 To (inGrid.Rows.Count - 1)

                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inGrid.Rows(j).Cells(CellName).Value) = CellValue Then

                    inGrid.Rows(j).Selected = True

                    inGrid.Rows(j).Activate()

                    Return True

                End If

            Next

            Return False

        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Uses the same 1-based position rule as the index overload of mod_ultra_grid_SelectRow. It
    ''' returns False only for an empty grid or a failure before the inner block. Inside that block,
    ''' both the normal path and the inner catch return True.
    ''' </summary>
    Function mod_ultra_grid_SelectRow_ByIndex(ByRef inGrid As UltraGrid, ByVal v_lastRowIndex As Integer) As Boolean

        Try

            Dim LastIndex As Integer = v_lastRowIndex

            Dim RowsNum As Integer = inGrid.Rows.Count

            If RowsNum = 0 Then

                Return False

            End If

            Try

                If LastIndex = 0 Then LastIndex = 1

                If RowsNum > LastIndex - 1 Then

                    inGrid.Rows(LastIndex - 1).Selected = True

                    inGrid.Rows(LastIndex - 1).Activate()

                Else

                    inGrid.Rows(0).Selected = True

                    inGrid.Rows(0).Activate()

                End If

                Return True

            Catch ex2 As Exception

                Return True

            End Try

        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' A row must match both cells. The second cell is read only when the first matches, and the
    ''' first row that satisfies both wins.
    ''' </summary>
    Sub mod_ultra_grid_SelectRow_By2ColumnValues(ByRef inGrid As UltraGrid, ByVal CellName1 As String, ByVal CellValue1 As String, ByVal CellName2 As String, ByVal CellValue2 As String)

        Try

            Dim RowsNumber As Integer = inGrid.Rows.Count

            Dim lastIndex_ForSelect As Integer = RowsNumber - 1

            For j As Integer = 0 To lastIndex_ForSelect

                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inGrid.Rows(j).Cells(CellName1).Value) = CellValue1 Then

                    If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inGrid.Rows(j).Cells(CellName2).Value) = CellValue2 Then

                        inGrid.Rows(j).Selected = True

                        inGrid.Rows(j).Activate()

                        Exit Sub

                    End If

                End If

            Next

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3006003558" & vbNewLine & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Rows.Count counts top-level rows. Under 500, every row is expanded recursively. From 500
    ''' upward, only rows currently visible in the active scroll region are expanded, each with its
    ''' descendants, which limits the work on large grids.
    ''' </summary>
    Sub mod_ultra_grid_ExpandAll(ByRef inGrid As UltraGrid)

        Try

            If inGrid.Rows.Count < 500 Then

                inGrid.Rows.ExpandAll(True)

            Else

                Dim vRowEnum As VisibleRowsCollection = inGrid.ActiveRowScrollRegion.VisibleRows

                For Each x As VisibleRow In vRowEnum

                    x.Row.ExpandAll()

                Next


            End If

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3676003558" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors mod_ultra_grid_ExpandAll with the same 500-row threshold. Top-level rows outside the
    ''' visible area stay as they are in the large-grid case.
    ''' </summary>
    Sub mod_ultra_grid_CollapseAll(ByRef inGrid As UltraGrid)

        Try

            If inGrid.Rows.Count < 500 Then

                inGrid.Rows.CollapseAll(True)

            Else

                Dim vrowEnum As VisibleRowsCollection = inGrid.ActiveRowScrollRegion.VisibleRows

                For Each x As VisibleRow In vrowEnum

                    x.Row.CollapseAll()

                Next


            End If

        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3686003558" & vbNewLine & ex.ToString)

        End Try

    End Sub

End Module
