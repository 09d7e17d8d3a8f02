''' <summary>
''' Works out the totals for an inventura from a view of result rows that the caller sets
''' beforehand. Recalculate_ALL drives everything. It rebuilds two per-PDV-rate recap tables, one
''' for nabava amounts and one for zaduzenje amounts, and derives the missing tax columns in each.
''' It then sums zateceno values from the rows and razlika values from the recaps into the public
''' Count_ fields, all rounded to two decimals. ArtikalExistsIn_List separately checks whether an
''' article id already appears in the same view.
''' </summary>
Public Class cls_sklad_inventura


    Public ID As Integer = -1
    Public Broj As Integer = -1
    Public Nadnevak As DateTime = Now
    Public Napomena As String = ""
    Public SortBy_Index As Integer = -1
    Public SortBy_Description As String = ""
    Public Proknjizeno As Boolean

    Public Result_DTable As DataTable
    ''' <summary>
    ''' Every calculation reads rows through this view, not through a table, so a RowFilter on it
    ''' limits which rows are counted and searched.
    ''' </summary>
    Public Result_DView As DataView

    '------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    'ZATECENO U SKLADISTU
    '------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    Public Count_Zateceno_POVRATNA_NAKNADA As Double
    ''' <summary>
    ''' Zateceno totals are summed straight from the result rows in step 3 of Recalculate_ALL, so
    ''' rows without a PDV rate still count here.
    ''' </summary>
    Public Count_Zateceno_Nabava_OSNOVICA As Double
    Public Count_Zateceno_Zaduzenje_OSNOVICA As Double
    Public Count_Zateceno_Zaduzenje_PDV As Double
    Public Count_Zateceno_Zaduzenje_UKUPNO As Double

    '------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    'Razlika
    '------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    'Razlika (Povratna naknada)
    Public Count_Razlika_Count_POVRATNA_NAKNADA As Double
    'Razlika (Nabava)
    Public Count_Razlika_Nabava_OSNOVICA As Double
    ''' <summary>
    ''' Nabava razlika totals are summed from the NABAVA recap table, so rows whose PDV id is -1 are
    ''' left out; the povratna naknada razlika above is instead summed from every result row.
    ''' </summary>
    Public Count_Razlika_Nabava_PDV As Double
    Public Count_Razlika_Nabava_UKUPNO As Double
    'Razlika (Zaduzenja)
    Public Count_Razlika_Zaduzenje_OSNOVICA As Double
    ''' <summary>
    ''' Zaduzenje razlika totals come from the ZADUZENJE recap table after each rate row has had its
    ''' OSNOVICA and PDV worked out from its TOTAL.
    ''' </summary>
    Public Count_Razlika_Zaduzenje_PDV As Double
    Public Count_Razlika_Zaduzenje_UKUPNO As Double


    'REKAPITULACIJA POREZA (Razlika za nabavu)
    Public Rekap_Poreza_Razlika_NABAVA_DTable As DataTable
    ''' <summary>
    ''' One row per is_pdv_id_fk. OSNOVICA is accumulated and PDV and TOTAL are derived from it; the
    ''' table is replaced on every Recalculate_ALL, so hold a reference only until the next call.
    ''' </summary>
    Public Rekap_Poreza_Razlika_NABAVA_DView As DataView

    'REKAPITULACIJA POREZA (Razlika za Racune)
    Public Rekap_Poreza_Razlika_ZADUZENJE_DTable As DataTable
    ''' <summary>
    ''' One row per is_pdv_id_fk. TOTAL is accumulated and OSNOVICA and PDV are derived from it;
    ''' like the nabava recap, it is replaced on every Recalculate_ALL.
    ''' </summary>
    Public Rekap_Poreza_Razlika_ZADUZENJE_DView As DataView

    ''' <summary>
    ''' Rebuilds every total in a fixed order: new recap tables, the grouping pass, the tax split,
    ''' the views, a reset, the sums and the rounding. Because both tables are replaced and all
    ''' counters are zeroed before summing, a repeat call on unchanged rows gives the same result;
    ''' an unset Result_DView throws at the first loop.
    ''' </summary>
    Public Sub Recalculate_ALL()
        Dim r As Integer

        'POREZ: zaduzenje (razlika)
        Rekap_Poreza_Razlika_ZADUZENJE_DTable = Me.GetDataTable_Empty_Rekapitulacija_Poreza
        'POREZ: nabava (razlika)
        Rekap_Poreza_Razlika_NABAVA_DTable = Me.GetDataTable_Empty_Rekapitulacija_Poreza

        ' Each row feeds both recaps. The two Recalculate_Rest calls must come after this loop,
        ' since they derive tax from the finished sums, not from partial ones.
        For r = 0 To Me.Result_DView.Count - 1
            'POREZ: nabava (razlika)
            Me.RekapPoreza_NABAVA_AddOrUpdate_Item(Me.Result_DView.Item(r))
            'POREZ: zaduzenje (razlika)
            Me.RekapPoreza_ZADUZENJE_AddOrUpdate_Item(Me.Result_DView.Item(r))
        Next
        'POREZ: zaduzenje (razlika)
        Me.RekapPoreza_ZADUZENJE_Recalculate_Rest()
        'POREZ: nabava (razlika)
        Me.RekapPoreza_NABAVA_Recalculate_Rest()

        '-----------------------------------------------------------------------------------------
        '1 - zadnji update tablela
        '-----------------------------------------------------------------------------------------
        Rekap_Poreza_Razlika_ZADUZENJE_DView = Rekap_Poreza_Razlika_ZADUZENJE_DTable.DefaultView
        ' Views are taken only now, because the tables were replaced at the start of this method.
        Rekap_Poreza_Razlika_NABAVA_DView = Rekap_Poreza_Razlika_NABAVA_DTable.DefaultView

        ' The sort on the rate column is ascending, so rates 5, 13 and 25 list in that order.
        Rekap_Poreza_Razlika_ZADUZENJE_DView.Sort = "gpdv_postotak"
        Rekap_Poreza_Razlika_NABAVA_DView.Sort = "gpdv_postotak"

        '------------------------------------------------------------------------------------------------------------------------------------
        '2 - nuliraj
        '------------------------------------------------------------------------------------------------------------------------------------
        Count_Zateceno_POVRATNA_NAKNADA = 0
        ' Zeroing before the sums keeps a second call from adding onto the first call's totals.
        Count_Zateceno_Nabava_OSNOVICA = 0
        Count_Zateceno_Zaduzenje_OSNOVICA = 0
        Count_Zateceno_Zaduzenje_PDV = 0
        Count_Zateceno_Zaduzenje_UKUPNO = 0

        Count_Razlika_Count_POVRATNA_NAKNADA = 0
        Count_Razlika_Nabava_OSNOVICA = 0
        Count_Razlika_Nabava_PDV = 0
        Count_Razlika_Nabava_UKUPNO = 0
        Count_Razlika_Zaduzenje_OSNOVICA = 0
        Count_Razlika_Zaduzenje_PDV = 0
        Count_Razlika_Zaduzenje_UKUPNO = 0

        '------------------------------------------------------------------------------------------------------------------------------------
        '3 - preracunaj ZATECENO
        '------------------------------------------------------------------------------------------------------------------------------------
        Dim RowZat As DataRowView
        ' Zateceno totals take each row's is_zat_ columns as they are. The povratna naknada
        ' razlika uses is_tot_pov_naknada from the same rows, so it includes rows that the recaps
        ' skip.
        For Each RowZat In Me.Result_DView
            'POVRATNA NAKNADA
            Count_Zateceno_POVRATNA_NAKNADA += mod_convert_data_DB_To_APP_Get_DOUBLE(RowZat.Item("is_zat_pov_naknada"))
            'NABAVNA CIJENA
            Count_Zateceno_Nabava_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RowZat.Item("is_zat_tot_pros_nab_vpc"))
            'ZADUZENJE: OSNOVICA
            Count_Zateceno_Zaduzenje_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RowZat.Item("is_zat_osnovica"))
            'ZADUZENJE: PDV
            Count_Zateceno_Zaduzenje_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(RowZat.Item("is_zat_pdv"))
            'ZADUZENJE: UKUPNO
            Count_Zateceno_Zaduzenje_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(RowZat.Item("is_zat_ukupno"))

            'POVRATNA NAKNADA
            Count_Razlika_Count_POVRATNA_NAKNADA += mod_convert_data_DB_To_APP_Get_DOUBLE(RowZat.Item("is_tot_pov_naknada"))
        Next

        '------------------------------------------------------------------------------------------------------------------------------------
        '4 - preracunaj RAZLIKA: NABAVA i ZADUZENJE
        '------------------------------------------------------------------------------------------------------------------------------------
        '4.1 - NABAVA ---------------------------------------------------------------------------
        Dim RowDif_Nabava As DataRow
        ' Summed after RekapPoreza_NABAVA_Recalculate_Rest has filled PDV and TOTAL, so these
        ' totals agree with the per-rate nabava table.
        For Each RowDif_Nabava In Rekap_Poreza_Razlika_NABAVA_DTable.Rows
            'NABAVA: OSNOVICA
            Count_Razlika_Nabava_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RowDif_Nabava.Item("OSNOVICA"))
            'NABAVA: PDV
            Count_Razlika_Nabava_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(RowDif_Nabava.Item("PDV"))
            'NABAVA: UKUPNO
            Count_Razlika_Nabava_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(RowDif_Nabava.Item("TOTAL"))
        Next
        '4.2 - ZADUZENJE ---------------------------------------------------------------------------
        Dim RowDif_Zaduzenje As DataRow
        ' Summed after the ZADUZENJE tax split, so OSNOVICA and PDV here are the derived values,
        ' not the ones accumulated row by row.
        For Each RowDif_Zaduzenje In Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows
            'ZADUZENJE: OSNOVICA
            Count_Razlika_Zaduzenje_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(RowDif_Zaduzenje.Item("OSNOVICA"))
            'ZADUZENJE: PDV
            Count_Razlika_Zaduzenje_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(RowDif_Zaduzenje.Item("PDV"))
            'ZADUZENJE: UKUPNO
            Count_Razlika_Zaduzenje_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(RowDif_Zaduzenje.Item("TOTAL"))
        Next

        '------------------------------------------------------------------------------------------------------------------------------------
        '5 - zaokruzi sve
        '------------------------------------------------------------------------------------------------------------------------------------
        'POVRATNA NAKNADA
        Count_Zateceno_POVRATNA_NAKNADA = Math.Round(Count_Zateceno_POVRATNA_NAKNADA, 2)
        ' Rounding the sums again removes floating-point drift from adding many two-decimal
        ' values; for example, 0.1 + 0.2 gives 0.30000000000000004 before rounding.
        Count_Zateceno_Nabava_OSNOVICA = Math.Round(Count_Zateceno_Nabava_OSNOVICA, 2)
        Count_Zateceno_Zaduzenje_OSNOVICA = Math.Round(Count_Zateceno_Zaduzenje_OSNOVICA, 2)
        Count_Zateceno_Zaduzenje_PDV = Math.Round(Count_Zateceno_Zaduzenje_PDV, 2)
        Count_Zateceno_Zaduzenje_UKUPNO = Math.Round(Count_Zateceno_Zaduzenje_UKUPNO, 2)

        Count_Razlika_Count_POVRATNA_NAKNADA = Math.Round(Count_Razlika_Count_POVRATNA_NAKNADA, 2)
        Count_Razlika_Nabava_OSNOVICA = Math.Round(Count_Razlika_Nabava_OSNOVICA, 2)
        Count_Razlika_Nabava_PDV = Math.Round(Count_Razlika_Nabava_PDV, 2)
        Count_Razlika_Nabava_UKUPNO = Math.Round(Count_Razlika_Nabava_UKUPNO, 2)

        Count_Razlika_Zaduzenje_OSNOVICA = Math.Round(Count_Razlika_Zaduzenje_OSNOVICA, 2)
        Count_Razlika_Zaduzenje_PDV = Math.Round(Count_Razlika_Zaduzenje_PDV, 2)
        Count_Razlika_Zaduzenje_UKUPNO = Math.Round(Count_Razlika_Zaduzenje_UKUPNO, 2)

    End Sub

    ''' <summary>
    ''' Scans the view row by row and returns True at the first is_ar_id_fk equal to in_ID, so the
    ''' cost grows with the list. Any exception, such as an unset view or a missing column, makes it
    ''' return False instead of failing.
    ''' </summary>
    Public Function ArtikalExistsIn_List(ByVal in_ID As Integer) As Boolean
        Dim Cnt As Integer
        Dim r As Integer
        Dim Row_ID As Integer
        Try

            Cnt = Me.Result_DView.Count
            Row_ID = -1

            For r = 0 To Cnt - 1
                Row_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Result_DView.Item(r).Item("is_ar_id_fk"))
                If Row_ID = in_ID Then
                    Return (True)
                End If
            Next

            Return (False)


        Catch ex As Exception
            Return (False)
        End Try

    End Function

    ''' <summary>
    ''' Zaduzenje: AddOrUpdate
    ''' </summary>
    ''' <param name="inRow"></param>
    ''' <remarks></remarks>
    Private Sub RekapPoreza_ZADUZENJE_AddOrUpdate_Item(ByVal inRow As DataRowView)
        ' Rows whose PDV id converts to -1 are kept out of this recap; they still count in the
        ' zateceno sums.
        If mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("is_pdv_id_fk")) = -1 Then Exit Sub

        Dim ind As Integer
        Dim RowCount As Integer
        Dim bol_found_it As Boolean = False

        RowCount = Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows.Count
        For ind = 0 To RowCount - 1
            ' The linear search keeps one recap row per PDV id: the first match is updated and the
            ' loop stops.
            If mod_convert_data_DB_To_APP_Get_INTEGER(Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows(ind).Item("is_pdv_id_fk")) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("is_pdv_id_fk")) Then
                'OK - we found it!
                bol_found_it = True
                ' Only TOTAL carries through to the results, because
                ' RekapPoreza_ZADUZENJE_Recalculate_Rest later overwrites OSNOVICA and PDV from
                ' TOTAL and the rate. For example, two rows at one rate with is_tot_ukupno 50 and
                ' 75 end with TOTAL 125.
                Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows(ind).Item("TOTAL") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows(ind).Item("TOTAL")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow.Item("is_tot_ukupno")), 2)
                Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows(ind).Item("OSNOVICA") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows(ind).Item("OSNOVICA")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow.Item("is_tot_osnovica")), 2)
                Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows(ind).Item("PDV") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows(ind).Item("PDV")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow.Item("is_tot_pdv")), 2)
                Exit For
            End If
        Next

        ' The new row's values follow the column order of
        ' GetDataTable_Empty_Rekapitulacija_Poreza: id, name and rate, then OSNOVICA and PDV left
        ' empty, and the row's is_tot_ukupno as TOTAL.
        If bol_found_it = False Then
            'We did not find it -- so we must add it to the table!!!
            Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows.Add(New Object() {inRow.Item("is_pdv_id_fk"), _
                                                                            inRow.Item("gpdv_name"), _
                                                                            inRow.Item("gpdv_postotak"), _
                                                                            DBNull.Value, _
                                                                            DBNull.Value, _
                                                                            inRow.Item("is_tot_ukupno")})
        End If

    End Sub
    ''' <summary>
    ''' Nabava: AddOrUpdate
    ''' </summary>
    ''' <param name="inRow"></param>
    ''' <remarks></remarks>
    Private Sub RekapPoreza_NABAVA_AddOrUpdate_Item(ByVal inRow As DataRowView)
        ' Same skip rule as the zaduzenje recap: a PDV id of -1 keeps the row out of this table.
        If mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("is_pdv_id_fk")) = -1 Then Exit Sub

        Dim ind As Integer
        Dim RowCount As Integer
        Dim bol_found_it As Boolean = False

        RowCount = Me.Rekap_Poreza_Razlika_NABAVA_DTable.Rows.Count
        For ind = 0 To RowCount - 1
            If mod_convert_data_DB_To_APP_Get_INTEGER(Me.Rekap_Poreza_Razlika_NABAVA_DTable.Rows(ind).Item("is_pdv_id_fk")) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("is_pdv_id_fk")) Then
                'OK - we found it!
                bol_found_it = True
                ' Here OSNOVICA, taken from is_tot_pros_nab_vpc, is the only accumulated column,
                ' and PDV and TOTAL are filled in later from it. For example, 30 and 50 at one
                ' rate give OSNOVICA 80.
                Me.Rekap_Poreza_Razlika_NABAVA_DTable.Rows(ind).Item("OSNOVICA") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Rekap_Poreza_Razlika_NABAVA_DTable.Rows(ind).Item("OSNOVICA")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow.Item("is_tot_pros_nab_vpc")), 2)
                Exit For
            End If
        Next

        ' A new row takes is_tot_pros_nab_vpc as the fourth value, the OSNOVICA slot, with PDV and
        ' TOTAL left empty.
        If bol_found_it = False Then
            'We did not find it -- so we must add it to the table!!!
            Me.Rekap_Poreza_Razlika_NABAVA_DTable.Rows.Add(New Object() {inRow.Item("is_pdv_id_fk"), _
                                                                         inRow.Item("gpdv_name"), _
                                                                         inRow.Item("gpdv_postotak"), _
                                                                         inRow.Item("is_tot_pros_nab_vpc"), _
                                                                         DBNull.Value, _
                                                                         DBNull.Value})
        End If

    End Sub


    ''' <summary>
    ''' Zaduzenje: Obracun ostalih kolona
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RekapPoreza_ZADUZENJE_Recalculate_Rest()
        Dim D_PDV_Iznos As Double
        Dim D_Osnovica_Iznos As Double
        Dim D_Total_Iznos As Double
        Dim D_Postotak As Double

        Dim row As DataRow
        For Each row In Me.Rekap_Poreza_Razlika_ZADUZENJE_DTable.Rows
            D_Total_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("TOTAL"))
            D_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("gpdv_postotak"))

            ' Works backwards from a TOTAL that includes tax: PDV = TOTAL × rate / (100 + rate).
            ' For example, TOTAL 125 at rate 25 gives PDV 125 × 25 / 125 = 25; at rate 0, PDV is
            ' 0.
            D_PDV_Iznos = Math.Round(D_Total_Iznos * D_Postotak / (100 + D_Postotak), 2)
            ' Taking OSNOVICA as TOTAL minus the already rounded PDV makes the two add back to
            ' TOTAL when TOTAL has two decimals; for example, 125 - 25 gives 100.
            D_Osnovica_Iznos = Math.Round(D_Total_Iznos - D_PDV_Iznos, 2)

            row.Item("PDV") = D_PDV_Iznos
            row.Item("OSNOVICA") = D_Osnovica_Iznos
        Next


    End Sub

    ''' <summary>
    ''' NABAVA: Obracun ostalih kolona
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RekapPoreza_NABAVA_Recalculate_Rest()
        Dim D_PDV_Iznos As Double
        Dim D_Osnovica_Iznos As Double
        Dim D_Total_Iznos As Double
        Dim D_Postotak As Double

        Dim row As DataRow
        For Each row In Me.Rekap_Poreza_Razlika_NABAVA_DTable.Rows
            D_Osnovica_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("OSNOVICA"))
            D_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("gpdv_postotak"))

            ' Works forwards from OSNOVICA: PDV = OSNOVICA × rate / 100 and TOTAL = OSNOVICA +
            ' PDV. For example, OSNOVICA 10.10 at rate 13 gives PDV 1.313, rounded to 1.31, and
            ' TOTAL 11.41.
            D_PDV_Iznos = Math.Round(D_Osnovica_Iznos * D_Postotak / 100, 2)
            D_Total_Iznos = Math.Round(D_Osnovica_Iznos + D_PDV_Iznos, 2)

            row.Item("PDV") = D_PDV_Iznos
            row.Item("TOTAL") = D_Total_Iznos
        Next


    End Sub

    ''' <summary>
    ''' Both recap tables share this schema. The Rows.Add calls above pass values by position, so
    ''' reordering these columns would shift values into the wrong fields.
    ''' </summary>
    Private Function GetDataTable_Empty_Rekapitulacija_Poreza() As DataTable
        Dim locDT As DataTable

        locDT = New DataTable
        locDT.Columns.Add("is_pdv_id_fk", Type.GetType("System.Int32"))
        locDT.Columns.Add("gpdv_name", Type.GetType("System.String"))
        locDT.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        locDT.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        locDT.Columns.Add("PDV", Type.GetType("System.Double"))
        locDT.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Return (locDT)

    End Function

End Class
