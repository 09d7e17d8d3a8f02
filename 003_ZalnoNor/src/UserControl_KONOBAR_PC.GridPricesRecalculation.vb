' Recalculates the bill lines shown in UltraGrid_Main when a discount, a price or a quantity
' changes. The bulk methods walk the grid rows, skipping the add-row, and hand each line to a
' per-row routine. They then refresh the bill totals through v_Current_RACUN.Recalculate_TOTALS
' and ReDisplay_TotalValues. The per-row routines derive the net price, line amounts, discount
' percentage and the pdv and pnp shares from the row's cells and write them back rounded to two
' decimals. They keep intermediate results in var_ variables that are not locals, so each call
' overwrites what the previous calculation left there. Each method logs any exception with its own
' code and does not rethrow it.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

    'VARIJABLE ZA OBRACUN RACUNA

#Region "UltraGrid_Main Funkcije"

#Region "SETANJE POPUST OBRACUN"

    ''' <summary>
    ''' Applies percentage DisPer to each line whose wkss_nar_naruceno flag converts to False,
    ''' leaving ordered lines untouched. The per-line work is done by
    ''' UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL. Totals are recalculated once after the loop, and
    ''' then UltraGrid_Main_NEW_ROW_CELL is called.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUST_POSTOTAK_ALL_SAMO_NENARUCENE_STAVKE(ByVal DisPer As Double)

        Try

            Dim var_row_index As Integer
            Dim var_row_count As Integer = UltraGrid_Main.Rows.Count

            Dim varStavkaJeNaruceno As Boolean

            For var_row_index = 0 To var_row_count - 1

                ' The add-row is the grid's empty entry line and holds no bill item, so it is
                ' skipped.
                If UltraGrid_Main.Rows(var_row_index).IsAddRow = False Then

                    varStavkaJeNaruceno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(var_row_index).Cells("wkss_nar_naruceno").Value)

                    If varStavkaJeNaruceno = False Then
                        UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(UltraGrid_Main.Rows(var_row_index), DisPer)
                    End If

                End If

            Next var_row_index

            'ver 3.8.0
            v_Current_RACUN.Recalculate_TOTALS()

            'Pri setanju popusta, redisaplyamo sve
            ReDisplay_TotalValues()

            ' Runs only after totals are redisplayed, so it sees every line with the new discount
            ' already applied.
            UltraGrid_Main_NEW_ROW_CELL()

        Catch ex As Exception
            ' The exception is logged with a fixed code and not rethrown, so lines discounted
            ' before a failure keep their new values even if totals were not recalculated.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770035" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Performs the same steps as UltraGrid_Main_SET_POPUST_POSTOTAK_ALL_SAMO_NENARUCENE_STAVKE,
    ''' also selecting lines by wkss_nar_naruceno. It differs from that method only in the code
    ''' written to the error log.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUST_POSTOTAK_ALL_SAMO_NENARUCENI_ARTIKLI(ByVal DisPer As Double)

        Try

            Dim var_row_index As Integer
            Dim var_row_count As Integer = UltraGrid_Main.Rows.Count

            Dim varStavkaJeNaruceno As Boolean

            For var_row_index = 0 To var_row_count - 1

                If UltraGrid_Main.Rows(var_row_index).IsAddRow = False Then

                    varStavkaJeNaruceno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(var_row_index).Cells("wkss_nar_naruceno").Value)

                    If varStavkaJeNaruceno = False Then
                        UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(UltraGrid_Main.Rows(var_row_index), DisPer)
                    End If

                End If

            Next var_row_index

            'ver 3.8.0
            v_Current_RACUN.Recalculate_TOTALS()

            'Pri setanju popusta, redisaplyamo sve
            ReDisplay_TotalValues()

            UltraGrid_Main_NEW_ROW_CELL()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119789035" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the price of every line, ordered or not, with the article's price for the chosen
    ''' system discount level. The article is looked up by the line's ar_sifra.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_POPUSTNE_CIJENE_ALL(ByVal inEnumPopustNivo As mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE)

        Try

            Dim varArtikal_sifra As Integer
            Dim varArtikal_cijena As Double
            Dim varArtikal_cijena_popust As Double

            Dim varArtikal_row As System.Data.DataRow

            Dim var_row_index As Integer
            Dim var_row_count As Integer = UltraGrid_Main.Rows.Count

            For var_row_index = 0 To var_row_count - 1

                If UltraGrid_Main.Rows(var_row_index).IsAddRow = False Then

                    varArtikal_sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(var_row_index).Cells("ar_sifra").Value)

                    ' The prices come from the article record rather than from the grid, so the
                    ' line's current price plays no part here.
                    varArtikal_row = mod_KONOBAR.modKonobar_Get_ARTIKAL_BySifra_Row(varArtikal_sifra)

                    varArtikal_cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varArtikal_row("ar_cijena"))

                    ' Each level reads its own article column: ar_cijena_popust,
                    ' ar_cijena_popust_2 or ar_cijena_popust_3.
                    Select Case inEnumPopustNivo

                        Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE

                            varArtikal_cijena_popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varArtikal_row("ar_cijena_popust"))

                        Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2

                            varArtikal_cijena_popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varArtikal_row("ar_cijena_popust_2"))

                        Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3

                            varArtikal_cijena_popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varArtikal_row("ar_cijena_popust_3"))

                    End Select

                    ' A stored level price of 0 or -1 falls back to the regular ar_cijena. For
                    ' example, ar_cijena 5.00 with ar_cijena_popust -1 gives the line a price of
                    ' 5.00.
                    If varArtikal_cijena_popust = 0 Or varArtikal_cijena_popust = -1 Then

                        varArtikal_cijena_popust = varArtikal_cijena

                    End If

                    ' Each call also recalculates and redisplays totals and updates the customer
                    ' display, so these happen once per line as well as once more after the loop.
                    UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(UltraGrid_Main.Rows(var_row_index), varArtikal_cijena_popust)

                End If

            Next var_row_index

            'ver 3.8.0
            v_Current_RACUN.Recalculate_TOTALS()

            'Pri setanju popusta, redisaplyamo sve
            ReDisplay_TotalValues()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770036" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a line's discounted price while keeping its undiscounted price wkss_cijena_bez_popusta.
    ''' It derives the discount percentage, line amounts and tax shares from these two prices.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(ByVal CurrentBillRow As UltraGridRow, ByVal NewPrice As Double)

        Try

            var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurrentBillRow.Cells("ar_naziv").Value)

            ' A line without a pdv reference gets 0 percent, so its pdv share comes out as 0. The
            ' same holds for pnp below.
            If CurrentBillRow.Cells("wkss_pdv_id_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If

            If CurrentBillRow.Cells("wkss_pnp_id_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If

            var_cijena_artikla_bez_popusta = CurrentBillRow.Cells("wkss_cijena_bez_popusta").Value
            var_cijena_artikla = NewPrice

            ' The discount is the price cut as a percentage of the undiscounted price: 10.00
            ' lowered to 8.00 gives 100 - 100 * 8 / 10 = 20. An undiscounted price of 0 would
            ' divide by zero, so the discount is set to 0 instead. A new price above the old one
            ' gives a negative discount.
            If var_cijena_artikla_bez_popusta <> 0 Then
                var_popust = 100 - 100 * NewPrice / var_cijena_artikla_bez_popusta
            Else
                var_popust = 0
            End If

            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_kolicina").Value)

            var_iznos_bez_popusta = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)

            var_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)

            ' Prices include both taxes, so each share is taken out of the gross amount. For
            ' example, iznos 12.50 with pdv 25 and pnp 0 gives 12.50 * 25 / 125 = 2.50 of pdv;
            ' with pnp 3 the divisor becomes 128.
            var_pdv_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            var_pnp_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            'SETAMO VRIJEDNOSTI U RED
            CurrentBillRow.Cells("wkss_cijena").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(NewPrice, 2)
            CurrentBillRow.Cells("wkss_iznos_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_iznos").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos, 2)
            CurrentBillRow.Cells("wkss_popust").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_popust, 2)
            CurrentBillRow.Cells("wkss_pdv").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            CurrentBillRow.Cells("wkss_pnp").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

            'ver 3.8.5
            v_Current_RACUN.Recalculate_TOTALS()
            ' Totals are refreshed only after all cells of the row are written, so they include
            ' the new line amounts.
            ReDisplay_TotalValues()

            'prikaz na displea kupca
            mod_DISPLAY_KUPAC.DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, CDbl(var_cijena_artikla).ToString("####,##0.00"), str_PT_UK, CDbl(v_Current_RACUN.Total_Ukupno).ToString("####,##0.00"))

        Catch ex As Exception
            ' Because the exception is swallowed, a failure after some cells are written leaves
            ' the row partly updated.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770037" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a new regular price by making both the undiscounted and the current price equal to
    ''' NewPrice. As a result the line amount equals the undiscounted amount. Totals and the
    ''' customer display are refreshed as in UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_ARTIKAL_CIJENA_GLAVNA(ByVal CurrentBillRow As UltraGridRow, ByVal NewPrice As Double)

        Try

            var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurrentBillRow.Cells("ar_naziv").Value)

            If CurrentBillRow.Cells("wkss_pdv_id_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If

            If CurrentBillRow.Cells("wkss_pnp_id_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If

            var_cijena_artikla_bez_popusta = NewPrice
            var_cijena_artikla = NewPrice

            ' With both prices equal this yields 100 - 100 = 0, and a price of 0 takes the other
            ' branch, so every path stores a discount of 0.
            If var_cijena_artikla_bez_popusta <> 0 Then
                var_popust = 100 - 100 * NewPrice / var_cijena_artikla_bez_popusta
            Else
                var_popust = 0
            End If

            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_kolicina").Value)

            var_iznos_bez_popusta = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)

            var_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)

            var_pdv_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            var_pnp_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            ' Unlike the discounted-price routine, this also overwrites wkss_cijena_bez_popusta,
            ' which later discount calculations use as their base.
            CurrentBillRow.Cells("wkss_cijena_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(NewPrice, 2)
            CurrentBillRow.Cells("wkss_cijena").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(NewPrice, 2)
            CurrentBillRow.Cells("wkss_iznos_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_iznos").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos, 2)
            CurrentBillRow.Cells("wkss_popust").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_popust, 2)
            CurrentBillRow.Cells("wkss_pdv").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            CurrentBillRow.Cells("wkss_pnp").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

            'ver 3.8.5
            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()

            'prikaz na displea kupca
            mod_DISPLAY_KUPAC.DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, CDbl(var_cijena_artikla).ToString("####,##0.00"), str_PT_UK, CDbl(v_Current_RACUN.Total_Ukupno).ToString("####,##0.00"))

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770038" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "GRID Events"

    ''' <summary>
    ''' Normalizes a line's quantity, then recalculates its amounts and tax shares from the line's
    ''' current prices. Prices and discount percentage are left as they are, and bill totals are not
    ''' refreshed here.
    ''' </summary>
    Private Sub UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(ByVal CurrentBillRow As UltraGridRow)

        Try

            ' A non-numeric quantity is reset to 1, and the method returns without recalculating
            ' the amounts.
            If Not IsNumeric(CurrentBillRow.Cells("wkss_kolicina").Value) Then
                CurrentBillRow.Cells("wkss_kolicina").Value = 1
                Exit Sub
            End If

            ' The quantity is compared as an Object value. Negative quantities are kept only when
            ' the configuration allows them; otherwise the quantity becomes 1 and the method
            ' returns.
            If CurrentBillRow.Cells("wkss_kolicina").Value < 0 Then

                'ovo dopustamo
                If Not varConfig_RAD_RACUNI.varConfig_NEGATIVNA_KOLICINA_ARTIKLA Then
                    CurrentBillRow.Cells("wkss_kolicina").Value = 1
                    Exit Sub
                End If

            ElseIf CurrentBillRow.Cells("wkss_kolicina").Value > 999 Then
                ' Quantities above 999 are capped at 999, and the method returns before
                ' recalculating amounts.
                CurrentBillRow.Cells("wkss_kolicina").Value = 999
                Exit Sub
            End If

            ' With decimal quantities enabled, a value such as 2.345 is rounded by
            ' mod_public_ROUND_DOUBLE to two decimals. A value that rounds to 0, such as 0.004, is
            ' replaced by 1.
            If varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA Then

                ' decimalna kolicina, zaokruzujemo na dvije decimale

                Dim varValue As Double

                varValue = CDbl(CurrentBillRow.Cells("wkss_kolicina").Value)

                varValue = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(varValue, 2)

                If varValue = 0 Then
                    CurrentBillRow.Cells("wkss_kolicina").Value = 1
                ElseIf Not CurrentBillRow.Cells("wkss_kolicina").Value = varValue Then
                    CurrentBillRow.Cells("wkss_kolicina").Value = varValue
                End If

            Else
                ' cijela kolicina

                Dim varValue As Integer

                ' CInt rounds to the nearest integer, with halves going to the even neighbour. So
                ' 2.5 becomes 2, and 0.4 becomes 0, which is then replaced by 1.
                varValue = CInt(CurrentBillRow.Cells("wkss_kolicina").Value)

                If varValue = 0 Then
                    CurrentBillRow.Cells("wkss_kolicina").Value = 1
                ElseIf Not CurrentBillRow.Cells("wkss_kolicina").Value = varValue Then
                    CurrentBillRow.Cells("wkss_kolicina").Value = varValue
                End If

            End If

            If CurrentBillRow.Cells("wkss_pdv_id_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If

            If CurrentBillRow.Cells("wkss_pnp_id_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If

            var_cijena_artikla_bez_popusta = CurrentBillRow.Cells("wkss_cijena_bez_popusta").Value
            var_cijena_artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_cijena").Value)

            ' The quantity is read back from the cell after normalization, so the amounts use the
            ' corrected value.
            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("wkss_kolicina").Value)

            ' Both amounts use the same two-decimal rounding and tax split as the price routines.
            ' For example, price 8.00, undiscounted price 10.00 and quantity 3 give iznos 24.00
            ' and iznos_bez_popusta 30.00.
            var_iznos_bez_popusta = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)

            var_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)

            var_pdv_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            var_pnp_iznos = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            CurrentBillRow.Cells("wkss_iznos_bez_popusta").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_iznos").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_iznos, 2)
            CurrentBillRow.Cells("wkss_pdv").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            CurrentBillRow.Cells("wkss_pnp").Value = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770039" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#End Region

End Class
