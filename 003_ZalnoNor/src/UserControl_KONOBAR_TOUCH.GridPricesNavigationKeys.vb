' Reprices the rows of the bill grid after a discount, price or quantity change, moves the active
' row up and down the grid, and sends key presses either to the barcode listener or to the Escape
' action. The row methods keep their working values in class-level fields shared with the rest of
' the class (var_pdv_postotak, var_iznos, var_kolicina and others), so each one reads every value
' it needs before it writes any cell. Once cells change, the grid's edits are committed with
' UpdateData, then v_Current_RACUN.Recalculate_TOTALS and ReDisplay_TotalValues run, in that
' order. Each method catches its own exceptions and writes them to the error log under a numeric
' code, so callers never see a failure.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win


Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Applies a percentage discount to one row, starting from the row's ar_cijena. It writes only
    ''' cells and does not commit them or recalculate totals, so callers must run UpdateData,
    ''' Recalculate_TOTALS and ReDisplay_TotalValues after their loop. Example: ar_cijena 10.00,
    ''' DisPer 20 and quantity 3 give wkss_cijena 8.00, wkss_iznos 24.00 and wkss_iznos_bez_popusta
    ''' 30.00.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(
                           ByVal RowIndex As Integer,
                           ByVal DisPer As Double)

        Try

            ' A null tax foreign key means the row has no VAT, so the percentage column is read
            ' only when the key is set.
            If UltraGrid_Main.Rows(RowIndex).Cells("wkss_pdv_id_fk").Value Is DBNull.Value = True Then
                var_pdv_postotak = 0.0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(RowIndex).Cells("gpdv_postotak").Value)
            End If

            If UltraGrid_Main.Rows(RowIndex).Cells("wkss_pnp_id_fk").Value Is DBNull.Value = True Then
                var_pnp_postotak = 0.0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(RowIndex).Cells("gpnp_postotak").Value)
            End If

            var_cijena_artikla_bez_popusta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(RowIndex).Cells("ar_cijena").Value)

            ' Unit price after the percentage cut, rounded to two places. For example, 10.00 *
            ' (100 - 20) / 100 = 8.00, and DisPer 0 leaves the list price unchanged.
            var_cijena_artikla = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * (100 - DisPer) / 100, 2)
            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(RowIndex).Cells("wkss_kolicina").Value)
            var_iznos_bez_popusta = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)

            var_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            ' The amount is treated as tax-inclusive, so each tax is its share of the gross. With
            ' iznos 24.00, PDV 25 and PNP 3, PDV = 24 * 25 / 128 = 4.6875, which rounds to 4.69,
            ' and PNP = 24 * 3 / 128 = 0.5625, which rounds to 0.56.
            var_pdv_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            UltraGrid_Main.Rows(RowIndex).Cells("wkss_cijena_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta, 2)
            UltraGrid_Main.Rows(RowIndex).Cells("wkss_cijena").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla, 2)
            UltraGrid_Main.Rows(RowIndex).Cells("wkss_popust").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(DisPer, 2)
            UltraGrid_Main.Rows(RowIndex).Cells("wkss_iznos_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            UltraGrid_Main.Rows(RowIndex).Cells("wkss_iznos").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos, 2)
            UltraGrid_Main.Rows(RowIndex).Cells("wkss_pdv").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            UltraGrid_Main.Rows(RowIndex).Cells("wkss_pnp").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760032" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Gives every top-level grid row the same percentage, then commits and recalculates the totals
    ''' once after the loop instead of once per row.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUST_POSTOTAK_ALL(ByVal DisPer As Double)

        Try

            For i = 0 To UltraGrid_Main.Rows.Count - 1

                UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(i, DisPer)

            Next

            ' Commits the cell edits made in the loop to the grid's data source before the bill
            ' totals are recalculated.
            UltraGrid_Main.UpdateData()

            v_Current_RACUN.Recalculate_TOTALS()

            ReDisplay_TotalValues()


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760033" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Like the method above, but rows whose wkss_nar_naruceno converts to True are skipped and
    ''' keep their earlier price and discount. It logs under the same error code as the apply-to-all
    ''' method.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUST_POSTOTAK_ALL_SAMO_NENARUCENE_STAVKE(ByVal DisPer As Double)
        Try

            Dim var_nar_stavka As Boolean

            For i = 0 To UltraGrid_Main.Rows.Count - 1

                var_nar_stavka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(i).Cells("wkss_nar_naruceno").Value)

                If var_nar_stavka = False Then

                    UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(i, DisPer)

                End If

            Next

            UltraGrid_Main.UpdateData()

            v_Current_RACUN.Recalculate_TOTALS()

            ReDisplay_TotalValues()


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760033" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same column and the same test as the method above, so the two give the same result
    ''' for the same grid.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUST_POSTOTAK_ALL_SAMO_NENARUCENI_ARTIKLI(ByVal DisPer As Double)
        Try

            Dim var_nar_artikal As Boolean

            For i = 0 To UltraGrid_Main.Rows.Count - 1

                var_nar_artikal = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(i).Cells("wkss_nar_naruceno").Value)

                If var_nar_artikal = False Then

                    UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(i, DisPer)

                End If

            Next

            UltraGrid_Main.UpdateData()

            v_Current_RACUN.Recalculate_TOTALS()

            ReDisplay_TotalValues()


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760033" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches every row to one of the article's stored discounted prices. For each row it looks
    ''' up the article by ar_sifra, picks the price column for the requested level, falls back to
    ''' the list price when no discounted price is stored, and hands that price to
    ''' UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM. That method commits and recalculates after
    ''' each row, and this method does both once more at the end.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUSTNE_CIJENE_ALL(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)

        Try


            Dim var_sifra_artikla As Integer
            Dim var_artikal_obj As DataRow
            Dim var_cijena_artikla As Double
            Dim var_cijena_artikla_popust As Double

            For i = 0 To UltraGrid_Main.Rows.Count - 1

                var_sifra_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells("ar_sifra").Value)
                ' If the lookup yields Nothing, the indexing below throws, and the Catch ends the
                ' loop with the earlier rows already repriced.
                var_artikal_obj = modKonobar_Get_ARTIKAL_BySifra_Row(var_sifra_artikla)

                ' The list price is taken from the article data, not from the grid row.
                var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(var_artikal_obj("ar_cijena"))


                ' Any level not listed here leaves the value from the previous row in place. On
                ' the first row that value is 0.0, which the check below turns into the list
                ' price.
                Select Case inEnumPopustNivo
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                        var_cijena_artikla_popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(var_artikal_obj("ar_cijena_popust"))

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                        var_cijena_artikla_popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(var_artikal_obj("ar_cijena_popust_2"))

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                        var_cijena_artikla_popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(var_artikal_obj("ar_cijena_popust_3"))

                End Select

                ' Both 0.0 and -1 fall back to the list price. For example, ar_cijena 5.00 with
                ' ar_cijena_popust -1 prices the row at 5.00, which gives a 0% discount.
                If var_cijena_artikla_popust = 0.0 Or var_cijena_artikla_popust = -1 Then
                    var_cijena_artikla_popust = var_cijena_artikla
                End If

                ' The callee works out the discount percentage against the row's
                ' wkss_cijena_bez_popusta, not against the article price read above.
                UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(UltraGrid_Main.Rows(i), var_cijena_artikla_popust)

            Next

            UltraGrid_Main.UpdateData()

            v_Current_RACUN.Recalculate_TOTALS()

            ReDisplay_TotalValues()


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760034" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a row's actual unit price to NewPrice, keeps its undiscounted price, and derives the
    ''' discount percentage from the two. It then recomputes the amounts and taxes, commits,
    ''' recalculates the totals and updates the customer display. Example: bez popusta 10.00,
    ''' NewPrice 7.50 and quantity 2 give a discount of 25, wkss_iznos 15.00 and
    ''' wkss_iznos_bez_popusta 20.00.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(ByVal CurrentBillRow As UltraGridRow, ByVal NewPrice As Double)

        Try

            var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurrentBillRow.Cells("ar_naziv").Value)

            If CurrentBillRow.Cells("wkss_pdv_id_fk").Value Is DBNull.Value = True Then
                var_pdv_postotak = 0.0
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If

            If CurrentBillRow.Cells("wkss_pnp_id_fk").Value Is DBNull.Value = True Then
                var_pnp_postotak = 0.0
            Else

                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If

            var_cijena_artikla_bez_popusta = CurrentBillRow.Cells("wkss_cijena_bez_popusta").Value

            var_cijena_artikla = NewPrice

            ' An undiscounted price of zero would mean dividing by zero, so the discount is set to
            ' 0 in that case. A NewPrice above the base gives a negative discount: 10.00 to 12.00
            ' yields -20.
            If var_cijena_artikla_bez_popusta <> 0.0 Then
                var_popust = 100 - (100 * NewPrice / var_cijena_artikla_bez_popusta)
            Else
                var_popust = 0.0
            End If


            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_kolicina").Value)

            ' The amounts stay unrounded here and are rounded to two places only when written to
            ' the cells.
            var_iznos_bez_popusta = var_cijena_artikla_bez_popusta * var_kolicina
            var_iznos = var_cijena_artikla * var_kolicina

            ' Same tax-inclusive share as in the percentage method: the amount times the tax rate,
            ' divided by 100 plus both rates.
            var_pdv_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            CurrentBillRow.Cells("wkss_cijena").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(NewPrice, 2)
            CurrentBillRow.Cells("wkss_iznos_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_iznos").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos, 2)
            CurrentBillRow.Cells("wkss_popust").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_popust, 2)
            CurrentBillRow.Cells("wkss_pdv").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            CurrentBillRow.Cells("wkss_pnp").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

            UltraGrid_Main.UpdateData()

            v_Current_RACUN.Recalculate_TOTALS()

            ReDisplay_TotalValues()

            ' Runs after Recalculate_TOTALS so the bill total on the customer display already
            ' includes this row. The format adds group separators and two decimals, so 1234.5
            ' shows as 1,234.50 with the current culture's separators.
            DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv,
                                                     var_cijena_artikla.ToString("####,##0.00"),
                                                     str_PT_UK,
                                                     v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760035" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Changes a row's main price. Both the undiscounted and the actual price become NewPrice, so
    ''' any earlier discount on the row is cleared and the amounts are rebuilt from the new price.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_ARTIKAL_CIJENA_GLAVNA(ByVal CurrentBillRow As UltraGridRow, ByVal NewPrice As Double)

        Try

            var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurrentBillRow.Cells("ar_naziv").Value)

            If CurrentBillRow.Cells("wkss_pdv_id_fk").Value Is DBNull.Value = True Then
                var_pdv_postotak = 0.0
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If

            If CurrentBillRow.Cells("wkss_pnp_id_fk").Value Is DBNull.Value = True Then
                var_pnp_postotak = 0.0
            Else

                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If

            'glavna cijena promjena - znaci brise se popust
            var_cijena_artikla_bez_popusta = NewPrice
            var_cijena_artikla = NewPrice

            ' With both prices equal, this gives 100 - 100 * P / P, which rounds to 0 when
            ' written. A NewPrice of 0 takes the else branch instead.
            If var_cijena_artikla_bez_popusta <> 0.0 Then
                var_popust = 100 - (100 * NewPrice / var_cijena_artikla_bez_popusta)
            Else
                var_popust = 0.0
            End If


            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_kolicina").Value)

            var_iznos_bez_popusta = var_cijena_artikla_bez_popusta * var_kolicina

            var_iznos = var_cijena_artikla * var_kolicina

            var_pdv_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            CurrentBillRow.Cells("wkss_cijena_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(NewPrice, 2)
            CurrentBillRow.Cells("wkss_cijena").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(NewPrice, 2)
            CurrentBillRow.Cells("wkss_iznos_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_iznos").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos, 2)
            CurrentBillRow.Cells("wkss_popust").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_popust, 2)
            CurrentBillRow.Cells("wkss_pdv").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            CurrentBillRow.Cells("wkss_pnp").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

            UltraGrid_Main.UpdateData()

            v_Current_RACUN.Recalculate_TOTALS()

            ReDisplay_TotalValues()

            DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv,
                                                     var_cijena_artikla.ToString("####,##0.00"),
                                                     str_PT_UK,
                                                     v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760036" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes a row's amounts and taxes after its quantity changes. It keeps the stored
    ''' undiscounted price, actual price and discount percentage unchanged. Example: wkss_cijena
    ''' 8.00, bez popusta 10.00 and quantity 4 give wkss_iznos 32.00 and wkss_iznos_bez_popusta
    ''' 40.00.
    ''' </summary>
    Private Sub UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(ByVal CurrentBillRow As UltraGridRow)

        Try

            var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurrentBillRow.Cells("ar_naziv").Value)

            If CurrentBillRow.Cells("wkss_pdv_id_fk").Value Is DBNull.Value = True Then
                var_pdv_postotak = 0.0
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If

            If CurrentBillRow.Cells("wkss_pnp_id_fk").Value Is DBNull.Value = True Then
                var_pnp_postotak = 0.0
            Else

                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If


            'na prijasnjoj is sa popustom - kolicine
            var_cijena_artikla_bez_popusta = CurrentBillRow.Cells("wkss_cijena_bez_popusta").Value
            ' Uses the discounted price already stored on the row, so a discount set earlier
            ' carries over to the new quantity.
            var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_cijena").Value)

            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_kolicina").Value)

            var_iznos_bez_popusta = var_cijena_artikla_bez_popusta * var_kolicina
            var_iznos = var_cijena_artikla * var_kolicina

            var_pdv_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            CurrentBillRow.Cells("wkss_iznos_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_iznos").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos, 2)
            CurrentBillRow.Cells("wkss_pdv").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            CurrentBillRow.Cells("wkss_pnp").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

            UltraGrid_Main.UpdateData()

            v_Current_RACUN.Recalculate_TOTALS()

            ReDisplay_TotalValues()

            DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv,
                                                    var_cijena_artikla.ToString("####,##0.00"),
                                                    str_PT_UK,
                                                    v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760037" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the selection, then selects and activates the first row. When the grid is empty,
    ''' GetRow returns Nothing and no row ends up selected.
    ''' </summary>
    Private Sub UltraGrid_Main_Navigate_FIRST()

        Try

            Dim CurrentBillRow As UltraGridRow

            UltraGrid_Main.Selected.Rows.Clear()
            CurrentBillRow = UltraGrid_Main.GetRow(ChildRow.First)

            If CurrentBillRow IsNot Nothing Then

                CurrentBillRow.Selected = True
                CurrentBillRow.Activate()

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760038" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Moves the selection one row up. With no active row it starts at the first row, and on the
    ''' top row it stays where it is but reselects that row.
    ''' </summary>
    Private Sub UltraGrid_Main_Navigate_UP()

        Try
            Dim CurrentBillRow As UltraGridRow

            UltraGrid_Main.Selected.Rows.Clear()

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then

                CurrentBillRow = Me.UltraGrid_Main.GetRow(ChildRow.First)

            Else

                CurrentBillRow = Me.UltraGrid_Main.ActiveRow

                ' Sibling rows share the same parent, so the move never leaves the current band or
                ' group.
                If CurrentBillRow.HasPrevSibling Then CurrentBillRow = CurrentBillRow.GetSibling(SiblingRow.Previous)

            End If

            If CurrentBillRow IsNot Nothing Then

                CurrentBillRow.Selected = True
                CurrentBillRow.Activate()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760039" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the method above: with no active row it starts at the first row, and on the last
    ''' row it stays put but reselects it.
    ''' </summary>
    Private Sub UltraGrid_Main_Navigate_DOWN()

        Try

            Dim CurrentBillRow As UltraGridRow

            UltraGrid_Main.Selected.Rows.Clear()

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then

                CurrentBillRow = Me.UltraGrid_Main.GetRow(ChildRow.First)

            Else

                CurrentBillRow = Me.UltraGrid_Main.ActiveRow

                If CurrentBillRow.HasNextSibling Then CurrentBillRow = CurrentBillRow.GetSibling(SiblingRow.Next)

            End If

            If CurrentBillRow IsNot Nothing Then

                CurrentBillRow.Selected = True
                CurrentBillRow.Activate()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760040" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects and activates the last row, or leaves nothing selected when the grid is empty.
    ''' </summary>
    Private Sub UltraGrid_Main_Navigate_LAST()

        Try
            Dim CurrentBillRow As UltraGridRow

            UltraGrid_Main.Selected.Rows.Clear()
            CurrentBillRow = UltraGrid_Main.GetRow(ChildRow.Last)

            If CurrentBillRow IsNot Nothing Then

                CurrentBillRow.Selected = True
                CurrentBillRow.Activate()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760041" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When the barcode scanner is enabled, Enter and the keys for 0-9 and A-Z go to
    ''' PS2_barcode_lisener and the handler returns without further action. Every other key falls
    ''' through to the Escape check.
    ''' </summary>
    Public Sub UC_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        Dim ch As Char

        Try

            If varConfig_BARCODE_SCANNER.BarCode_IsUsed Then

                ' KeyData includes the modifier keys, so Shift+Enter does not match here and is
                ' not passed to the listener.
                If e.KeyData = Keys.Enter Then

                    Me.PS2_barcode_lisener.EnterReceived()

                    Exit Sub

                End If

                ' KeyValue gives the key code, not the typed character. Letter keys therefore map
                ' to uppercase whatever the Shift state, and number-pad digits (codes 96 to 105)
                ' become characters outside both ranges, so they are not forwarded.
                ch = Chr(e.KeyValue)

                If (ch >= "0"c And ch <= "9"c) Or (ch >= "A"c And ch <= "Z"c) Then

                    PS2_barcode_lisener.NewCharReceived(ch)

                    Exit Sub

                End If

            End If

            ' Reached for any key the scanner branch did not take, including Escape while the
            ' scanner is enabled, because Chr(27) falls outside both character ranges.
            Select Case e.KeyCode

                Case Keys.Escape

                    StartOptionMain_POVRATAK()

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("2501119774537" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
