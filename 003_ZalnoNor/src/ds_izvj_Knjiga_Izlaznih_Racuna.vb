Partial Class ds_izvj_Knjiga_Izlaznih_Racuna
    Partial Public Class dt_izvj_Knjiga_Izlaznih_RacunaDataTable
    End Class

End Class
