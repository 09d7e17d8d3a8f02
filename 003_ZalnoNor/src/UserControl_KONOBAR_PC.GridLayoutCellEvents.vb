' Drives the main item grid of the user control. The layout handler configures the columns once.
' The cell and row handlers react to item entry by ar_sifra, scanned barcodes and quantity edits.
' Each accepted entry fills its row through UltraGrid_Main_FILL_UNESENA_SIFRA, then recalculates
' and redisplays the bill totals, and finally sends the item name, price and total to
' DisplayKupacObj. Several handlers treat a row whose ar_sifra and ar_barcode are both DBNull as
' empty and delete it, then return focus to the entry row through UltraGrid_Main_NEW_ROW_CELL. The
' KeyPress handler decides, per column, which keys may open a cell editor and seeds that editor
' with the pressed character.
#Region "IMPORTS"

Imports Infragistics.Win.UltraWinGrid
Imports BluePOS.RTABLE

Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel.Design
Imports Infragistics.Win

Imports Infragistics.Win.Misc

#End Region

Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

#Region "EVENT - ULTRA GRID KONOBAR"

    ''' <summary>
    ''' Every band-0 column starts out hidden and read-only. Style is then applied grid-wide, and
    ''' only after that are the configured columns passed to mod_ultra_grid_SetAppereanceOfColumn. A
    ''' column that appears in the data but is never configured below is therefore left hidden and
    ''' read-only by this handler.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

#Region "GRID - VISIBLE"

            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns

                col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                col.Hidden = True

            Next

#End Region

#Region "GRID STYLE"

            ' AutoFree sizing with a limit of 4 lines lets a row grow to fit wrapped text, but no
            ' taller than four lines.
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 4

            Me.UltraGrid_Main.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' Headers use a fixed 14-point, non-bold font that does not depend on the configured
            ' cell font size.
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 14
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            Me.UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = CType(1, Infragistics.Win.UltraWinGrid.AllowColSizing)

            ' The grid's base font takes the configured size; the per-column sizes further down
            ' are offsets from this same value.
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC

#End Region

#Region "GRID - VISIBLE RAC"

            ' Only one identifier column is configured: ar_barcode when a barcode scanner is in
            ' use, otherwise ar_sifra. AfterCellUpdate branches on which of these two keys was
            ' edited.
            If varConfig_BARCODE_SCANNER.BarCode_IsUsed = False Then
                mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_sifra", str_UC_Konobar_GridHeader_SIFRA, "", 45, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Else
                mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_barcode", str_UC_Konobar_GridHeader_BAR_CODE, "", 45, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            End If

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_naziv", str_UC_Konobar_GridHeader_NAZIV, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            ' The note column is configured only when the setting is on. The font and multi-line
            ' lines below still address it either way.
            If varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_PRIKAZ_ARTIKAL_NAPOMENA = True Then
                mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "wkss_nar_napomena", str_UC_Konobar_GridHeader_NAPOMENA, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            End If

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ar_jmj", str_UC_Konobar_GridHeader_JMJ, "", 35, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            ' Quantities show two decimals (N2) when fractional quantities are enabled and none
            ' (N0) otherwise. For example, 2.25 displays as 2.25 or as 2.
            If varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA = True Then
                mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "wkss_kolicina", str_UC_Konobar_GridHeader_KOLICINA, "N2", 45, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Else
                mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "wkss_kolicina", str_UC_Konobar_GridHeader_KOLICINA, "N0", 45, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            End If

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "wkss_popust", str_UC_Konobar_GridHeader_POPUST, "N2", 34, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "wkss_cijena", str_UC_Konobar_GridHeader_CIJENA, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "wkss_iznos", str_UC_Konobar_GridHeader_IZNOS, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

            '==== SLIJEDOVI NARUDZBE
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                ' The sequence column is configured only when both the order feature and sequences
                ' are enabled.
                If varConfig_RAD_NARUDZBE.var_CONFIG_SLIJEDOVI = True Then
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "wkss_nar_slijed_oznaka", str_UC_Konobar_GridHeader_SLIJED, "", 24, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
                End If
            End If

            '==== FONTSIZE EDIT
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC
            ' Font sizes are offsets from the configured base size. With a base of 14, ar_jmj and
            ' wkss_cijena get 13, wkss_popust gets 12 and wkss_nar_napomena gets 9. ar_sifra,
            ' ar_barcode, ar_naziv, wkss_kolicina and wkss_iznos stay at 14.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_barcode").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC - 1
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC - 5
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_popust").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC - 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC - 1
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC

            ' Only the name and amount columns are bold, overriding the non-bold cell default set
            ' earlier in this handler.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Multi-line is switched back off for every listed column except wkss_nar_napomena.
            ' With the grid-wide CellMultiLine set to True, only the note text wraps and drives
            ' the AutoFree row height.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_barcode").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_popust").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_cijena").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_iznos").CellMultiLine = Infragistics.Win.DefaultableBoolean.False

#End Region

        Catch ex As Exception
            ' The fixed numeric prefix tells which handler logged the exception, since each
            ' handler in this class writes a different one.
            mod_log_ErrorFileWrite("250119770018" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' When focus leaves a cell of an existing row that has neither ar_sifra nor ar_barcode, that
    ''' row is removed and focus is sent back to the entry row.
    ''' </summary>
    Private Sub UltraGrid_Main_BeforeCellDeactivate(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles UltraGrid_Main.BeforeCellDeactivate
        Try

            If Not (UltraGrid_Main.ActiveCell Is Nothing) Then
                ' The add row is excluded because being empty is its normal state before an item
                ' is chosen.
                If Not UltraGrid_Main.ActiveCell.Row.IsAddRow Then
                    ' And (not AndAlso) evaluates both comparisons; the row counts as empty only
                    ' when both values are DBNull.
                    If UltraGrid_Main.ActiveCell.Row.Cells.Item("ar_sifra").Value Is DBNull.Value And UltraGrid_Main.ActiveCell.Row.Cells.Item("ar_barcode").Value Is DBNull.Value Then
                        ' Delete(False) removes the row without a confirmation prompt. UpdateData
                        ' then commits pending grid changes before the repaint and the focus move.
                        UltraGrid_Main.ActiveCell.Row.Delete(False)
                        UltraGrid_Main.UpdateData()
                        UltraGrid_Main.Refresh()
                        Call UltraGrid_Main_NEW_ROW_CELL()
                    End If
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770019" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the edited column. An ar_sifra value is looked up directly, an ar_barcode
    ''' value goes through the barcode parser (which also returns a quantity), and a wkss_kolicina
    ''' change recalculates its row. Each successful branch then recalculates the bill totals,
    ''' redisplays them and updates the customer display.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterCellUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid_Main.AfterCellUpdate
        Try

            ' Only values committed from edit mode are processed; an update to a cell that is not
            ' in edit mode is ignored here.
            If e.Cell.IsInEditMode = False Then
                Exit Sub
            End If

            If e.Cell.Column.Key = "ar_sifra" Then

                ' A lookup result of Nothing means no item matched the entered value. The row is
                ' then deleted and focus returns to the entry row.
                Dim row_ARTIKAL_SELECT As DataRow = modKonobar_Get_ARTIKAL_BySifra_Row(e.Cell.Value)

                If row_ARTIKAL_SELECT Is Nothing Then
                    e.Cell.Row.Delete(False)
                    Call UltraGrid_Main_NEW_ROW_CELL()
                Else

                    Dim row_UNOS As UltraGridRow = e.Cell.Row

                    ' For an item entered by ar_sifra the quantity argument is always 1; the
                    ' barcode branch passes the parsed quantity instead.
                    Call UltraGrid_Main_FILL_UNESENA_SIFRA(row_UNOS, row_ARTIKAL_SELECT, 1)

                    ' With the KOLICINA setting, focus moves to the quantity cell of the same row
                    ' so a quantity can be typed next. Otherwise focus goes straight to the entry
                    ' row for the next item.
                    If varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_ADD_ARTICLE_SIFRA_OR_BARCODE = enum_ADD_ARTICLE_SIFRA_OR_BARCODE.KOLICINA Then
                        Me.UltraGrid_Main.ActiveCell = UltraGrid_Main.ActiveRow.Cells.Item("wkss_kolicina")
                        Me.UltraGrid_Main.UpdateData() '##### BITNO ZA AUTO RECALCULATE
                    Else
                        Call UltraGrid_Main_NEW_ROW_CELL()
                    End If

                    ' Totals are recalculated before ReDisplay_TotalValues runs and before
                    ' Total_Ukupno is read for the customer display.
                    Call v_Current_RACUN.Recalculate_TOTALS()

                    Call Me.ReDisplay_TotalValues()

                    ' Name and price are read back from the filled row through the mod_convert
                    ' helpers. They are then sent, with str_PT_UK and the bill total, to the
                    ' customer display.
                    var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row_UNOS.Cells.Item("ar_naziv").Value)
                    var_cijena_artikla = mod_convert_data_DB_To_APP_Get_DOUBLE(row_UNOS.Cells.Item("wkss_cijena").Value)
                    ' The custom pattern ####,##0.00 shows 1234.5 as 1,234.50, using the current
                    ' culture's separators.
                    DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, var_cijena_artikla.ToString("####,##0.00"), str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                End If


            ElseIf e.Cell.Column.Key = "ar_barcode" Then

                ' The raw cell text goes to the parser. Its result carries the matched article
                ' row, a quantity, and CalculatedBarCode, which the error message uses.
                Dim varBarCodeFromScanner As String = mod_convert_data_DB_To_APP_Get_TEXT(e.Cell.Value)

                Dim result As cls_rest_BARCODE_RESULT = mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_MAIN(varBarCodeFromScanner)

                ' When no article matches, three beeps sound if the scanner and its sound signal
                ' are enabled, and a timed error box shows the computed barcode. Because
                ' ShowDialog blocks until that box closes, the row is deleted only afterwards, and
                ' then focus returns to the entry row.
                If result.Article_Row Is Nothing Then
                    If varConfig_BARCODE_SCANNER.BarCode_IsUsed Then
                        If varConfig_BARCODE_SCANNER.BarCode_SoundSignal Then
                            Call mod_Audio_PLAY_BEEP_X_3()
                        End If
                    End If
                    Dim ShowMain_c As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_BarCodeNoArticles & " - " & result.CalculatedBarCode & ".", Enum_MessageBox.MSG_ERROR)
                    ShowMain_c.ShowDialog()
                    e.Cell.Row.Delete(False)
                    Call UltraGrid_Main_NEW_ROW_CELL()
                Else

                    Dim row_UNOS As UltraGridRow = e.Cell.Row

                    ' Unlike the ar_sifra branch, the quantity here comes from the parsed barcode
                    ' result.
                    Call UltraGrid_Main_FILL_UNESENA_SIFRA(row_UNOS, result.Article_Row, result.Kolicina)

                    If varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_ADD_ARTICLE_SIFRA_OR_BARCODE = enum_ADD_ARTICLE_SIFRA_OR_BARCODE.KOLICINA Then
                        Me.UltraGrid_Main.ActiveCell = UltraGrid_Main.ActiveRow.Cells.Item("wkss_kolicina")
                        Me.UltraGrid_Main.UpdateData() '##### BITNO ZA AUTO RECALCULATE
                    Else
                        Call UltraGrid_Main_NEW_ROW_CELL()
                    End If

                    Call v_Current_RACUN.Recalculate_TOTALS()

                    Call Me.ReDisplay_TotalValues()

                    var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row_UNOS.Cells.Item("ar_naziv").Value)
                    var_cijena_artikla = mod_convert_data_DB_To_APP_Get_DOUBLE(row_UNOS.Cells.Item("wkss_cijena").Value)
                    DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, var_cijena_artikla.ToString("####,##0.00"), str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                    ' A single beep confirms a successful scan, in contrast to the three beeps for
                    ' an unmatched one.
                    If varConfig_BARCODE_SCANNER.BarCode_IsUsed Then
                        If varConfig_BARCODE_SCANNER.BarCode_SoundSignal Then
                            Call mod_Audio_PLAY_BEEP_X_1()
                        End If
                    End If

                End If

            ElseIf e.Cell.Column.Key = "wkss_kolicina" Then


                ' The row is recalculated for its new quantity first. CommitRow then commits it,
                ' and only after that are the bill totals recalculated.
                Call UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(e.Cell.Row)

                Me.UltraGrid_Main.PerformAction(UltraGridAction.CommitRow)

                Call v_Current_RACUN.Recalculate_TOTALS()

                Call Me.ReDisplay_TotalValues()

                ' Name and price come from the edited row itself, since focus may have moved
                ' elsewhere by now.
                var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(e.Cell.Row.Cells.Item("ar_naziv").Value)
                var_cijena_artikla = mod_convert_data_DB_To_APP_Get_DOUBLE(e.Cell.Row.Cells.Item("wkss_cijena").Value)
                DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, var_cijena_artikla.ToString("####,##0.00"), str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770020" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Selects each newly activated cell and makes it editable at cell level. The KeyPress handler
    ''' may later set NoEdit again on particular cells, depending on column and row.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterCellActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterCellActivate
        Try

            Dim cell As UltraGridCell = UltraGrid_Main.ActiveCell

            If Not (cell Is Nothing) Then

                cell.Selected = True
                UltraGrid_Main.PerformAction(CType(44, UltraGridAction))

                cell.Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit

                '##### DODJELA NOVOG REDA ********************************************

                If cell.Row.IsAddRow = True Then
                    ' On the add row, while it has neither ar_sifra nor ar_barcode, activating any
                    ' column other than ar_sifra, ar_barcode or ar_naziv sends focus back through
                    ' UltraGrid_Main_NEW_ROW_CELL.
                    If cell.Row.Cells.Item("ar_sifra").Value Is DBNull.Value And cell.Row.Cells.Item("ar_barcode").Value Is DBNull.Value Then
                        If (cell.Column.Key <> "ar_sifra") And (cell.Column.Key <> "ar_barcode") And (cell.Column.Key <> "ar_naziv") Then
                            Call UltraGrid_Main_NEW_ROW_CELL()
                        End If
                    End If
                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770021" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When an edit of ar_sifra or ar_barcode is cancelled, pending changes are committed and focus
    ''' returns to the entry row. Cancelled edits of other columns get no extra handling here.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterCellCancelUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid_Main.AfterCellCancelUpdate
        Try

            Dim cell As UltraGridCell = UltraGrid_Main.ActiveCell

            If Not (cell Is Nothing) Then

                If ((e.Cell.Column.Key = "ar_sifra") Or (e.Cell.Column.Key = "ar_barcode")) Then
                    Me.UltraGrid_Main.UpdateData()
                    Call UltraGrid_Main_NEW_ROW_CELL() 'FOCUS ON NEW ROW CELL
                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770022" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects each row as it becomes active, so the highlighted row follows the active
            ' one.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770023" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After a row is committed, it is deleted if it has neither ar_sifra nor ar_barcode, using the
    ''' same emptiness test as BeforeCellDeactivate.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid_Main.AfterRowUpdate

        Try
            If e.Row.Cells.Item("ar_sifra").Value Is DBNull.Value And e.Row.Cells.Item("ar_barcode").Value Is DBNull.Value Then
                e.Row.Delete(False)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770024" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Works in two stages for each key. The first stage applies per-column rules that may drop the
    ''' key, start item entry or change the cell's Activation. The second stage, if the cell can
    ''' still enter edit mode and the key is not a control character, opens the editor and replaces
    ''' the cell's content with that character. A NoEdit set in the first stage keeps the second
    ''' stage from opening the editor, because CanEnterEditMode then returns False.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress

        Try

            Dim cell As UltraGridCell = UltraGrid_Main.ActiveCell


            If cell.Column.Key = "ar_sifra" Then

                If cell.Row.IsAddRow = True Then
                    ' On the entry row's ar_sifra, letters are dropped. Any other key sets the
                    ' cell to NoEdit, so the edit-mode stage below does not open it.
                    If Char.IsLetter(e.KeyChar) = True Then
                        e.Handled = True ' disable the key pressed now
                        Exit Sub
                    End If
                    cell.Activation = Activation.NoEdit
                End If


            ElseIf cell.Column.Key = "ar_barcode" Then

                If cell.Row.IsAddRow = True Then
                    ' Every key on the entry row's ar_barcode sets the cell to NoEdit, so this
                    ' handler never opens its editor.
                    cell.Activation = Activation.NoEdit
                End If

            ElseIf cell.Column.Key = "ar_naziv" Then

                If cell.Row.IsAddRow = True Then
                    ' On the entry row's name column, a letter or digit starts item entry through
                    ' StartOption_UNOS_ARTIKLA with that character. The handler does not exit
                    ' afterwards, so the edit-mode stage still runs.
                    If Char.IsLetter(e.KeyChar) = True Or Char.IsDigit(e.KeyChar) Then
                        Call StartOption_UNOS_ARTIKLA(e.KeyChar)
                    End If
                End If


            ElseIf cell.Column.Key = "wkss_kolicina" Then

                ' The entry row's quantity gets no special handling. On an existing row, letters
                ' are dropped and digits are checked against the order settings.
                If cell.Row.IsAddRow = True Then
                    'THIS ROW
                Else
                    If Char.IsLetter(e.KeyChar) = True Then
                        e.Handled = True ' disable the key pressed now
                        Exit Sub
                    Else


                        ' Char.IsNumber also accepts other numeric characters, such as fractions.
                        ' Punctuation such as a decimal separator skips these checks and keeps the
                        ' cell's current Activation.
                        If Char.IsNumber(e.KeyChar) = True Then

                            ' A digit can edit the quantity only when the order feature is on and
                            ' var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI is False. In
                            ' that case the row's wkss_nar_naruceno value decides; in every other
                            ' case the cell becomes NoEdit.
                            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then

                                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI = False Then


                                    ' This local variable shares its name with the configuration
                                    ' field, but it holds the row's wkss_nar_naruceno value
                                    ' converted to Boolean.
                                    Dim var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI As Boolean = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(cell.Row.Cells.Item("wkss_nar_naruceno").Value))

                                    ' For an already ordered item the cell is made read-only, the
                                    ' key is handled and the error box is shown, so the typed digit
                                    ' never reaches the cell.
                                    If var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI = True Then

                                        cell.Activation = Activation.NoEdit
                                        e.Handled = True

                                        Dim ShowMain_x As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_KOLICINA_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                                        ShowMain_x.ShowDialog()

                                        Exit Sub

                                    Else

                                        ' A row not yet ordered gets AllowEdit, so the digit goes
                                        ' on into the edit-mode stage below.
                                        cell.Activation = Activation.AllowEdit

                                    End If

                                Else
                                    cell.Activation = Activation.NoEdit
                                End If


                            Else
                                cell.Activation = Activation.NoEdit
                            End If

                        End If

                    End If
                End If

            End If

            ' This stage runs for every key that was not dropped above, whatever the column.
            If (cell Is Nothing) = False Then

                If cell.IsInEditMode = False AndAlso cell.CanEnterEditMode = True Then
                    If Char.IsControl(e.KeyChar) = False Then

                        ' Start cell edit mode and let other processing occur so that the default character
                        ' gets set in the cell and shows up in it.
                        UltraGrid_Main.PerformAction(UltraGridAction.EnterEditMode)

                        ' Make sure edit mode was entered
                        If Not (UltraGrid_Main.ActiveCell Is cell) Then Return
                        If cell.IsInEditMode = True Then

                            Dim editor As EmbeddableEditorBase = UltraGrid_Main.ActiveCell.EditorResolved
                            If editor.SupportsSelectableText Then

                                ' Select all text in the editor.
                                editor.SelectionStart = 0
                                editor.SelectionLength = editor.TextLength

                                ' If this editor contains an EditorWithMask (i.e. we are in Formula Editor, MaskInput, etc..)
                                If TypeOf editor Is EditorWithMask Then
                                    ' For a masked editor, the fully selected text is cleared and
                                    ' e.Handled stays False, so the key continues through normal
                                    ' processing.
                                    editor.SelectedText = String.Empty

                                Else
                                    ' Set the Value to pressed character.
                                    editor.Value = New [String](e.KeyChar, 1)

                                    ' Move the cursor to the end of the text.
                                    ' Note that changing the Value in the line above will move 
                                    ' the cursor to the beginning of the text.
                                    editor.SelectionLength = 0
                                    editor.SelectionStart = editor.TextLength
                                    ' Marking the key handled stops it from being inserted a
                                    ' second time after the value was already set to it. For
                                    ' example, typing 5 over 12 leaves 5, not 55.
                                    e.Handled = True

                                End If
                            End If
                        End If
                    End If
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
