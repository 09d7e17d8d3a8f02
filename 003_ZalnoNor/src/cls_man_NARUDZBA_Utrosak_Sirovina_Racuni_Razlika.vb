''' <summary>
''' Merges two per-item quantity tables, one of NARUDZBE and one of RACUNI, into a single table
''' keyed by the si_ime text and works out the difference per row. FILL_RESULT is the entry point:
''' it rebuilds Result_DTable_FULL from an empty template, passes every NARUDZBE row and then every
''' RACUNI row through Insert_Or_Update_Row, and then calls Recalculate_RAZLIKA. Both input tables
''' must be assigned before FILL_RESULT runs.
''' </summary>
Public Class cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika

    Public var_UseTime_Start As DateTime
    Public var_UseTime_end As DateTime
    Public Result_DTable_NARUDZBE As DataTable
    Public Result_DTable_RACUNI As DataTable
    Public Result_DTable_FULL As DataTable
    Public Result_DView_FULL As DataView
    '_____SORT & VIEW________
    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Sub FILL_RESULT()
        ' A fresh empty table is taken on each call, so results from an earlier call are
        ' discarded, not merged.
        Me.Result_DTable_FULL = mod_datatables_empty_Get_NARUDZBE_UTROSAK_SIROVINE()
        'narudzbe
        For Each loopDR As DataRow In Me.Result_DTable_NARUDZBE.Rows
            Insert_Or_Update_Row(loopDR, 1)
        Next
        'racuni
        For Each loopDR As DataRow In Me.Result_DTable_RACUNI.Rows
            Insert_Or_Update_Row(loopDR, 2)
        Next
        'recalculate RAZLIKA
        Recalculate_RAZLIKA()
    End Sub

    ''' <summary>
    ''' Searches linearly for a row with the same si_ime text; RowIndex 1 writes the quantity into
    ''' KOLICINA_NARUDZBE and any other value into KOLICINA_RACUNI.
    ''' </summary>
    Private Sub Insert_Or_Update_Row(inRow As DataRow, RowIndex As Integer)
        Dim var_si_ID As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("si_ime"))
        Dim var_si_Count As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(inRow.Item("KOLICINA"))
        Dim var_si_ID_EXIST As String
        Dim var_DONE As Boolean = False
        For Each loopDR As DataRow In Me.Result_DTable_FULL.Rows
            var_si_ID_EXIST = mod_convert_data_DB_To_APP_Get_TEXT(loopDR.Item("si_ime"))
            If var_si_ID_EXIST = var_si_ID Then
                If RowIndex = 1 Then
                    ' A repeated si_ime within the same input table overwrites the earlier
                    ' quantity instead of adding to it.
                    loopDR.Item("KOLICINA_NARUDZBE") = var_si_Count
                Else
                    loopDR.Item("KOLICINA_RACUNI") = var_si_Count
                End If
                var_DONE = True
                Exit For
            End If
        Next
        If Not var_DONE Then
            Dim var_KOL_NARUDZBE As Double
            Dim var_KOL_RACUNI As Double
            If RowIndex = 1 Then
                var_KOL_NARUDZBE = var_si_Count
                var_KOL_RACUNI = 0
            Else
                var_KOL_NARUDZBE = 0
                var_KOL_RACUNI = var_si_Count
            End If
            ' Values go in by position, so their order must match the template: RACUNI quantity
            ' before NARUDZBE, then a 0 that Recalculate_RAZLIKA replaces.
            Me.Result_DTable_FULL.Rows.Add(inRow.Item("si_ime"), inRow.Item("si_jmj"), inRow.Item("si_grupa_fk"), inRow.Item("sysk_name"), inRow.Item("gs_name"), var_KOL_RACUNI, var_KOL_NARUDZBE, 0)
        End If
    End Sub

    Public Sub Recalculate_RAZLIKA()
        For Each loopDR As DataRow In Me.Result_DTable_FULL.Rows
            ' Example: RACUNI 5 and NARUDZBE 3 give 2, while an item found only in NARUDZBE with 4
            ' gives -4.
            loopDR.Item("KOLICINA_RAZLIKA") = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("KOLICINA_RACUNI")) - mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("KOLICINA_NARUDZBE"))
        Next
    End Sub

End Class
