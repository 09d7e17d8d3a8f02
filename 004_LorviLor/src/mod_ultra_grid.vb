' Helpers for an Infragistics UltraGrid: hide and lock every first-band column, reveal and style
' chosen columns by key, move through rows by button name, and select the first or last row.
' Calling SetAllColumns_Unvisible_NoEdit before the column-styling routines leaves only the styled
' columns visible, because those routines set Hidden back to False. Every routine catches any
' exception, logs a numeric code plus the exception text through mod_log_ErrorFileWrite and
' returns, so failures never reach the caller.
Imports Infragistics.Win.UltraWinGrid

Public Module mod_ultra_grid


    ''' <summary>
    ''' Touches only band 0, so child bands keep their visibility and editing settings. NoEdit lets
    ''' a cell be activated but not edited.
    ''' </summary>
    Public Sub mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(ByRef inGrid As UltraGrid)
        Try
            ' -----------
            Dim oCol As UltraGridColumn
            For Each oCol In inGrid.DisplayLayout.Bands(0).Columns
                ' ---
                oCol.CellActivation = Activation.NoEdit
                oCol.Hidden = True
                ' ---
            Next
            ' -----------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006003556" & vbNewLine & ex.ToString) : Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Column_Width arrives as a string and is converted with CInt: "120" becomes 120. A
    ''' non-numeric value such as "abc" throws after Hidden and Caption are already set, so the
    ''' column stays visible with its new caption but keeps its old width, alignment and position.
    ''' An unknown Column_Name throws on the first line and changes nothing.
    ''' </summary>
    Public Sub mod_ultra_grid_SetAppereanceOfColumn(ByRef UltraGridMain As UltraGrid, _
                                                    ByVal Column_Name As String, _
                                                    ByVal Column_HeaderText As String, _
                                                    ByVal Column_Format As String, _
                                                    ByVal Column_Width As String, _
                                                    ByVal Column_Header_Align As Infragistics.Win.HAlign, _
                                                    ByVal Column_Row_Align As Infragistics.Win.HAlign, _
                                                    ByVal Column_VisiblePosition As Integer)
        Try

            ' -----
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Hidden = False
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Header.Caption = Column_HeaderText
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Width = CInt(Column_Width)
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).CellAppearance.TextHAlign = Column_Row_Align
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Header.Appearance.TextHAlign = Column_Header_Align
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Header.VisiblePosition = Column_VisiblePosition
            ' An empty format leaves any existing column format in place rather than clearing it.
            If Column_Format <> "" Then
                UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Format = Column_Format
            End If
            ' -----

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006003557" & vbNewLine & ex.ToString) : Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Same steps as SetAppereanceOfColumn but without width and visible position, which stay as
    ''' they are. It logs the same error code 3006003557, so a log entry cannot tell the two
    ''' routines apart.
    ''' </summary>
    Public Sub mod_ultra_grid_SetAppereanceOfColumn_RowLayout(ByRef UltraGridMain As UltraGrid, _
                                                    ByVal Column_Name As String, _
                                                    ByVal Column_HeaderText As String, _
                                                    ByVal Column_Format As String, _
                                                    ByVal Column_Header_Align As Infragistics.Win.HAlign, _
                                                    ByVal Column_Row_Align As Infragistics.Win.HAlign)
        Try

            ' -----
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Hidden = False
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Header.Caption = Column_HeaderText
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).CellAppearance.TextHAlign = Column_Row_Align
            UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Header.Appearance.TextHAlign = Column_Header_Align
            If Column_Format <> "" Then
                UltraGridMain.DisplayLayout.Bands(0).Columns.Item(Column_Name).Format = Column_Format
            End If
            ' -----

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006003557" & vbNewLine & ex.ToString) : Exit Sub
        End Try
    End Sub

    Public Sub mod_ultra_grid_NavigateBtnPresseed(ByRef inGrid As UltraGrid, ByVal ButtonName As String)
        Try
            ' Any button name other than these four does nothing.
            Select Case ButtonName

                Case "UltraButton_page_up"
                    inGrid.PerformAction(UltraGridAction.PrevPage)
                Case "UltraButton_up"
                    inGrid.PerformAction(UltraGridAction.PrevRow)
                Case "UltraButton_down"
                    inGrid.PerformAction(UltraGridAction.NextRow)
                Case "UltraButton_page_down"
                    inGrid.PerformAction(UltraGridAction.NextPage)

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("91224011" & vbNewLine & ex.ToString) : Exit Sub
        End Try
    End Sub

    Public Sub mod_ultra_grid_SelectLastRow(ByRef inGrid As UltraGrid)
        Try
            ' -----------
            If inGrid.Rows.Count <> 0 Then
                inGrid.Rows(inGrid.Rows.Count - 1).Selected = True
                inGrid.Rows(inGrid.Rows.Count - 1).Activate()
            End If
            ' -----------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006003559" & vbNewLine & ex.ToString) : Exit Sub
        End Try
    End Sub

    Public Sub mod_ultra_grid_SelectFirstRow(ByRef inGrid As UltraGrid)
        Try
            ' -----------
            If inGrid.Rows.Count <> 0 Then
                inGrid.Rows(0).Selected = True
                inGrid.Rows(0).Activate()
            End If
            ' -----------
        Catch ex As Exception
            ' Shares error code 3006003559 with SelectLastRow.
            Call mod_log_ErrorFileWrite("3006003559" & vbNewLine & ex.ToString) : Exit Sub
        End Try
    End Sub

End Module
