' Sets up and maintains the Infragistics grids of UserControl_KONOBAR_TOUCH. UltraGrid_Main_VIEW_2
' gets its captions, alignment, number formats and font sizes when its layout initializes, and its
' selected-row colours change each time a row becomes active. The other methods work on
' UltraGrid_Main. One colours every row by its wkss_nar_naruceno value, one raises the quantity of
' a matching existing row, and two append a new item through v_Current_RACUN and then refresh
' totals and the display. The fields var_cijena_artikla and var_artikal_naziv are shared between
' these methods, and each method logs its own exceptions with a fixed tag instead of rethrowing.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits UserControl

    ''' <summary>
    ''' Gives the activated row a selected look that depends on that row's wkss_nar_naruceno value.
    ''' </summary>
    Private Sub UltraGrid_Main_VIEW_2_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main_VIEW_2.AfterRowActivate
        Try
            ' ActiveRow can be Nothing here, for example after the rows are cleared, so the check
            ' keeps the cell access below from throwing.
            If UltraGrid_Main_VIEW_2.ActiveRow IsNot Nothing Then
                ' Selecting the active row makes SelectedRowAppearance apply to it, so activation
                ' and highlight stay in step for touch input.
                UltraGrid_Main_VIEW_2.ActiveRow.Selected = True
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main_VIEW_2.ActiveRow.Cells("wkss_nar_naruceno").Value) Then
                    ' Override.SelectedRowAppearance is layout-wide, not per row. Setting it
                    ' recolours every selected row in the grid, and the last activated row decides
                    ' which colour pair is used.
                    UltraGrid_Main_VIEW_2.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_UC.Grid_RowSelected_OrderedForeColor
                    UltraGrid_Main_VIEW_2.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_UC.Grid_RowSelected_OrderedbackColor
                Else
                    UltraGrid_Main_VIEW_2.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_UC.Grid_RowSelectedForeColor
                    UltraGrid_Main_VIEW_2.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_UC.Grid_RowSelectedBackColor

                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760126" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid layout is built, which is after a data source with the expected column
    ''' keys is bound. All the settings sit in one Try, so a missing column key throws and skips
    ''' every statement after it, and the error is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_VIEW_2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main_VIEW_2.InitializeLayout
        Try
            UltraGrid_Main_VIEW_2.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH
            ' ResizeAllColumns shrinks or grows the columns to fill the grid width, so the column
            ' widths are not set here.
            UltraGrid_Main_VIEW_2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' The captions come from the str_UC_Konobar_GridHeader_ fields, so they can change
            ' with those values and are not fixed in the grid designer.
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_sifra").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_SIFRA
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_naziv").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_NAZIV
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_jmj").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_JMJ
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_SLIJED
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_popust").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_POPUST
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_cijena").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_CIJENA
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_kolicina").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_KOLICINA
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_iznos").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_IZNOS
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = str_UC_Konobar_GridHeader_NAPOMENA

            ' Cell alignment and header alignment are set separately, each with the same left,
            ' centre or left pattern, so headers line up with their data.
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_sifra").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_popust").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_sifra").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_naziv").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_jmj").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_popust").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_cijena").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_kolicina").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_iznos").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextHAlign = Infragistics.Win.HAlign.Left


            CType(UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_iznos").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle


            ' "N2" shows two decimals with group separators; for example, 1234.5 is shown as
            ' 1,234.50 in a culture that uses commas for grouping.
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_popust").Format = "N2"
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_cijena").Format = "N2"
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_kolicina").Format = "N2"
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_iznos").Format = "N2"


            ' Some font sizes follow the configured touch size, and others are fixed at 7 or 8
            ' points. With a configured size of 14, ar_naziv gets 14, wkss_kolicina and
            ' wkss_cijena get 11, and wkss_iznos gets 13.
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 3
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_popust").CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 3
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 1
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellAppearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").CellAppearance.FontData.SizeInPoints = 7

            ' The name and the three money or quantity columns are bold, so they stand out from
            ' the smaller fixed-size columns.
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main_VIEW_2.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main_VIEW_2.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main_VIEW_2.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760127" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Public, and it works on UltraGrid_Main, not VIEW_2. It sets per-row Appearance, so the
    ''' colours stay with each row until this method runs again.
    ''' </summary>
    Public Sub UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()
        Try
            Dim i As Integer = 0
            For i = 0 To UltraGrid_Main.Rows.Count - 1
                ' A DBNull value leaves the row's current colours unchanged; it does not reset
                ' them to the default pair.
                If UltraGrid_Main.Rows(i).Cells("wkss_nar_naruceno").Value Is DBNull.Value Then
                ElseIf mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(i).Cells("wkss_nar_naruceno").Value) = True Then

                    ' A true value gets the ordered colour pair and false gets the normal pair, so
                    ' a row that changes from true to false is repainted correctly on the next
                    ' call.
                    UltraGrid_Main.Rows(i).Appearance.ForeColor = ObjSkin_UC.Grid_RowOrderedForeColor
                    UltraGrid_Main.Rows(i).Appearance.BackColor = ObjSkin_UC.Grid_RowOrderedBackColor
                Else
                    UltraGrid_Main.Rows(i).Appearance.ForeColor = ObjSkin_UC.Grid_RowForeColor
                    UltraGrid_Main.Rows(i).Appearance.BackColor = ObjSkin_UC.Grid_RowBackColor
                End If
            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760027" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True after adding one to the quantity of an existing row that matches this article.
    ''' It returns False when no row matches, or when an exception is logged before the match path
    ''' finishes. It leaves the effective price in the shared var_cijena_artikla field either way.
    ''' </summary>
    Private Function UltraGrid_Main_INCREASE_ARTIKAL_IF_EXISTS(ByVal article_row As DataRow) As Boolean

        Try
            ' Setting False first means every early exit and every caught exception returns False,
            ' unless the match branch has already run its last assignment.
            UltraGrid_Main_INCREASE_ARTIKAL_IF_EXISTS = False
            Dim var_artikal_id As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(article_row("ar_id_pk"))

            ' The effective price has to be computed before the loop, because the loop matches
            ' rows by exact price as well as by article.
            Select Case varConfig_DISCOUNT.EnumPopustType
                Case (Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN)
                    ' The whole-bill discount applies the percentage to ar_cijena and rounds to 2
                    ' places. For example, ar_cijena 12.50 with PopustPostotak 10 gives 12.50 * 90
                    ' / 100 = 11.25.
                    var_cijena_artikla = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(((article_row("ar_cijena")) * (100.0 - varConfig_DISCOUNT.PopustPostotak)) / 100), 2)

                Case (Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE)
                    ' The three alternate-price cases share one rule: use the alternate column
                    ' when it is non-zero, and otherwise fall back to ar_cijena. A stored 0
                    ' therefore means that no alternate price is set.
                    var_cijena_artikla_sa_popustom = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("ar_cijena_popust"))
                    If var_cijena_artikla_sa_popustom <> 0 Then
                        var_cijena_artikla = var_cijena_artikla_sa_popustom
                    Else
                        var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("ar_cijena"))
                    End If
                Case (Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2)
                    var_cijena_artikla_sa_popustom_2 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("ar_cijena_popust_2"))
                    If var_cijena_artikla_sa_popustom_2 <> 0 Then
                        var_cijena_artikla = var_cijena_artikla_sa_popustom_2
                    Else
                        var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("ar_cijena"))
                    End If
                Case (Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3)
                    var_cijena_artikla_sa_popustom_3 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("ar_cijena_popust_3"))
                    If var_cijena_artikla_sa_popustom_3 <> 0 Then
                        var_cijena_artikla = var_cijena_artikla_sa_popustom_3
                    Else
                        var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("ar_cijena"))
                    End If
                ' Any other discount type uses the plain ar_cijena.
                Case Else
                    var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("ar_cijena"))
            End Select

            Dim i As Integer = 0
            For i = 0 To UltraGrid_Main.Rows.Count - 1

                ' A row matches only if it has the same article id, its wkss_nar_naruceno value
                ' converts to False, and its wkss_cijena equals the computed price. The same
                ' article at a different price, or a row already marked, does not match and is
                ' left alone. VB's And evaluates all three conversions for every row. The price
                ' check is exact Double equality, so it relies on both prices having come through
                ' the same rounding.
                If CBool((var_artikal_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells("wkss_artikal_id_fk").Value)) And (False = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(i).Cells("wkss_nar_naruceno").Value)) And (var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("wkss_cijena").Value))) Then
                    ' Activating the row first matters because the next steps read and write
                    ' through UltraGrid_Main.ActiveRow, not Rows(i).
                    UltraGrid_Main.Rows(i).Activate()
                    UltraGrid_Main.Rows(i).Selected = True
                    Dim new_kolicina_stavka As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)
                    new_kolicina_stavka = new_kolicina_stavka + 1
                    ' The quantity goes up by one and is capped at 999: 3 becomes 4, and 999 stays
                    ' 999, although the row is still recalculated and True is returned.
                    If new_kolicina_stavka > 999 Then
                        new_kolicina_stavka = 999
                    End If
                    UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = new_kolicina_stavka
                    ' The row is recalculated after the new quantity is written to its cell, so
                    ' the recalculation works from the updated quantity.
                    UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(UltraGrid_Main.ActiveRow)
                    var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(i).Cells("ar_naziv").Value)
                    ' The name and price are reloaded from the matched row so that the customer
                    ' display shows the row's own values.
                    var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i).Cells("wkss_cijena").Value)
                    ' The "####,##0.00" format always shows at least one integer digit and two
                    ' decimals; for example, 0.5 becomes 0.50. The group separator depends on the
                    ' current culture.
                    DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, (var_cijena_artikla).ToString("####,##0.00"), str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))
                    ' Only the first matching row is changed; later rows are not checked.
                    UltraGrid_Main_INCREASE_ARTIKAL_IF_EXISTS = True
                    Exit Function
                End If

            Next
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760028" & vbCrLf & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Appends one item built from a grid row with the given quantity and price. It then refreshes
    ''' the grid selection, totals and both displays.
    ''' </summary>
    Private Sub UltraGrid_Main_ADD_ARTIKAL_ULTRAGRIDROW_WITH_KOLICINA_CIJENA(ByVal article_row As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal newKolicina As Double, ByVal newCijena As Double)


        Try
            var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(article_row.Cells("ar_naziv").Value)
            v_Current_RACUN.Add_Stavka_From_ARTIKAL_ULTRAGRIDROW(article_row, newKolicina, newCijena)
            ' Selecting and activating the last row relies on Add_Stavka_From_ARTIKAL_ULTRAGRIDROW
            ' putting the new item at the end of UltraGrid_Main. If the grid has no rows, Rows(-1)
            ' throws and the error is logged.
            UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Selected = True
            UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activate()
            ' UpdateData commits pending grid edits to the data source before the totals are
            ' recalculated from it.
            UltraGrid_Main.UpdateData()
            ' Totals are recalculated before ReDisplay_TotalValues and before Total_Ukupno is read
            ' for the display line, so both show the new item.
            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()
            ' The price shown comes from the shared var_cijena_artikla field, which this method
            ' does not set, so it shows the last value stored there rather than newCijena.
            DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, (var_cijena_artikla).ToString("####,##0.00"), str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760029" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the grid-row variant, but the name and item come from a DataRow through
    ''' Add_Stavka_From_ARTIKAL_DATAROW, and it logs with its own tag.
    ''' </summary>
    Private Sub UltraGrid_Main_ADD_ARTIKAL_DATAROW_WITH_KOLICINA_CIJENA(ByVal article_row As DataRow, ByVal newKolicina As Double, ByVal newCijena As Double)

        Try
            var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(article_row("ar_naziv"))
            ' The selection and UpdateData steps that follow assume the item added here becomes
            ' the last row of UltraGrid_Main.
            v_Current_RACUN.Add_Stavka_From_ARTIKAL_DATAROW(article_row, newKolicina, newCijena)
            UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Selected = True
            UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activate()
            UltraGrid_Main.UpdateData()
            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()
            DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, (var_cijena_artikla).ToString("####,##0.00"), str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760031" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
