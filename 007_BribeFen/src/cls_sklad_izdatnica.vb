' Builds tax recapitulations and rounded totals for an issue document whose item rows are supplied
' through Result_DView. Recalculate_ALL drives the work: it rebuilds two empty recap tables with
' the same six-column layout and feeds each item row into both, grouping by the tax id
' is_pdv_id_fk. It then derives the missing tax columns for each group. The NABAVA recap starts
' from a net amount and adds tax on top, while the ZADUZENJE recap starts from a gross amount and
' extracts the tax it contains. Grand totals are then summed from the recap rows, except the
' refund fee, which is summed straight from the item rows.
Imports BribeFen.mod_convert_data


Public Class cls_sklad_izdatnica
    Public ID As Integer
    Public Broj As Integer
    Public Time As DateTime
    Public MjestoOtpremeID As Integer
    Public MjestoOtpremeName As String
    Public Opis As String
    Public Napomena As String
    Public Proknjizeno As Boolean
    Public SortBy_Index As Integer
    Public SortBy_Description As String
    '---------------------------------------------------------------
    Public Result_DTable As DataTable
    ''' <summary>
    ''' Item rows of the document. They must be assigned before Recalculate_ALL and must expose the
    ''' is_pdv_id_fk, gpdv_name, gpdv_postotak, is_tot_ukupno, is_tot_osnovica, is_tot_pdv,
    ''' is_tot_pros_nab_vpc and is_tot_pov_naknada columns read below.
    ''' </summary>
    Public Result_DView As DataView
    'UKUPNE VRIJEDNOSTI!
    Public Count_POVRATNA_NAKNADA As Double
    'Nabava
    Public Count_Nabava_OSNOVICA As Double
    Public Count_Nabava_PDV As Double
    Public Count_Nabava_UKUPNO As Double
    'Chart of values on NABAVA
    Public Rekap_Poreza_NABAVA_DTable As DataTable
    Public Rekap_Poreza_NABAVA_DView As DataView
    'Zaduzenje (value of POS!)
    Public Count_Zaduzenje_OSNOVICA As Double
    Public Count_Zaduzenje_PDV As Double
    Public Count_Zaduzenje_UKUPNO As Double
    'Chart of values on POS!
    Public Rekap_Poreza_ZADUZENJE_DTable As DataTable
    Public Rekap_Poreza_ZADUZENJE_DView As DataView

    ''' <summary>
    ''' Order matters here. Both recap tables must be fully grouped before the Recalculate_Rest
    ''' methods derive PDV and the remaining amount. The grand totals below read those derived
    ''' columns, so summing any earlier would miss them.
    ''' </summary>
    Public Sub Recalculate_ALL()
        'Reset the DTables....
        Me.Rekap_Poreza_NABAVA_DTable = Me.GetDataTable_Empty_Rekapitulacija_Poreza
        Me.Rekap_Poreza_ZADUZENJE_DTable = Me.GetDataTable_Empty_Rekapitulacija_Poreza
        'Add all rows on RESULT...
        Dim nCount As Integer = Me.Result_DView.Count
        For i As Integer = 0 To nCount - 1
            'Add this row if needed!
            Me.RekapPoreza_NABAVA_AddOrUpdate_Item(Me.Result_DView.Item(i))
            Me.RekapPoreza_ZADUZENJE_AddOrUpdate_Item(Me.Result_DView.Item(i))
        Next
        'Recalculate the rest!
        Me.RekapPoreza_ZADUZENJE_Recalculate_Rest()
        Me.RekapPoreza_NABAVA_Recalculate_Rest()
        'Create views and sort by order!
        Me.Rekap_Poreza_ZADUZENJE_DView = Me.Rekap_Poreza_ZADUZENJE_DTable.DefaultView
        Me.Rekap_Poreza_NABAVA_DView = Me.Rekap_Poreza_NABAVA_DTable.DefaultView
        ' The sort string names a column, so recap rows are listed from the lowest to the highest
        ' tax rate.
        Me.Rekap_Poreza_ZADUZENJE_DView.Sort = "gpdv_postotak"
        Me.Rekap_Poreza_NABAVA_DView.Sort = "gpdv_postotak"
        'Sumirati sve IZDATNICE!

        '1st POVRATNA_NAKANADA
        Dim drv As DataRowView
        ' The refund fee is summed from the item rows themselves rather than from a recap, so rows
        ' with tax id -1 are still included.
        Me.Count_POVRATNA_NAKNADA = 0
        For Each drv In Me.Result_DView
            Me.Count_POVRATNA_NAKNADA += mod_convert_data_DB_To_APP_Get_DOUBLE(drv("is_tot_pov_naknada"))
        Next
        'Round it!
        Me.Count_POVRATNA_NAKNADA = System.Math.Round(Me.Count_POVRATNA_NAKNADA, 2)

        '2nd Nabava OSNOVICA, zatim PDV pa zatim UKUPNO....
        Dim drow As DataRow
        Me.Count_Nabava_OSNOVICA = 0
        Me.Count_Nabava_PDV = 0
        Me.Count_Nabava_UKUPNO = 0
        For Each drow In Me.Rekap_Poreza_NABAVA_DTable.Rows
            ' These totals come from recap rows that are already rounded, and they are rounded
            ' again because summing doubles can leave tiny binary remainders.
            Me.Count_Nabava_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(drow("OSNOVICA"))
            Me.Count_Nabava_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(drow("PDV"))
            Me.Count_Nabava_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(drow("TOTAL"))
        Next
        'Round them to 2 digit!
        Me.Count_Nabava_OSNOVICA = System.Math.Round(Me.Count_Nabava_OSNOVICA, 2)
        Me.Count_Nabava_PDV = System.Math.Round(Me.Count_Nabava_PDV, 2)
        Me.Count_Nabava_UKUPNO = System.Math.Round(Me.Count_Nabava_UKUPNO, 2)

        '3rd Zaduzenje OSNOVICA, zatim PDV, te zatim UKUPNO....
        Me.Count_Zaduzenje_OSNOVICA = 0
        Me.Count_Zaduzenje_PDV = 0
        Me.Count_Zaduzenje_UKUPNO = 0
        For Each drow In Me.Rekap_Poreza_ZADUZENJE_DTable.Rows
            Me.Count_Zaduzenje_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(drow("OSNOVICA"))
            Me.Count_Zaduzenje_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(drow("PDV"))
            Me.Count_Zaduzenje_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(drow("TOTAL"))
        Next
        'Round them to 2 digit!
        Me.Count_Zaduzenje_OSNOVICA = System.Math.Round(Me.Count_Zaduzenje_OSNOVICA, 2)
        Me.Count_Zaduzenje_PDV = System.Math.Round(Me.Count_Zaduzenje_PDV, 2)
        Me.Count_Zaduzenje_UKUPNO = System.Math.Round(Me.Count_Zaduzenje_UKUPNO, 2)
    End Sub

    Private Sub RekapPoreza_ZADUZENJE_AddOrUpdate_Item(ByVal inRow As DataRowView)
        Dim nCount As Integer
        Dim bNew_ID As Boolean
        '1 Ako je 
        If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("is_pdv_id_fk")) = -1 Then
            Return
        End If
        bNew_ID = False
        nCount = Me.Rekap_Poreza_ZADUZENJE_DTable.Rows.Count
        For i As Integer = 0 To nCount - 1
            ' Linear search for an existing group with the same tax id, with both sides converted
            ' to integers before the comparison.
            If mod_convert_data_DB_To_APP_Get_INTEGER(Me.Rekap_Poreza_ZADUZENJE_DTable.Rows(i)("is_pdv_id_fk")) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("is_pdv_id_fk")) Then
                'Set New ID to True
                bNew_ID = True
                'Found, just update!
                Me.Rekap_Poreza_ZADUZENJE_DTable.Rows(i)("TOTAL") = System.Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Rekap_Poreza_ZADUZENJE_DTable.Rows(i)("TOTAL")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("is_tot_ukupno")), 2)
                ' OSNOVICA and PDV are accumulated here, but
                ' RekapPoreza_ZADUZENJE_Recalculate_Rest overwrites both from TOTAL. Only the
                ' summed TOTAL carries through to the result.
                Me.Rekap_Poreza_ZADUZENJE_DTable.Rows(i)("OSNOVICA") = System.Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Rekap_Poreza_ZADUZENJE_DTable.Rows(i)("OSNOVICA")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("is_tot_osnovica")), 2)
                Me.Rekap_Poreza_ZADUZENJE_DTable.Rows(i)("PDV") = System.Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Rekap_Poreza_ZADUZENJE_DTable.Rows(i)("PDV")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("is_tot_pdv")), 2)
                Return
            End If
        Next i
        'nije nl napraviti!
        If Not bNew_ID Then
            ' A match always returns, so reaching this point means the tax id is new. Values are
            ' passed in the column order of GetDataTable_Empty_Rekapitulacija_Poreza, and only
            ' TOTAL is filled, from the gross amount is_tot_ukupno.
            Me.Rekap_Poreza_ZADUZENJE_DTable.Rows.Add(inRow("is_pdv_id_fk"), inRow("gpdv_name"), inRow("gpdv_postotak"), DBNull.Value, DBNull.Value, inRow("is_tot_ukupno"))
        End If
    End Sub

    Private Sub RekapPoreza_NABAVA_AddOrUpdate_Item(ByVal inRow As DataRowView)
        Dim nCount As Integer
        Dim bNew_ID As Boolean
        '1 Ako je 
        If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("is_pdv_id_fk")) = -1 Then
            Return
        End If
        bNew_ID = False
        nCount = Me.Rekap_Poreza_NABAVA_DTable.Rows.Count
        For i As Integer = 0 To nCount - 1
            If mod_convert_data_DB_To_APP_Get_INTEGER(Me.Rekap_Poreza_NABAVA_DTable.Rows(i)("is_pdv_id_fk")) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("is_pdv_id_fk")) Then
                'Set New ID to True
                bNew_ID = True
                'Found, just update!
                Me.Rekap_Poreza_NABAVA_DTable.Rows(i)("OSNOVICA") = System.Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Rekap_Poreza_NABAVA_DTable.Rows(i)("OSNOVICA")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("is_tot_pros_nab_vpc")), 2)
                Return
            End If
        Next i
        'nije nl napraviti!
        If Not bNew_ID Then
            ' For a new group, the net value goes into OSNOVICA, while PDV and TOTAL stay empty
            ' until RekapPoreza_NABAVA_Recalculate_Rest fills them.
            Me.Rekap_Poreza_NABAVA_DTable.Rows.Add(inRow("is_pdv_id_fk"), inRow("gpdv_name"), inRow("gpdv_postotak"), inRow("is_tot_pros_nab_vpc"), DBNull.Value, DBNull.Value)
        End If
    End Sub

    Private Sub RekapPoreza_ZADUZENJE_Recalculate_Rest()
        Dim mPDV_Postotak_BruttoValue As Double
        Dim mPDV_Value_Netto As Double
        Dim mPDV_Value_PDV As Double
        Dim mTotal_Value As Double
        For Each drow As DataRow In Me.rekap_poreza_zaduzenje_dtable.Rows
            'Vrijednost (Bruto)...
            mTotal_Value = mod_convert_data_DB_To_APP_Get_DOUBLE(drow("TOTAL"))
            mPDV_Postotak_BruttoValue = mod_convert_data_DB_To_APP_Get_DOUBLE(drow("gpdv_postotak"))
            ' Extracts the tax contained in a gross amount: PDV = TOTAL * rate / (100 + rate). For
            ' example, TOTAL 125.00 at rate 25 gives 125 * 25 / 125 = 25.00 PDV and 100.00
            ' OSNOVICA. Net is taken as gross minus the rounded tax, so the two add back exactly
            ' to TOTAL.
            mPDV_Value_PDV = System.Math.Round((mTotal_Value * mPDV_Postotak_BruttoValue) / (100 + mPDV_Postotak_BruttoValue), 2)
            mPDV_Value_Netto = System.Math.Round(mTotal_Value - mPDV_Value_PDV, 2)
            'Da li je bruto (npr. 22 M3 tajler ? idi 19-27!)
            drow("PDV") = mPDV_Value_PDV
            drow("OSNOVICA") = mPDV_Value_Netto
        Next
    End Sub

    Private Sub RekapPoreza_NABAVA_Recalculate_Rest()
        Dim mPDV_Value_Netto As Double
        Dim mPDV_Postotak_BruttoValue As Double
        Dim mPDV_Value_PDV As Double
        Dim mTotal_Value As Double
        For Each drow As DataRow In Me.rekap_poreza_nabava_dtable.Rows
            mPDV_Value_Netto = mod_convert_data_DB_To_APP_Get_DOUBLE(drow("OSNOVICA"))
            mPDV_Postotak_BruttoValue = mod_convert_data_DB_To_APP_Get_DOUBLE(drow("gpdv_postotak"))
            'Vrijednost (Bruto)...
            mPDV_Value_PDV = System.Math.Round((mPDV_Value_Netto * mPDV_Postotak_BruttoValue) / 100, 2)
            mTotal_Value = System.Math.Round(mPDV_Value_Netto + mPDV_Value_PDV, 2)
            'Da li je bruto (npr. 22 M3 tajler ? idi 19-27!)
            drow("PDV") = mPDV_Value_PDV
            drow("TOTAL") = mTotal_Value
        Next
    End Sub

    ''' <summary>
    ''' Column order here is the positional order used by the Rows.Add calls in both AddOrUpdate
    ''' methods. Reordering or inserting columns would shift values into the wrong fields.
    ''' </summary>
    Private Function GetDataTable_Empty_Rekapitulacija_Poreza() As DataTable
        'Returns empty datatable with structure od Rekapitulacija POREZA!
        Dim mResult As New DataTable
        mResult.Columns.Add("is_pdv_id_fk", System.Type.GetType("System.Int32"))
        mResult.Columns.Add("gpdv_name", System.Type.GetType("System.String"))
        mResult.Columns.Add("gpdv_postotak", System.Type.GetType("System.Double"))
        mResult.Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))
        mResult.Columns.Add("PDV", System.Type.GetType("System.Double"))
        mResult.Columns.Add("TOTAL", System.Type.GetType("System.Double"))
        Return mResult
    End Function
End Class
