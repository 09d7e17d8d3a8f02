' Extends the typed dataset's nested table class with a handler that subscribes to that table's
' own row-changing event.
Partial Class ds_izvj_fin_Napojnice
    Partial Class ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable
        ''' <summary>
        ''' Runs before each row change in this table; its body is empty, so every change goes
        ''' through as it was made.
        ''' </summary>
        Private Sub ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable_ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChanging(ByVal sender As System.Object, ByVal e As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEvent) Handles Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChanging

        End Sub
    End Class
End Class
