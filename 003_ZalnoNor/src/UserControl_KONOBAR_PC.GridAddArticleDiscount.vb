' Builds and edits the lines of the current bill shown in UltraGrid_Main, and handles the grid's
' keyboard and cell-error events. Lines are added from an article's data, given as either an
' UltraGridRow or a DataRow, with a caller-supplied quantity and unit price. A percentage discount
' can be applied to one line or to all of them. Every calculation goes through the class-level
' var_* fields, so each call overwrites the values left by the previous one. Bill totals are
' recalculated only by the all-lines discount path. Every method catches any exception and logs it
' under its own numeric code instead of passing it on.
Imports Infragistics.Win.UltraWinGrid ' ULTRAGRID

Partial Public Class UserControl_KONOBAR_PC
    Inherits UserControl


    ''' <summary>
    ''' Enter is acted on only when a cell is active. In edit mode, Enter on ar_sifra or ar_barcode
    ''' leaves edit mode and marks the key handled, so the grid does not also process it. On
    ''' wkss_kolicina it leaves edit mode but lets the grid's own Enter handling run. Outside edit
    ''' mode, Enter calls UltraGrid_Main_NEW_ROW_CELL instead.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Main.KeyDown
        Try
            If UltraGrid_Main.ActiveCell IsNot Nothing Then
                If e.KeyData = Keys.Return Then
                    If UltraGrid_Main.ActiveCell.IsInEditMode Then
                        If UltraGrid_Main.ActiveCell.Column.Key = "ar_sifra" Then
                            UltraGrid_Main.PerformAction(UltraGridAction.ExitEditMode)
                            e.Handled = True
                        ElseIf UltraGrid_Main.ActiveCell.Column.Key = "ar_barcode" Then
                            UltraGrid_Main.PerformAction(UltraGridAction.ExitEditMode)
                            e.Handled = True
                        ElseIf UltraGrid_Main.ActiveCell.Column.Key = "wkss_kolicina" Then
                            UltraGrid_Main.PerformAction(UltraGridAction.ExitEditMode)
                        End If
                    Else
                        UltraGrid_Main_NEW_ROW_CELL()
                    End If
                End If
            End If
        Catch ex As Exception
            ' The numeric prefix differs in each method, so a log entry can be traced to the
            ' handler that wrote it.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770026" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a typed value cannot be stored in a cell. The active cell is captured first, so
    ''' the column check after leaving edit mode still uses the cell that failed.
    ''' </summary>
    Private Sub UltraGrid_Main_CellDataError(ByVal sender As Object, ByVal e As CellDataErrorEventArgs) Handles UltraGrid_Main.CellDataError
        Try
            Dim ActiveCell As UltraGridCell = UltraGrid_Main.ActiveCell
            If ActiveCell IsNot Nothing Then
                ' These flags suppress the grid's Error event, keep the typed value instead of
                ' restoring the old one, and let the cell leave edit mode. UpdateData then commits
                ' what the grid holds.
                e.RaiseErrorEvent = False
                e.RestoreOriginalValue = False
                e.StayInEditMode = False
                UltraGrid_Main.PerformAction(UltraGridAction.ExitEditMode)
                UltraGrid_Main.UpdateData()
                ' Only the code and barcode columns get UltraGrid_Main_NEW_ROW_CELL afterwards. An
                ' error in any other column just leaves edit mode.
                If ActiveCell.Column.Key = "ar_sifra" Or ActiveCell.Column.Key = "ar_barcode" Then
                    UltraGrid_Main_NEW_ROW_CELL()
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770027" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colours every row by its wkss_nar_naruceno flag, using the ordered or normal colours from
    ''' the current skin. Rows where the flag is DBNull are skipped and keep whatever appearance
    ''' they already had.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()
        Try
            Dim i As Integer
            For i = 0 To UltraGrid_Main.Rows.Count - 1
                If Not IsDBNull(UltraGrid_Main.Rows(i).Cells("wkss_nar_naruceno").Value) Then
                    If UltraGrid_Main.Rows(i).Cells("wkss_nar_naruceno").Value = True Then
                        UltraGrid_Main.Rows(i).Appearance.ForeColor = mod_STARTUP.ObjSkin_UC.Grid_PC_RowOrderedForeColor
                        UltraGrid_Main.Rows(i).Appearance.BackColor = mod_STARTUP.ObjSkin_UC.Grid_PC_RowOrderedBackColor
                    Else
                        UltraGrid_Main.Rows(i).Appearance.ForeColor = mod_STARTUP.ObjSkin_UC.Grid_PC_RowForeColor
                        UltraGrid_Main.Rows(i).Appearance.BackColor = mod_STARTUP.ObjSkin_UC.Grid_PC_RowBackColor
                    End If
                End If
            Next
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770030" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#Region "BILL ADD ARTIKAL"

    ''' <summary>
    ''' Adds one bill line from an article grid row. The unit price is the caller's newCijena
    ''' rounded to 2 decimals. The discount percentage is derived by comparing that price with the
    ''' article's list price in ar_cijena. After committing the row, it also writes the article
    ''' name, the unit price and the bill total to the customer display.
    ''' </summary>
    Private Sub UltraGrid_Main_ADD_ARTIKAL_ULTRAGRIDROW_WITH_KOLICINA_CIJENA(ByVal article_row As UltraGridRow, ByVal newKolicina As Double, ByVal newCijena As Double)
        Try
            var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(article_row.Cells("ar_naziv").Value)
            ' The tax foreign key decides whether a rate applies, and the rate itself comes from
            ' the joined gpdv_postotak column. A null key gives 0% even if a rate column is
            ' filled. The PNP rate is handled the same way below.
            If article_row.Cells("ar_pdv_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("gpdv_postotak").Value)
            End If
            If article_row.Cells("ar_pnp_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("gpnp_postotak").Value)
            End If
            var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("ar_cijena").Value)
            var_cijena_artikla = mod_public_ROUND_DOUBLE(newCijena, 2)
            ' For example, a list price of 10.00 sold at 8.00 gives 100 - 80 = 20% discount.
            ' Selling it at 12.00 gives -20. A zero list price skips the division and records 0%.
            If var_cijena_artikla_bez_popusta <> 0 Then
                var_popust = 100 - (100 * var_cijena_artikla / var_cijena_artikla_bez_popusta)
            Else
                var_popust = 0
            End If
            ' Here the products are rounded to 2 decimals before the tax split, so taxes are taken
            ' from the stored line amount, as in the DATAROW variant.
            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * newKolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * newKolicina, 2)
            ' Prices are treated as tax-inclusive, so each tax is cut out of the gross amount over
            ' the combined rates. For example, 12.80 with PDV 25 and PNP 3 gives PDV 12.80*25/128
            ' = 2.50 and PNP 12.80*3/128 = 0.30.
            var_pdv_iznos = (var_iznos * var_pdv_postotak) / (100 + var_pdv_postotak + var_pnp_postotak)
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            var_pnp_iznos = (var_iznos * var_pnp_postotak) / (100 + var_pdv_postotak + var_pnp_postotak)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)


            'ADD ROW TO TABELA STAVKI RACUNA
            Dim bill_new_row As UltraGridRow
            ' AddNew on band 0 creates the new bill row and makes it the active row. Its cells are
            ' filled one by one before anything is committed.
            bill_new_row = UltraGrid_Main.DisplayLayout.Bands(0).AddNew
            bill_new_row.Cells("wkss_id_pk").Value = v_Current_RACUN.ID
            bill_new_row.Cells("wkss_wks_id_fk").Value = 0
            bill_new_row.Cells("wkss_artikal_id_fk").Value = article_row.Cells("ar_id_pk").Value
            bill_new_row.Cells("wkss_pdv_id_fk").Value = article_row.Cells("ar_pdv_fk").Value
            bill_new_row.Cells("wkss_pnp_id_fk").Value = article_row.Cells("ar_pnp_fk").Value
            bill_new_row.Cells("wkss_popust").Value = mod_public_ROUND_DOUBLE(var_popust, 2)
            bill_new_row.Cells("wkss_cijena_bez_popusta").Value = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta, 2)
            bill_new_row.Cells("wkss_cijena").Value = mod_public_ROUND_DOUBLE(var_cijena_artikla, 2)
            bill_new_row.Cells("wkss_pdv").Value = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            bill_new_row.Cells("wkss_pnp").Value = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)
            bill_new_row.Cells("wkss_iznos_bez_popusta").Value = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            bill_new_row.Cells("wkss_iznos").Value = mod_public_ROUND_DOUBLE(var_iznos, 2)
            bill_new_row.Cells("wkss_nar_ns_id_pk").Value = DBNull.Value ' ZA NARUDZBE
            ' All order-tracking columns start empty, because a line added here has not yet been
            ' sent as an order.
            bill_new_row.Cells("wkss_nar_naruceno").Value = False ' UVIJEK FALSE - JER NARUDZBE KREIRA KONOBAR/DISPLAY
            bill_new_row.Cells("wkss_nar_status").Value = DBNull.Value ' ZA NARUDZBE
            bill_new_row.Cells("wkss_nar_napomena").Value = DBNull.Value ' ZA NARUDZBE
            bill_new_row.Cells("wkss_nar_vrijeme_izdavanja").Value = DBNull.Value ' ZA NARUDZBE
            bill_new_row.Cells("wkss_nar_vrijeme_prihvacanja").Value = DBNull.Value ' ZA KUHINJU
            bill_new_row.Cells("wkss_nar_vrijeme_spremnosti").Value = DBNull.Value ' ZA KUHINJU
            bill_new_row.Cells("wkss_nar_vrijeme_dostave").Value = DBNull.Value ' ZA KONOBARA
            ' A current sequence priority of 0 means no sequence is selected, so the three
            ' sequence columns stay null. Otherwise the line is stamped with the current
            ' sequence's priority, name and mark.
            If var_Cur_Slijed_Priority = 0 Then
                bill_new_row.Cells("wkss_nar_slijed_priority").Value = DBNull.Value ' ZA NARUDZBE
                bill_new_row.Cells("wkss_nar_slijed_name").Value = DBNull.Value ' ZA NARUDZBE
                bill_new_row.Cells("wkss_nar_slijed_oznaka").Value = DBNull.Value ' ZA NARUDZBE
            Else
                bill_new_row.Cells("wkss_nar_slijed_priority").Value = var_Cur_Slijed_Priority ' ZA NARUDZBE
                bill_new_row.Cells("wkss_nar_slijed_name").Value = var_Cur_Slijed_Name ' ZA NARUDZBE
                bill_new_row.Cells("wkss_nar_slijed_oznaka").Value = var_Cur_Slijed_Oznaka ' ZA NARUDZBE
            End If

            ' The article's code, name, unit, price levels, issue place and tax details are copied
            ' into the bill row, so the line carries them without another lookup.
            bill_new_row.Cells("ar_sifra").Value = article_row.Cells("ar_sifra").Value
            bill_new_row.Cells("ar_kpd_sifra").Value = article_row.Cells("ar_kpd_sifra").Value
            bill_new_row.Cells("ar_barcode").Value = article_row.Cells("ar_barcode").Value
            bill_new_row.Cells("ar_naziv").Value = article_row.Cells("ar_naziv").Value
            bill_new_row.Cells("ar_jmj").Value = article_row.Cells("ar_jmj").Value
            bill_new_row.Cells("ar_cijena").Value = article_row.Cells("ar_cijena").Value
            bill_new_row.Cells("ar_cijena_popust").Value = article_row.Cells("ar_cijena_popust").Value
            bill_new_row.Cells("ar_cijena_popust_2").Value = article_row.Cells("ar_cijena_popust_2").Value
            bill_new_row.Cells("ar_cijena_popust_3").Value = article_row.Cells("ar_cijena_popust_3").Value
            bill_new_row.Cells("ar_mjesto_izdavanja_fk").Value = article_row.Cells("ar_mjesto_izdavanja_fk").Value
            bill_new_row.Cells("gpdv_postotak").Value = article_row.Cells("gpdv_postotak").Value
            bill_new_row.Cells("gpdv_name").Value = article_row.Cells("gpdv_name").Value
            bill_new_row.Cells("gpdv_type").Value = article_row.Cells("gpdv_type").Value
            bill_new_row.Cells("gpdv_text_porezne_obveze").Value = article_row.Cells("gpdv_text_porezne_obveze").Value
            bill_new_row.Cells("gpnp_postotak").Value = article_row.Cells("gpnp_postotak").Value
            bill_new_row.Cells("gpnp_name").Value = article_row.Cells("gpnp_name").Value
            bill_new_row.Cells("mi_oznaka").Value = article_row.Cells("mi_oznaka").Value

            bill_new_row.Cells("wkss_kolicina").Value = mod_public_ROUND_DOUBLE(newKolicina, 2)

            ' Marking the add row as user-modified before UpdateData makes the grid commit the new
            ' row to its data source rather than treating it as untouched.
            UltraGrid_Main.Rows.AddRowModifiedByUser = True
            UltraGrid_Main.UpdateData()

            ' The "####,##0.00" format shows two decimals with group separators, for example
            ' 1234.5 becomes 1,234.50.
            DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, var_cijena_artikla.ToString("####,##0.00"), str_PT_UK, _
            v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770031" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Does the same line calculation and row fill as the UltraGridRow variant, but reads the
    ''' article from a DataRow. In this variant wkss_wks_id_fk is set to DBNull rather than 0, and
    ''' nothing is written to the customer display.
    ''' </summary>
    Private Sub UltraGrid_Main_ADD_ARTIKAL_DATAROW_WITH_KOLICINA_CIJENA(ByVal article_row As DataRow, ByVal newKolicina As Double, ByVal newCijena As Double)
        Try
            var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(article_row("ar_naziv"))
            If article_row("ar_pdv_fk") Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("gpdv_postotak"))
            End If
            If article_row("ar_pnp_fk") Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("gpnp_postotak"))
            End If
            var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row("ar_cijena"))
            var_cijena_artikla = mod_public_ROUND_DOUBLE(newCijena, 2)
            ' The same guard against a zero list price applies here: the discount is then 0%
            ' instead of a division by zero.
            If var_cijena_artikla_bez_popusta <> 0 Then
                var_popust = 100 - (100 * var_cijena_artikla / var_cijena_artikla_bez_popusta)
            Else
                var_popust = 0
            End If
            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * newKolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * newKolicina, 2)
            ' The tax split uses the already rounded line amount, so PDV and PNP are consistent
            ' with the stored wkss_iznos.
            var_pdv_iznos = (var_iznos * var_pdv_postotak) / (100 + var_pdv_postotak + var_pnp_postotak)
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            var_pnp_iznos = (var_iznos * var_pnp_postotak) / (100 + var_pdv_postotak + var_pnp_postotak)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)


            'ADD ROW TO TABELA STAVKI RACUNA
            Dim bill_new_row As UltraGridRow
            bill_new_row = UltraGrid_Main.DisplayLayout.Bands(0).AddNew
            bill_new_row.Cells("wkss_id_pk").Value = v_Current_RACUN.ID
            bill_new_row.Cells("wkss_wks_id_fk").Value = DBNull.Value
            bill_new_row.Cells("wkss_artikal_id_fk").Value = article_row("ar_id_pk")
            bill_new_row.Cells("wkss_pdv_id_fk").Value = article_row("ar_pdv_fk")
            bill_new_row.Cells("wkss_pnp_id_fk").Value = article_row("ar_pnp_fk")
            bill_new_row.Cells("wkss_popust").Value = mod_public_ROUND_DOUBLE(var_popust, 2)
            bill_new_row.Cells("wkss_cijena_bez_popusta").Value = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta, 2)
            bill_new_row.Cells("wkss_cijena").Value = mod_public_ROUND_DOUBLE(var_cijena_artikla, 2)
            bill_new_row.Cells("wkss_pdv").Value = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            bill_new_row.Cells("wkss_pnp").Value = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)
            bill_new_row.Cells("wkss_iznos_bez_popusta").Value = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            bill_new_row.Cells("wkss_iznos").Value = mod_public_ROUND_DOUBLE(var_iznos, 2)
            bill_new_row.Cells("wkss_nar_ns_id_pk").Value = DBNull.Value ' ZA NARUDZBE
            bill_new_row.Cells("wkss_nar_naruceno").Value = False ' UVIJEK FALSE - JER NARUDZBE KREIRA KONOBAR/DISPLAY
            bill_new_row.Cells("wkss_nar_status").Value = DBNull.Value ' ZA NARUDZBE
            bill_new_row.Cells("wkss_nar_napomena").Value = DBNull.Value ' ZA NARUDZBE
            bill_new_row.Cells("wkss_nar_vrijeme_izdavanja").Value = DBNull.Value ' ZA NARUDZBE
            bill_new_row.Cells("wkss_nar_vrijeme_prihvacanja").Value = DBNull.Value ' ZA KUHINJU
            bill_new_row.Cells("wkss_nar_vrijeme_spremnosti").Value = DBNull.Value ' ZA KUHINJU
            bill_new_row.Cells("wkss_nar_vrijeme_dostave").Value = DBNull.Value ' ZA KONOBARA
            ' This follows the same rule as the other variant: a priority of 0 leaves the sequence
            ' columns null.
            If var_Cur_Slijed_Priority = 0 Then
                bill_new_row.Cells("wkss_nar_slijed_priority").Value = DBNull.Value ' ZA NARUDZBE
                bill_new_row.Cells("wkss_nar_slijed_name").Value = DBNull.Value ' ZA NARUDZBE
                bill_new_row.Cells("wkss_nar_slijed_oznaka").Value = DBNull.Value ' ZA NARUDZBE
            Else
                bill_new_row.Cells("wkss_nar_slijed_priority").Value = var_Cur_Slijed_Priority ' ZA NARUDZBE
                bill_new_row.Cells("wkss_nar_slijed_name").Value = var_Cur_Slijed_Name ' ZA NARUDZBE
                bill_new_row.Cells("wkss_nar_slijed_oznaka").Value = var_Cur_Slijed_Oznaka ' ZA NARUDZBE
            End If

            bill_new_row.Cells("ar_sifra").Value = article_row("ar_sifra")
            bill_new_row.Cells("ar_kpd_sifra").Value = article_row("ar_kpd_sifra")
            bill_new_row.Cells("ar_barcode").Value = article_row("ar_barcode")
            bill_new_row.Cells("ar_naziv").Value = article_row("ar_naziv")
            bill_new_row.Cells("ar_jmj").Value = article_row("ar_jmj")
            bill_new_row.Cells("ar_cijena").Value = article_row("ar_cijena")
            bill_new_row.Cells("ar_cijena_popust").Value = article_row("ar_cijena_popust")
            bill_new_row.Cells("ar_cijena_popust_2").Value = article_row("ar_cijena_popust_2")
            bill_new_row.Cells("ar_cijena_popust_3").Value = article_row("ar_cijena_popust_3")
            bill_new_row.Cells("ar_mjesto_izdavanja_fk").Value = article_row("ar_mjesto_izdavanja_fk")
            bill_new_row.Cells("gpdv_postotak").Value = article_row("gpdv_postotak")
            bill_new_row.Cells("gpdv_name").Value = article_row("gpdv_name")
            bill_new_row.Cells("gpdv_type").Value = article_row("gpdv_type")
            bill_new_row.Cells("gpdv_text_porezne_obveze").Value = article_row("gpdv_text_porezne_obveze")
            bill_new_row.Cells("gpnp_postotak").Value = article_row("gpnp_postotak")
            bill_new_row.Cells("gpnp_name").Value = article_row("gpnp_name")
            bill_new_row.Cells("mi_oznaka").Value = article_row("mi_oznaka")

            bill_new_row.Cells("wkss_kolicina").Value = mod_public_ROUND_DOUBLE(newKolicina, 2)

            ' The row is committed here, but the bill totals are not recalculated in this method.
            UltraGrid_Main.Rows.AddRowModifiedByUser = True
            UltraGrid_Main.UpdateData()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770033" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "BILL POPUST"

    ''' <summary>
    ''' Re-prices an existing bill line at DisPer percent off the article's list price. The price
    ''' always starts from ar_cijena and never from the current wkss_cijena, so discounts do not
    ''' stack: applying 10% twice still gives 10% off list, not 19%. Bill totals are not touched
    ''' here.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(ByVal CurrentBillRow As UltraGridRow, ByVal DisPer As Double)
        Try

            ' Tax presence is judged from the bill row's own wkss_pdv_id_fk and wkss_pnp_id_fk.
            ' The rates come from the gpdv_postotak and gpnp_postotak columns copied in when the
            ' line was added.
            If CurrentBillRow.Cells("wkss_pdv_id_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If
            If CurrentBillRow.Cells("wkss_pnp_id_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If
            var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("ar_cijena").Value)
            ' For example, a list price of 12.00 at 15% gives 12*85/100 = 10.20. A DisPer of 100
            ' makes the price and every amount 0.
            var_cijena_artikla = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * (100 - DisPer) / 100, 2)
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_kolicina").Value)

            ' The quantity is read back from the row, so a line of 3 at that price gives an
            ' undiscounted amount of 36.00 and a line amount of 30.60. Both are rounded before the
            ' tax split.
            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            var_pdv_iznos = mod_public_ROUND_DOUBLE((var_iznos * var_pdv_postotak) / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE((var_iznos * var_pnp_postotak) / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            CurrentBillRow.Cells("wkss_cijena_bez_popusta").Value = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_cijena").Value = mod_public_ROUND_DOUBLE(var_cijena_artikla, 2)
            ' The stored discount is DisPer itself, not a value recomputed from the rounded price.
            ' A price rounded to the cent can therefore differ slightly from exactly DisPer
            ' percent off.
            CurrentBillRow.Cells("wkss_popust").Value = mod_public_ROUND_DOUBLE(DisPer, 2)
            CurrentBillRow.Cells("wkss_iznos_bez_popusta").Value = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_iznos").Value = mod_public_ROUND_DOUBLE(var_iznos, 2)
            CurrentBillRow.Cells("wkss_pdv").Value = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            CurrentBillRow.Cells("wkss_pnp").Value = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770034" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies one discount percentage to every line and then refreshes the totals. The order
    ''' matters: totals are recalculated only after all lines have their new amounts, and the
    ''' display is redrawn from those totals.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUST_POSTOTAK_ALL(ByVal DisPer As Double)
        Try
            Dim i As Integer
            For i = 0 To UltraGrid_Main.Rows.Count - 1
                ' The grid's add row is skipped, so the template row for a new entry is never
                ' priced.
                If Not UltraGrid_Main.Rows(i).IsAddRow Then
                    UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(UltraGrid_Main.Rows(i), DisPer)
                End If
            Next
            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()
            UltraGrid_Main_NEW_ROW_CELL()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770035" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
