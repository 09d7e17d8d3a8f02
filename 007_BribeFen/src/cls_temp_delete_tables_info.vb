''' <summary>
''' Holds eleven public Boolean flags, each marking whether one named table's data is to be deleted;
''' every flag starts False, and the class has no logic.
''' </summary>
Public Class cls_temp_delete_tables_info

    Public Is_delete_ACTIVITY_LOG As Boolean
    Public Is_delete_DNEVNI_POLOG As Boolean

    Public Is_delete_INVENTURA As Boolean
    Public Is_delete_IZDATNICE As Boolean
    Public Is_delete_ZPC As Boolean

    Public Is_delete_NARUDZBENICA As Boolean
    Public Is_delete_PONUDA As Boolean
    Public Is_delete_PRIMKE As Boolean
    Public Is_delete_RACUNI As Boolean

    Public Is_delete_POCETNO_STANJE As Boolean
    Public Is_delete_START_LOG As Boolean


End Class
