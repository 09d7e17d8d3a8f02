''' <summary>
''' Holds a query object and a full result table with its view, and ReCalculate_TOTAL sums that
''' table's Total and Kolicina columns into the two counters.
''' </summary>
Public Class cls_man_NARUDZBA_Utrosak_Artikala

    Public QueryObj As New cls_man_NARUDZBA_Utrosak_Artikala_Query
    Public Result_DTable_FULL As DataTable
    Public Result_DView_FULL As DataView
    '_______________ COUNTERS__________
    Public Ukupno As Double = 0
    Public Ukupno_Kolicine As Double = 0
    '_____SORT & VIEW________
    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Sub ReCalculate_TOTAL()
        ' Both counters are zeroed first so repeated calls don't add onto old sums;
        ' Result_DTable_FULL must already be assigned, or the loop fails on Nothing.
        Me.Ukupno = 0
        Me.Ukupno_Kolicine = 0
        For Each loopDR As DataRow In Me.Result_DTable_FULL.Rows
            Me.Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Total"))
            Me.Ukupno_Kolicine += mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Kolicina"))
        Next
    End Sub

End Class
