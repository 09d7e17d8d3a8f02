''' <summary>
''' Compares article consumption between the NARUDZBE table and the RACUNI table, and keeps every
''' result in public fields. FILL_RESULT copies the NARUDZBE table and widens the copy with RACUNI
''' and difference columns. It then merges each RACUNI row into the copy by article code and price.
''' ReCalculate_TABLE_AND_TOTALS derives the per-row differences and the five running totals.
''' FILL_DTABLE_DETAILS then collapses the merged rows to one per article code. The calls must run
''' in that order, because each step reads columns or rows that the step before it wrote.
''' </summary>
Public Class cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full

    Public var_UseTime_Start As Date
    Public var_UseTime_end As Date
    ''' <summary>
    ''' Must be set before FILL_RESULT. Its rows must carry ar_sifra, ns_ar_cijena, Kolicina and
    ''' Total. Its copy's first eight columns must line up with the first eight values that
    ''' Insert_Or_Update_Item adds by position.
    ''' </summary>
    Public Result_DTable_Utrosak_NARUDZBE As DataTable
    ''' <summary>
    ''' Must be set before FILL_RESULT. Each row is merged once. Matched rows read ar_sifra,
    ''' ar_cijena, Kolicina, Total and Total_Bez_Popusta; unmatched rows also read ar_naziv,
    ''' ar_kategorija_fk, syak_name and ga_name.
    ''' </summary>
    Public Result_DTable_Utrosak_RACUNI As DataTable
    ''' <summary>
    ''' FILL_RESULT creates this as a separate copy of the NARUDZBE table, so edits here leave the
    ''' source table unchanged.
    ''' </summary>
    Public Result_DTable_FULL As DataTable
    Public Result_DView_FULL As DataView
    ''' <summary>
    ''' Rebuilt on every FILL_DTABLE_DETAILS call with the same columns as Result_DTable_FULL, but
    ''' with one row per ar_sifra.
    ''' </summary>
    Public Result_DTable_DETAILS As DataTable
    Public Result_DView_DETAILS As DataView

    ''' <summary>
    ''' ReCalculate_TABLE_AND_TOTALS zeroes these five totals and then sums them over
    ''' Result_DTable_FULL, so they reflect the table only as it stood at the last recalculation.
    ''' </summary>
    Public TOT_Total_NARUDZBE As Double = 0
    Public TOT_Total_RACUNI As Double = 0
    Public TOT_Total_RACUNI_BEZ_POPUSTA As Double = 0
    Public TOT_Total_RAZLIKA As Double = 0
    Public TOT_Total_RAZLIKA_BEZ_POPUSTA As Double = 0


    Public SortBy_Index As Integer
    Public SortBy_Description As String


    Sub New()

    End Sub

    ''' <summary>
    ''' Replaces Result_DTable_FULL on every call, so a repeated call starts from a fresh copy
    ''' instead of merging the RACUNI rows a second time.
    ''' </summary>
    Public Sub FILL_RESULT()

        Result_DTable_FULL = Result_DTable_Utrosak_NARUDZBE.Copy

        ' The seven added columns must stay in this order, because the unmatched-row insert in
        ' Insert_Or_Update_Item fills them by position as values nine to fifteen.
        Result_DTable_FULL.Columns.Add("Kolicina_RACUNI", System.Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Kolicina_RAZLIKA", System.Type.GetType("System.Double"))

        Result_DTable_FULL.Columns.Add("Total_RACUNI", System.Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Total_RACUNI_BEZ_POPUSTA", System.Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Total_RACUNI_ODOBREN_POPUST", System.Type.GetType("System.Double"))

        Result_DTable_FULL.Columns.Add("Total_RAZLIKA", System.Type.GetType("System.Double"))
        Result_DTable_FULL.Columns.Add("Total_RAZLIKA_BEZ_POPUSTA", System.Type.GetType("System.Double"))

        ' Rows are merged one at a time, so a RACUNI row can also match a row that an earlier pass
        ' of this loop inserted.
        For Each RACUN_UTROSAK_Row As DataRow In Result_DTable_Utrosak_RACUNI.Rows
            Insert_Or_Update_Item(RACUN_UTROSAK_Row)
        Next

    End Sub

    ''' <summary>
    ''' Looks for the first Result_DTable_FULL row with the same ar_sifra and a ns_ar_cijena equal
    ''' to this row's ar_cijena, and writes the RACUNI quantity and totals into it. If no row
    ''' matches, it appends a new row instead.
    ''' </summary>
    Private Sub Insert_Or_Update_Item(ByVal in_Row As DataRow)
        Dim Row_ar_sifra As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row("ar_sifra"))
        Dim Row_ar_cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("ar_cijena"))
        Dim Row_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Kolicina"))
        Dim Row_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total"))
        Dim Row_Total_Bez_Popusta As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total_Bez_Popusta"))
        ' The discount is the undiscounted total minus the charged total, rounded to two places:
        ' 12.50 - 10.00 gives 2.50.
        Dim Row_Total_ODOBREN_Popust As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Row_Total_Bez_Popusta - Row_Total, 2)

        Dim Row_TMP_ar_sifra As Integer
        Dim Row_TMP_Kolicina As Double
        Dim Row_TMP_Total As Double
        Dim Row_TMP_ns_ar_cijena As Double

        Dim POSTOJI_U_TABELI_UTROSAK_NARUDZBE As Boolean = False


        '-------------Provjera i Update------------------------------
        For Each Row_Utrosak_Narudzbe As DataRow In Result_DTable_FULL.Rows
            Row_TMP_ar_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(Row_Utrosak_Narudzbe("ar_sifra"))
            Row_TMP_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Narudzbe("Kolicina"))
            Row_TMP_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Narudzbe("Total"))
            Row_TMP_ns_ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Narudzbe("ns_ar_cijena"))

            ' Prices are compared as exact Doubles, so the same article at 2.50 and at 2.40 stays
            ' on two separate rows.
            If Row_ar_sifra = Row_TMP_ar_sifra And _
                Row_ar_cijena = Row_TMP_ns_ar_cijena Then

                ' These cells are assigned rather than added to, so a later RACUNI row with the
                ' same code and price replaces these values.
                Row_Utrosak_Narudzbe("Kolicina_RACUNI") = Row_Kolicina
                Row_Utrosak_Narudzbe("Total_RACUNI") = Row_Total
                Row_Utrosak_Narudzbe("Total_RACUNI_BEZ_POPUSTA") = Row_Total_Bez_Popusta
                Row_Utrosak_Narudzbe("Total_RACUNI_ODOBREN_POPUST") = Row_Total_ODOBREN_Popust

                POSTOJI_U_TABELI_UTROSAK_NARUDZBE = True
                Exit For
            End If
        Next

        '-------------Insert_If_Not_Exists------------------------------
        If POSTOJI_U_TABELI_UTROSAK_NARUDZBE = False Then

            ' Values go in by position. The first eight fill the copied columns, with zeros in the
            ' third and fourth. The last seven fill the added columns in the order FILL_RESULT
            ' created them, which leaves Kolicina_RAZLIKA and both RAZLIKA totals null until
            ' recalculation.
            Result_DTable_FULL.Rows.Add( _
                in_Row("ar_sifra"), _
                in_Row("ar_naziv"), _
                0, _
                0, _
                in_Row("ar_kategorija_fk"), _
                in_Row("ar_cijena"), _
                in_Row("syak_name"), _
                in_Row("ga_name"), _
                Row_Kolicina, _
                DBNull.Value, _
                Row_Total, _
                Row_Total_Bez_Popusta, _
                Row_Total_ODOBREN_Popust, _
                DBNull.Value, _
                DBNull.Value _
            )

        End If

    End Sub


    ''' <summary>
    ''' Needs the Result_DTable_FULL that FILL_RESULT built. In a single pass it derives each row's
    ''' differences from the values already there and sums the totals.
    ''' </summary>
    Public Sub ReCalculate_TABLE_AND_TOTALS()

        TOT_Total_NARUDZBE = 0
        TOT_Total_RACUNI = 0
        TOT_Total_RAZLIKA = 0
        TOT_Total_RACUNI_BEZ_POPUSTA = 0
        TOT_Total_RAZLIKA_BEZ_POPUSTA = 0

        Dim RowKolicina As Double
        Dim RowKolicina_RACUNI As Double
        Dim RowKolicina_RAZLIKA As Double
        Dim RowTotal As Double
        Dim RowTotal_RACUNI As Double
        Dim Row_Total_RACUNI_BEZ_POPUSTA As Double
        Dim Row_Total_RAZLIKA As Double
        Dim Row_Total_RAZLIKA_BEZ_POPUSTA As Double

        For Each Row_Utrosak_Razlika As DataRow In Result_DTable_FULL.Rows

            RowKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika("Kolicina"))
            RowKolicina_RACUNI = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika("Kolicina_RACUNI"))
            RowTotal = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika("Total"))
            RowTotal_RACUNI = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika("Total_RACUNI"))
            Row_Total_RACUNI_BEZ_POPUSTA = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika("Total_RACUNI_BEZ_POPUSTA"))
            ' The difference is Total minus Total_RACUNI, rounded to two places: 30.00 and 25.50
            ' give Total_RAZLIKA 4.50.
            Row_Total_RAZLIKA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(RowTotal - RowTotal_RACUNI, 2)

            Row_Total_RAZLIKA_BEZ_POPUSTA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(RowTotal - Row_Total_RACUNI_BEZ_POPUSTA, 2)

            ' Quantities follow the same rule: Kolicina 5 and Kolicina_RACUNI 3 give
            ' Kolicina_RAZLIKA 2.
            RowKolicina_RAZLIKA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(RowKolicina - RowKolicina_RACUNI, 2)

            ' The converted readings are written back, so the details step reads the same numbers
            ' that were used here.
            Row_Utrosak_Razlika("Kolicina") = RowKolicina
            Row_Utrosak_Razlika("Kolicina_RACUNI") = RowKolicina_RACUNI
            Row_Utrosak_Razlika("Total") = RowTotal
            Row_Utrosak_Razlika("Total_RACUNI") = RowTotal_RACUNI

            Row_Utrosak_Razlika("Kolicina_RAZLIKA") = RowKolicina_RAZLIKA
            Row_Utrosak_Razlika("Total_RAZLIKA") = Row_Total_RAZLIKA
            Row_Utrosak_Razlika("Total_RAZLIKA_BEZ_POPUSTA") = Row_Total_RAZLIKA_BEZ_POPUSTA

            ' The totals add the same per-row values written above, so TOT_Total_RAZLIKA is the
            ' sum of the rounded Total_RAZLIKA cells.
            TOT_Total_NARUDZBE += RowTotal
            TOT_Total_RACUNI += RowTotal_RACUNI
            TOT_Total_RAZLIKA += Row_Total_RAZLIKA
            TOT_Total_RAZLIKA_BEZ_POPUSTA += Row_Total_RAZLIKA_BEZ_POPUSTA

            TOT_Total_RACUNI_BEZ_POPUSTA += Row_Total_RACUNI_BEZ_POPUSTA


        Next

    End Sub


    ''' <summary>
    ''' Run this after ReCalculate_TABLE_AND_TOTALS. It sums Kolicina_RAZLIKA and both RAZLIKA
    ''' totals, and only that step fills those columns for every row.
    ''' </summary>
    Public Sub FILL_DTABLE_DETAILS()

        ' Clone copies only the schema, so the details table starts empty on every call.
        Result_DTable_DETAILS = Result_DTable_FULL.Clone

        For Each Full_Row As DataRow In Result_DTable_FULL.Rows
            Insert_Or_Update_Item_DTable_DETAILS(Full_Row)
        Next

        Result_DView_DETAILS = Result_DTable_DETAILS.DefaultView

    End Sub


    ''' <summary>
    ''' Merges one Result_DTable_FULL row into the details. If a row with the same ar_sifra already
    ''' exists, this row's quantities and totals are added to it; otherwise this row is imported
    ''' whole.
    ''' </summary>
    Private Sub Insert_Or_Update_Item_DTable_DETAILS(ByVal in_Row As DataRow)

        Dim Row_ar_sifra As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row("ar_sifra"))
        Dim Row_Cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("ns_ar_cijena"))
        Dim Row_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Kolicina"))
        Dim Row_Total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total"))
        Dim Row_Kolicina_RACUNI As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Kolicina_RACUNI"))
        Dim Row_Kolicina_RAZLIKA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Kolicina_RAZLIKA"))
        Dim Row_Total_RACUNI_BEZ_POPUSTA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total_RACUNI_BEZ_POPUSTA"))
        Dim Row_Total_RACUNI_ODOBREN_POPUST As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total_RACUNI_ODOBREN_POPUST"))
        Dim Row_Total_RACUNI As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total_RACUNI"))
        Dim Row_Total_RAZLIKA_BEZ_POPUSTA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total_RAZLIKA_BEZ_POPUSTA"))
        Dim Row_Total_RAZLIKA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Total_RAZLIKA"))

        Dim Row_TMP_ar_sifra As Integer

        Dim Row_TMP_Kolicina As Double
        Dim Row_TMP_ns_ar_cijena As Double
        Dim Row_TMP_Kolicina_RACUNI As Double
        Dim Row_TMP_Kolicina_RAZLIKA As Double
        Dim Row_TMP_Total_RACUNI_BEZ_POPUSTA As Double
        Dim Row_TMP_Total_RACUNI_ODOBREN_POPUST As Double
        Dim Row_TMP_Total_RACUNI As Double
        Dim Row_TMP_Total_RAZLIKA_BEZ_POPUSTA As Double
        Dim Row_TMP_Total_RAZLIKA As Double
        Dim Row_TMP_Total As Double

        Dim POSTOJI_U_TABELI_DETAILS As Boolean = False

        '-------------Provjera i Update------------------------------
        For Each Row_Utrosak_Razlika_Row As DataRow In Result_DTable_DETAILS.Rows
            Row_TMP_ar_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(Row_Utrosak_Razlika_Row("ar_sifra"))

            Row_TMP_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Kolicina"))
            Row_TMP_ns_ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("ns_ar_cijena"))
            Row_TMP_Kolicina_RACUNI = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Kolicina_RACUNI"))
            Row_TMP_Kolicina_RAZLIKA = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Kolicina_RAZLIKA"))
            Row_TMP_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Total"))
            Row_TMP_Total_RACUNI_BEZ_POPUSTA = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Total_RACUNI_BEZ_POPUSTA"))
            Row_TMP_Total_RACUNI_ODOBREN_POPUST = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Total_RACUNI_ODOBREN_POPUST"))
            Row_TMP_Total_RACUNI = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Total_RACUNI"))
            Row_TMP_Total_RAZLIKA_BEZ_POPUSTA = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Total_RAZLIKA_BEZ_POPUSTA"))
            Row_TMP_Total_RAZLIKA = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_Utrosak_Razlika_Row("Total_RAZLIKA"))

            ' Only the code is matched, so one article sold at several prices collapses into a
            ' single row: 3 at 2.00 and 1 at 2.50 become Kolicina 4.
            If Row_ar_sifra = Row_TMP_ar_sifra Then

                Row_Utrosak_Razlika_Row("Kolicina") = Row_Kolicina + Row_TMP_Kolicina
                ' The price already on the details row is kept, so the collapsed row shows the
                ' price of the first FULL row seen for that code.
                Row_Utrosak_Razlika_Row("ns_ar_cijena") = Row_TMP_ns_ar_cijena
                Row_Utrosak_Razlika_Row("Kolicina_RACUNI") = Row_Kolicina_RACUNI + Row_TMP_Kolicina_RACUNI
                Row_Utrosak_Razlika_Row("Kolicina_RAZLIKA") = Row_Kolicina_RAZLIKA + Row_TMP_Kolicina_RAZLIKA
                Row_Utrosak_Razlika_Row("Total") = Row_Total + Row_TMP_Total
                Row_Utrosak_Razlika_Row("Total_RACUNI_BEZ_POPUSTA") = Row_Total_RACUNI_BEZ_POPUSTA + Row_TMP_Total_RACUNI_BEZ_POPUSTA
                Row_Utrosak_Razlika_Row("Total_RACUNI_ODOBREN_POPUST") = Row_Total_RACUNI_ODOBREN_POPUST + Row_TMP_Total_RACUNI_ODOBREN_POPUST
                Row_Utrosak_Razlika_Row("Total_RACUNI") = Row_Total_RACUNI + Row_TMP_Total_RACUNI
                Row_Utrosak_Razlika_Row("Total_RAZLIKA_BEZ_POPUSTA") = Row_Total_RAZLIKA_BEZ_POPUSTA + Row_TMP_Total_RAZLIKA_BEZ_POPUSTA
                Row_Utrosak_Razlika_Row("Total_RAZLIKA") = Row_Total_RAZLIKA + Row_TMP_Total_RAZLIKA

                POSTOJI_U_TABELI_DETAILS = True
                Exit For

            End If
        Next

        '-------------Insert_If_Not_Exists------------------------------
        If POSTOJI_U_TABELI_DETAILS = False Then

            ' ImportRow copies the values into a new row of this table, so later additions change
            ' the details row and leave the FULL row as it was.
            Result_DTable_DETAILS.ImportRow(in_Row)

        End If

    End Sub


End Class
