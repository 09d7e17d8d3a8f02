''' <summary>
''' Keeps a full bill table and builds a copy holding only bills from the last 48 hours, then sums
''' bill amounts and tips over that copy. Create_DTable_FILTER_2_DANA must run before
''' Recalculate_TOTALS, because the totals read only the filtered table.
''' </summary>
Public Class cls_preg_Napojnice_FISK_NEPOTPISANI_List
    'PARAMETRI
    Public Selected_Day_START As DateTime
    Public Selected_Day_END As DateTime

    Public ListaRacuna_DTable_FULL As DataTable
    Public ListaRacuna_DView_FULL As DataView

    Public ListaRacuna_DTable_LAST_2_DANA As DataTable
    Public ListaRacuna_DView_LAST_2_DANA As DataView

    Public TOT_Total_RACUNI As Double = 0

    Public TOT_Total_NAPOJNICE As Double = 0

    'SortBy
    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Sub Recalculate_TOTALS()
        ' Both totals restart at zero, so calling this again after refiltering replaces the sums
        ' rather than adding to them.
        TOT_Total_RACUNI = 0
        TOT_Total_NAPOJNICE = 0

        For Each reDbExpense As DataRow In ListaRacuna_DTable_LAST_2_DANA.Rows

            TOT_Total_RACUNI += mod_convert_data_DB_To_APP_Get_DOUBLE(reDbExpense.Item("rz_iznos"))
            TOT_Total_NAPOJNICE += mod_convert_data_DB_To_APP_Get_DOUBLE(reDbExpense.Item("rz_fis_nap_iznos"))

        Next

    End Sub

    Public Sub Create_DTable_FILTER_2_DANA()

        ' Clone copies only the columns, so the imported rows match the full table's schema.
        ListaRacuna_DTable_LAST_2_DANA = ListaRacuna_DTable_FULL.Clone

        For Each reDbBill As DataRow In ListaRacuna_DTable_FULL.Rows

            Dim Datum_Racuna As DateTime = mod_convert_data_DB_To_APP_Get_DATE(reDbBill("rz_vrijeme"))

            ' Age is measured against the current time, so the same data can filter differently
            ' later.
            Dim T_span As TimeSpan = mod_public_Get_TimeSpan(Datum_Racuna, Now)
            Dim ukupno_sati As Integer = CInt(Math.Floor(T_span.TotalHours))

            ' TotalHours is floored to whole hours, so 47.9 hours becomes 47 and is kept, while
            ' 48 hours or more is dropped.
            If ukupno_sati <= (2 * 24) - 1 Then
                ListaRacuna_DTable_LAST_2_DANA.ImportRow(reDbBill)
            End If

        Next

        ' The view is rebuilt on each call, tied to the newly created table.
        ListaRacuna_DView_LAST_2_DANA = ListaRacuna_DTable_LAST_2_DANA.DefaultView
    End Sub

End Class
