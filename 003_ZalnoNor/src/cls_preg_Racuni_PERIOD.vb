''' <summary>
''' Holds a date range, a DataTable with a view over it, the chosen sort order and two totals that
''' Recalculate_TOTALS rebuilds by summing the table's rz_iznos and rz_fis_nap_iznos columns.
''' </summary>
Public Class cls_preg_Racuni_PERIOD


    Public Selected_Day_START As Date
    Public Selected_Day_END As Date

    Public ListaRacuna_DTable As System.Data.DataTable
    Public ListaRacuna_DView As System.Data.DataView

    Public TOT_Total_RACUNI As Double
    Public TOT_Total_NAPOJNICE As Double

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Sub New()
        'Init Calculation Data
        TOT_Total_RACUNI = 0
        TOT_Total_NAPOJNICE = 0

    End Sub

    Public Sub Recalculate_TOTALS()

        ' Both totals restart at zero, so repeated calls give the sum of the current rows rather
        ' than adding to the old result. ListaRacuna_DTable must be set first.
        TOT_Total_RACUNI = 0
        TOT_Total_NAPOJNICE = 0

        Dim Row As System.Data.DataRow
        ' The loop reads the table, not the view, so a filter on ListaRacuna_DView does not change
        ' the totals. For example, rz_iznos values of 10.50 and 4.50 give TOT_Total_RACUNI 15.
        For Each Row In ListaRacuna_DTable.Rows
            TOT_Total_RACUNI += mod_convert_data_DB_To_APP_Get_DOUBLE(Row.Item("rz_iznos"))
            TOT_Total_NAPOJNICE += mod_convert_data_DB_To_APP_Get_DOUBLE(Row.Item("rz_fis_nap_iznos"))
        Next

    End Sub

End Class
