''' <summary>
''' Holds a date range, sort choice and a table of rows with a view over it, and keeps totals of the
''' rz_iznos and rz_fis_nap_iznos columns; call Recalculate_TOTAL after filling or changing the
''' table.
''' </summary>
Public Class cls_preg_Racuni_NAPOJNICE_List
    Public Selected_Day_START As DateTime
    Public Selected_Day_END As DateTime
    Public ListaRacuna_DTable As DataTable
    Public ListaRacuna_DView As DataView
    Public TOT_Total_RACUNI As Double = 0
    Public TOT_Total_NAPOJNICE As Double = 0
    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String

    Public Konobar_ID As Integer = -1
    Public Konobar_Name As String = ""

    Public Sub Recalculate_TOTAL()
        Me.TOT_Total_RACUNI = 0
        Me.TOT_Total_NAPOJNICE = 0

        ' Sums every row of the table rather than the view, so a view filter does not change the
        ' totals; the table must be set first.
        For Each r As DataRow In Me.ListaRacuna_DTable.Rows
            Me.TOT_Total_RACUNI += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_iznos"))
            Me.TOT_Total_NAPOJNICE += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_fis_nap_iznos"))
        Next
    End Sub
End Class
