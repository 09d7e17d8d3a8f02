''' <summary>
''' Three list holders: the first keeps a table of document rows that carry both stored (pr_) and
''' counted (count_) amounts, and reconciles them. Recalculate_Errors writes a per-row osnovica
''' difference into the count_greska column. Recalculate_Totals sums the same table into the public
''' Total_ fields. Both methods read PrimkeDTable, so it must be assigned and carry the named
''' columns before either is called. The IZDATNICA and OTPIS lists hold only fields.
''' </summary>
Public Class cls_sklad_PRIMKA_MAIN_List
    Public QueryObj As cls_sklad_PRIMKA_MAIN_Query

    ''' <summary>
    ''' The plain totals sum the pr_ columns, the _Count totals sum the count_ columns, and the
    ''' _Diff totals are stored minus counted. All are two-decimal values, and they stay stale until
    ''' Recalculate_Totals runs again.
    ''' </summary>
    Public Total_POVRATNA_NAKNADA As Double
    Public Total_OSNOVICA As Double
    Public Total_PDV As Double
    Public Total_UKUPNO As Double
    Public Total_STAVKE_Count As Double
    Public Total_POVRATNA_NAKNADA_Count As Double
    Public Total_OSNOVICA_Count As Double
    Public Total_PDV_Count As Double
    Public Total_UKUPNO_Count As Double
    Public Total_POVRATNA_NAKNADA_Diff As Double
    Public Total_OSNOVICA_Diff As Double
    Public Total_PDV_Diff As Double
    Public Total_UKUPNO_Diff As Double

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    ''' <summary>
    ''' Must not be Nothing when a Recalculate method runs, or the For Each throws a
    ''' NullReferenceException.
    ''' </summary>
    Public PrimkeDTable As DataTable
    Public PrimkeDView As DataView

    ''' <summary>
    ''' Writes into each row's count_greska the stored minus counted osnovica, rounded to two
    ''' decimals. For example, 150.40 and 150.25 give 0.15. Assigning a value to an Unchanged row
    ''' marks it Modified.
    ''' </summary>
    Sub Recalculate_Errors()
        Dim pr_osnovica As Double = 0
        Dim count_osnovica As Double = 0

        For Each DRow As DataRow In PrimkeDTable.Rows
            pr_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("pr_osnovica"))
            count_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("count_osnovica"))

            ' Rounding strips floating-point residue, so 150.40 - 150.25 is stored as 0.15 and not
            ' 0.15000000000000568.
            DRow.Item("count_greska") = mod_public_ROUND_DOUBLE(pr_osnovica - count_osnovica, 2)

        Next

    End Sub

    ''' <summary>
    ''' Zeroes every total, then adds each row's values in one pass, takes the differences, and only
    ''' then rounds.
    ''' </summary>
    Sub Recalculate_Totals()

        ' The loop accumulates with +=, so without this reset a second call would add the table on
        ' top of the previous totals.
        Total_POVRATNA_NAKNADA = 0
        Total_OSNOVICA = 0
        Total_PDV = 0
        Total_UKUPNO = 0
        Total_STAVKE_Count = 0
        Total_POVRATNA_NAKNADA_Count = 0
        Total_OSNOVICA_Count = 0
        Total_PDV_Count = 0
        Total_UKUPNO_Count = 0
        Total_POVRATNA_NAKNADA_Diff = 0
        Total_OSNOVICA_Diff = 0
        Total_PDV_Diff = 0
        Total_UKUPNO_Diff = 0


        For Each DRow As DataRow In PrimkeDTable.Rows

            Total_POVRATNA_NAKNADA += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("pr_povratna_naknada"))
            Total_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("pr_osnovica"))
            Total_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("pr_pdv"))
            Total_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("pr_ukupno"))

            ' Row counts are summed here, but no _Diff is kept for them.
            Total_STAVKE_Count += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("count_stavke"))
            Total_POVRATNA_NAKNADA_Count += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("count_povratna_naknada"))
            Total_OSNOVICA_Count += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("count_osnovica"))
            Total_PDV_Count += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("count_pdv"))
            Total_UKUPNO_Count += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow.Item("count_ukupno"))


        Next

        ' The differences use the unrounded sums, so they can disagree with the rounded totals.
        ' Stored 10.004 and counted 9.996 give a Diff of 0.01, while both totals round to 10.00.
        Total_POVRATNA_NAKNADA_Diff = Total_POVRATNA_NAKNADA - Total_POVRATNA_NAKNADA_Count
        Total_OSNOVICA_Diff = Total_OSNOVICA - Total_OSNOVICA_Count
        Total_PDV_Diff = Total_PDV - Total_PDV_Count
        Total_UKUPNO_Diff = Total_UKUPNO - Total_UKUPNO_Count

        Total_POVRATNA_NAKNADA = mod_public_ROUND_DOUBLE(Total_POVRATNA_NAKNADA, 2)
        Total_OSNOVICA = mod_public_ROUND_DOUBLE(Total_OSNOVICA, 2)
        Total_PDV = mod_public_ROUND_DOUBLE(Total_PDV, 2)
        Total_UKUPNO = mod_public_ROUND_DOUBLE(Total_UKUPNO, 2)
        Total_STAVKE_Count = mod_public_ROUND_DOUBLE(Total_STAVKE_Count, 2)
        Total_POVRATNA_NAKNADA_Count = mod_public_ROUND_DOUBLE(Total_POVRATNA_NAKNADA_Count, 2)
        Total_OSNOVICA_Count = mod_public_ROUND_DOUBLE(Total_OSNOVICA_Count, 2)
        Total_PDV_Count = mod_public_ROUND_DOUBLE(Total_PDV_Count, 2)
        Total_UKUPNO_Count = mod_public_ROUND_DOUBLE(Total_UKUPNO_Count, 2)


        Total_POVRATNA_NAKNADA_Diff = mod_public_ROUND_DOUBLE(Total_POVRATNA_NAKNADA_Diff, 2)
        Total_OSNOVICA_Diff = mod_public_ROUND_DOUBLE(Total_OSNOVICA_Diff, 2)
        Total_PDV_Diff = mod_public_ROUND_DOUBLE(Total_PDV_Diff, 2)
        Total_UKUPNO_Diff = mod_public_ROUND_DOUBLE(Total_UKUPNO_Diff, 2)


    End Sub

End Class

''' <summary>
''' A field-only holder with a date range, an IsAll flag and the amount fields. It has no logic, so
''' callers fill and read every value.
''' </summary>
Public Class cls_sklad_IZDATNICA_List
    Public DateStart As Date
    Public DateEnd As Date
    Public IsAll As Boolean
    Public count_POVRATNA_NAKNADA As Double
    Public count_OSNOVICA As Double
    Public count_PDV As Double
    Public count_UKUPNO As Double
    Public SortBy_Index As Integer
    Public SortBy_Description As String
    Public IzdatnicaDTable As DataTable
    Public IzdatnicaDView As DataView


End Class
''' <summary>
''' The same shape as the IZDATNICA list, with no methods.
''' </summary>
Public Class cls_sklad_OTPIS_List
    Public DateStart As Date
    Public DateEnd As Date
    Public IsAll As Boolean
    Public count_POVRATNA_NAKNADA As Double
    Public count_OSNOVICA As Double
    Public count_PDV As Double
    Public count_UKUPNO As Double
    Public SortBy_Index As Integer
    Public SortBy_Description As String
    Public OtpisDTable As DataTable
    Public OtpisDView As DataView


End Class
