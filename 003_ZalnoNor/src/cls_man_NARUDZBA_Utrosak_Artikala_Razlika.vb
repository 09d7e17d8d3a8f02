' Compares article quantities and totals taken from orders with those taken from receipts in one
' merged table. The caller sets Result_DTable_Utrosak_NARUDZBE and Result_DTable_Utrosak_RACUNI,
' then calls FILL_RESULT, which copies the order table, adds receipt and difference columns and
' merges each receipt row into it. ReCalculate_TABLE_AND_TOTALS must run afterwards to fill the
' difference columns and the three grand totals. Result_DView_FULL and the sort fields are not set
' here.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic


Public Class cls_man_NARUDZBA_Utrosak_Artikala_Razlika

    Public var_UseTime_Start As DateTime
    Public var_UseTime_end As DateTime
    ''' <summary>
    ''' Its column order is the base of Result_DTable_FULL, and the positional Rows.Add in
    ''' Insert_Or_Update_Item relies on it.
    ''' </summary>
    Public Result_DTable_Utrosak_NARUDZBE As DataTable
    Public Result_DTable_Utrosak_RACUNI As DataTable
    Public Result_DTable_FULL As DataTable
    Public Result_DView_FULL As DataView
    ''' <summary>
    ''' Set only by ReCalculate_TABLE_AND_TOTALS, which resets all three to zero before it sums.
    ''' </summary>
    Public TOT_Total_NARUDZBE As Double = 0
    Public TOT_Total_RACUNI As Double = 0
    Public TOT_Total_RAZLIKA As Double = 0
    Public SortBy_Index As Integer
    Public SortBy_Description As String

#Region "RESULT TABLE MANIPULATION"


    ''' <summary>
    ''' Each call starts again from a new copy of the order table, so receipt data from an earlier
    ''' call does not pile up.
    ''' </summary>
    Public Sub FILL_RESULT()
        Result_DTable_FULL = Result_DTable_Utrosak_NARUDZBE.Copy

        ' These six columns come after the copied ones; the fallback Rows.Add in
        ' Insert_Or_Update_Item fills them in this same order.
        Result_DTable_FULL.Columns.Add("Kolicina_RACUNI", Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Kolicina_RAZLIKA", Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Total_RACUNI", Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Total_RACUNI_BEZ_POPUSTA", Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Total_RACUNI_ODOBREN_POPUST", Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Total_RAZLIKA", Type.GetType("System.Double"))

        For Each R As DataRow In Result_DTable_Utrosak_RACUNI.Rows

            Insert_Or_Update_Item(R)

        Next

    End Sub

    ''' <summary>
    ''' Finds the first result row with the same ar_sifra whose ns_ar_cijena equals the receipt's
    ''' ar_cijena. An article sold at two prices therefore stays on two separate rows.
    ''' </summary>
    Private Sub Insert_Or_Update_Item(ByVal in_Row As DataRow)

        Dim TMP_Sifra_Artikla As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(in_Row("ar_sifra"))
        Dim TMP_Cijena As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("ar_cijena"))
        Dim TMP_Kolicina_RACUNI As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Kolicina"))
        Dim TMP_Total_RACUNI As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total"))
        Dim TMP_Total_RACUNI_BEZ_POPUSTA As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total_Bez_Popusta"))
        ' The discount is the total without discount minus the total, rounded through
        ' mod_public_ROUND_DOUBLE with 2. Example: Total_Bez_Popusta 10.00 and Total 9.00 give
        ' 1.00.
        Dim TMP_Total_RACUNI_ODOBREN_POPUST As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE((TMP_Total_RACUNI_BEZ_POPUSTA - TMP_Total_RACUNI), 2)

        Dim TMP2_Sifra_Artikla As Integer
        Dim TMP2_Cijena As Double
        Dim TMP2_Kolicina_RACUNI As Double
        Dim TMP2_Total_RACUNI As Double

        Dim ITEM_FOUND As Boolean = False

        For Each R As DataRow In Result_DTable_FULL.Rows

            TMP2_Sifra_Artikla = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(R("ar_sifra"))
            TMP2_Kolicina_RACUNI = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(R("Kolicina"))
            TMP2_Total_RACUNI = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(R("Total"))
            TMP2_Cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(R("ns_ar_cijena"))

            ' Price equality is exact Double comparison, so the two prices must be stored
            ' identically to match.
            If TMP_Sifra_Artikla = TMP2_Sifra_Artikla And TMP_Cijena = TMP2_Cijena Then

                R("Kolicina_RACUNI") = TMP_Kolicina_RACUNI
                R("Total_RACUNI") = TMP_Total_RACUNI
                R("Total_RACUNI_BEZ_POPUSTA") = TMP_Total_RACUNI_BEZ_POPUSTA
                R("Total_RACUNI_ODOBREN_POPUST") = TMP_Total_RACUNI_ODOBREN_POPUST

                ITEM_FOUND = True
                ' Only the first matching row receives the receipt values; a later receipt row
                ' with the same code and price overwrites them instead of adding to them.
                Exit For

            End If

        Next

        'IF NOT FOUND, ADD NEW ROW
        If Not ITEM_FOUND Then

            ' A receipt with no matching order row adds a row whose eight leading values follow
            ' the copied table's columns, with zeros in its third and fourth columns. The two
            ' difference columns stay null until ReCalculate_TABLE_AND_TOTALS runs.
            Result_DTable_FULL.Rows.Add( _
                                         in_Row("ar_sifra"), _
                                         in_Row("ar_naziv"), _
                                         0, _
                                         0, _
                                         in_Row("ar_kategorija_fk"), _
                                         in_Row("ar_cijena"), _
                                         in_Row("syak_name"), _
                                         in_Row("ga_name"), _
                                         TMP_Kolicina_RACUNI, DBNull.Value, TMP_Total_RACUNI, TMP_Total_RACUNI_BEZ_POPUSTA, TMP_Total_RACUNI_ODOBREN_POPUST, DBNull.Value
                                          )

        End If

    End Sub

    ''' <summary>
    ''' For each row, the difference is the order value minus the receipt value. Example: Total 50
    ''' and Total_RACUNI 45 give Total_RAZLIKA 5. The grand totals add these up over all rows.
    ''' </summary>
    Public Sub ReCalculate_TABLE_AND_TOTALS()

        TOT_Total_NARUDZBE = 0
        TOT_Total_RACUNI = 0
        TOT_Total_RAZLIKA = 0

        Dim TMP_Kolicina_NARUDZBE As Double
        Dim TMP_Kolicina_RACUNI As Double
        Dim TMP_Kolicina_RAZLIKA As Double
        Dim TMP_Total_NARUDZBE As Double
        Dim TMP_Total_RACUNI As Double
        Dim TMP_Total_RAZLIKA As Double

        For Each R As DataRow In Result_DTable_FULL.Rows

            TMP_Kolicina_NARUDZBE = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(R("Kolicina"))
            TMP_Kolicina_RACUNI = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(R("Kolicina_RACUNI"))
            TMP_Total_NARUDZBE = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(R("Total"))
            TMP_Total_RACUNI = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(R("Total_RACUNI"))

            TMP_Total_RAZLIKA = TMP_Total_NARUDZBE - TMP_Total_RACUNI
            TMP_Kolicina_RAZLIKA = TMP_Kolicina_NARUDZBE - TMP_Kolicina_RACUNI

            ' Writing the converted values back replaces null cells with whatever the conversion
            ' helper returns, so later reads see numbers.
            R("Kolicina") = TMP_Kolicina_NARUDZBE
            R("Kolicina_RACUNI") = TMP_Kolicina_RACUNI
            R("Total") = TMP_Total_NARUDZBE
            R("Total_RACUNI") = TMP_Total_RACUNI
            R("Kolicina_RAZLIKA") = TMP_Kolicina_RAZLIKA
            R("Total_RAZLIKA") = TMP_Total_RAZLIKA

            TOT_Total_NARUDZBE += TMP_Total_NARUDZBE
            TOT_Total_RACUNI += TMP_Total_RACUNI
            TOT_Total_RAZLIKA += TMP_Total_RAZLIKA

        Next

    End Sub

#End Region

End Class
