''' <summary>
''' Holds one consumption record: header data about the staff member, register, customer, company
''' and table, plus its line items in a DataTable that starts empty. Two bulk operations reprice
''' every line, either from an item's alternative price level or by a flat percentage. Each rewrites
''' a row's price, amounts and tax shares through a per-row helper, then calls Recalculate_TOTALS to
''' rebuild the header totals from the rows. The per-row helpers share a set of private scratch
''' fields. Errors are written to the error log and not rethrown, so callers get no failure signal.
''' </summary>
Public Class cls_man_KONZUMACIJA_Item

    ''' <summary>
    ''' Integer keys default to -1 and strings to empty. Assigning Nothing to the DateTime fields
    ''' below leaves them at DateTime.MinValue.
    ''' </summary>
    Public ID As Integer = -1
    Public Broj_Dnevni As Integer = -1
    Public Broj_Full As String = ""
    Public Vrijeme As DateTime = Nothing
    Public Nadnevak As DateTime = Nothing
    Public Total_Popust_Postotak As Double = 0.0#
    Public Total_Bez_Popusta As Double = 0.0#
    Public Total_PDV As Double = 0.0#
    Public Total_PNP As Double = 0.0#
    Public Total_Ukupno As Double = 0.0#
    Public Racun_ID As Integer = -1
    Public Racun_Broj_Full As String = ""
    Public Konobar_ID As Integer = -1
    Public Konobar_Name As String = ""
    Public Konobar_Oznaka As String = ""
    Public Konobar_Status As String = ""
    Public Konobar_OIB As String = ""
    Public Kasa_ID As Integer = -1
    Public Kasa_Name As String = ""
    Public Narucitelj_ID As Integer = -1
    Public Narucitelj_Name As String = ""
    Public Tvrtka_ID As Integer = -1
    Public Tvrtka_Name As String = ""
    Public Tvrtka_Address_Name As String = ""
    Public Tvrtka_Address_Number As String = ""
    Public Tvrtka_Mjesto_Name As String = ""
    Public Tvrtka_Mjesto_PostanskiBroj As String = ""
    Public Tvrtka_OIB As String = ""
    Public Stol_ID As Integer = -1
    Public Stol_Nr As Integer = -1
    Public Stol_Name As String = ""
    Public Napomena As String = ""

    ''' <summary>
    ''' Each instance gets its own line table from the module. StavkeDView is that table's
    ''' DefaultView, so the totals follow whatever rows the view exposes, while the bulk repricing
    ''' methods walk StavkeDTable.Rows directly.
    ''' </summary>
    Public StavkeDTable As DataTable = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_KONZUMACIJA_STAVKE()
    Public StavkeDView As DataView = StavkeDTable.DefaultView

    ''' <summary>
    ''' These are scratch values for one row, overwritten by each call to Set_Popust_STAVKA_CIJENA
    ''' or Set_Popust_STAVKA_POSTOTAK. After a bulk call they hold only the last row's figures.
    ''' </summary>
    Private var_pdv_postotak As Double
    Private var_pnp_postotak As Double
    Private var_cijena_artikla_bez_popusta As Double
    Private var_cijena_artikla As Double
    Private var_kolicina As Double
    Private var_popust As Double
    Private var_iznos_bez_popusta As Double
    Private var_iznos As Double
    Private var_pdv_iznos As Double
    Private var_pnp_iznos As Double


    ''' <summary>
    ''' The totals are zeroed first, so calling this again rebuilds them rather than adding to them.
    ''' With no rows, every total and the percentage end at 0.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Me.Total_Bez_Popusta = 0
        Me.Total_PDV = 0
        Me.Total_PNP = 0
        Me.Total_Ukupno = 0

        If Me.StavkeDView IsNot Nothing Then
            Dim i As Integer = 0

            For i = 0 To Me.StavkeDView.Count - 1
                Me.Total_Bez_Popusta += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeDView(i)("kzs_iznos_bez_popusta"))
                Me.Total_PNP += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeDView(i)("kzs_pnp"))
                Me.Total_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeDView(i)("kzs_pdv"))
                Me.Total_Ukupno += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeDView(i)("kzs_iznos"))
            Next
        End If

        ' The overall discount is derived from the summed amounts, not averaged from row
        ' percentages. For example, 45.00 paid against 50.00 undiscounted gives 100 - 4500/50 =
        ' 10.
        If Total_Bez_Popusta <> 0.0 Then
            Me.Total_Popust_Postotak = 100.0 - ((Me.Total_Ukupno * 100.0) / Total_Bez_Popusta)
        Else
            Me.Total_Popust_Postotak = 0.0
        End If
    End Sub

    ''' <summary>
    ''' A lookup or conversion failure outside the row helper reaches the outer Catch. That stops
    ''' the remaining rows, and the totals are not recalculated.
    ''' </summary>
    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)
        Try
            Dim in_artikl_sifra As Integer
            Dim in_artikl_cijena_popust_val As Double
            Dim in_artikl_cijena_val As Double
            Dim in_artikl_row As DataRow

            For Each myRow As DataRow In StavkeDTable.Rows
                in_artikl_sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(myRow.Item("ar_sifra"))
                ' The current price data comes from the item catalogue by code, not from values
                ' stored in the line.
                in_artikl_row = mod_KONOBAR.modKonobar_Get_ARTIKAL_BySifra_Row(in_artikl_sifra)

                in_artikl_cijena_val = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_artikl_row.Item("ar_cijena"))

                Select Case inEnumPopustNivo
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                        in_artikl_cijena_popust_val = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_artikl_row.Item("ar_cijena_popust"))
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                        in_artikl_cijena_popust_val = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_artikl_row.Item("ar_cijena_popust_2"))
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                        in_artikl_cijena_popust_val = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_artikl_row.Item("ar_cijena_popust_3"))
                End Select

                ' A stored alternative price of 0 or -1 counts as unset, so that line falls back
                ' to the regular ar_cijena and shows no discount.
                If in_artikl_cijena_popust_val = 0.0 Or in_artikl_cijena_popust_val = -1.0 Then
                    in_artikl_cijena_popust_val = in_artikl_cijena_val
                End If

                Me.Set_Popust_STAVKA_CIJENA(myRow, in_artikl_cijena_popust_val)
            Next

            Me.Recalculate_TOTALS()
        Catch ex As Exception
            mod_log_ErrorFileWrite("5645656456" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' DisPer is applied unchanged to every line. For example, 10 means 10% off each line's
    ''' undiscounted price.
    ''' </summary>
    Public Sub Set_Popust_POSTOTAK_ALL(ByVal DisPer As Double)
        Try
            For Each myRow As DataRow In StavkeDTable.Rows
                Me.Set_Popust_STAVKA_POSTOTAK(myRow, DisPer)

            Next

            Me.Recalculate_TOTALS()
        Catch ex As Exception
            mod_log_ErrorFileWrite("112100011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The discount percentage is derived from the given price and the stored undiscounted price.
    ''' kzs_cijena_bez_popusta is left untouched, so later repricing still starts from the same
    ''' base.
    ''' </summary>
    Private Sub Set_Popust_STAVKA_CIJENA(ByRef in_Row As DataRow, ByVal NewPrice As Double)
        Try
            ' A line without a tax key gets a 0% rate, and the rate column is then not read.
            If in_Row.Item("kzs_gpdv_id_fk") Is System.DBNull.Value Then
                var_pdv_postotak = 0.0#
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("gpdv_postotak"))
            End If

            If in_Row.Item("kzs_gpnp_id_fk") Is System.DBNull.Value Then
                var_pnp_postotak = 0.0#
            Else
                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("gpnp_postotak"))
            End If

            var_cijena_artikla_bez_popusta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("kzs_cijena_bez_popusta"))
            var_cijena_artikla = NewPrice

            If var_cijena_artikla_bez_popusta <> 0 Then
                ' For example, an undiscounted price of 10.00 repriced to 8.00 gives 100 - 800/10
                ' = 20%. A zero base avoids dividing by zero and records no discount.
                var_popust = 100 - ((NewPrice * 100) / var_cijena_artikla_bez_popusta)
            Else
                var_popust = 0
            End If

            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("kzs_kolicina"))
            ' Amounts are price times quantity, rounded to two decimals. The quantity is a Double,
            ' so fractional quantities are allowed.
            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            ' Tax is treated as included in the gross amount and extracted from it. With 25% VAT
            ' and a 3% second levy, 12.80 gives 12.80*25/128 = 2.50 and 12.80*3/128 = 0.30.
            var_pdv_iznos = mod_public_ROUND_DOUBLE((var_iznos * var_pdv_postotak) / (100.0 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE((var_iznos * var_pnp_postotak) / (100.0 + var_pdv_postotak + var_pnp_postotak), 2)

            in_Row.Item("kzs_cijena") = NewPrice
            in_Row.Item("kzs_iznos_bez_popusta") = var_iznos_bez_popusta
            in_Row.Item("kzs_iznos") = var_iznos
            in_Row.Item("kzs_popust") = var_popust
            in_Row.Item("kzs_pdv") = var_pdv_iznos
            in_Row.Item("kzs_pnp") = var_pnp_iznos

        Catch ex As Exception
            ' A failure here only logs the error. The row can be left partly updated, and the
            ' calling loop moves on to the next row.
            mod_log_ErrorFileWrite("6743673265" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Set_Popust_STAVKA_POSTOTAK(ByRef in_Row As DataRow, ByVal DisPer As Double)
        Try
            If in_Row.Item("kzs_gpdv_id_fk") Is System.DBNull.Value Then
                var_pdv_postotak = 0.0#
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("gpdv_postotak"))
            End If

            If in_Row.Item("kzs_gpnp_id_fk") Is System.DBNull.Value Then
                var_pnp_postotak = 0.0#
            Else
                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("gpnp_postotak"))
            End If

            ' The base is kzs_cijena_bez_popusta, the undiscounted price, so a second call does not
            ' compound: 10% twice on 10.00 gives 9.00 both times.
            var_cijena_artikla_bez_popusta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("kzs_cijena_bez_popusta"))
            ' For example, 10.00 at 15% becomes 8.50.
            var_cijena_artikla = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * (100 - DisPer) / 100, 2)

            var_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("kzs_kolicina"))
            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            var_pdv_iznos = mod_public_ROUND_DOUBLE((var_iznos * var_pdv_postotak) / (100.0 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE((var_iznos * var_pnp_postotak) / (100.0 + var_pdv_postotak + var_pnp_postotak), 2)

            in_Row.Item("kzs_cijena_bez_popusta") = var_cijena_artikla_bez_popusta
            in_Row.Item("kzs_cijena") = var_cijena_artikla
            ' The requested percentage is stored as given, not derived back from the rounded
            ' price. For example, 3.33 at 10% rounds to a price of 3.00, which implies 9.91%, but
            ' 10 is stored.
            in_Row.Item("kzs_popust") = DisPer
            in_Row.Item("kzs_iznos_bez_popusta") = var_iznos_bez_popusta
            in_Row.Item("kzs_iznos") = var_iznos
            in_Row.Item("kzs_pdv") = var_pdv_iznos
            in_Row.Item("kzs_pnp") = var_pnp_iznos

        Catch ex As Exception
            ' As in the price variant, the error is logged and the loop in Set_Popust_POSTOTAK_ALL
            ' continues with the next row.
            mod_log_ErrorFileWrite("676624324" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
