''' <summary>
''' Plain container of thirteen Boolean flags, each named after one kind of record. Every flag
''' starts as False until a caller sets it, and the class holds no logic of its own.
''' </summary>
Public Class cls_temp_delete_tables_info
    Public Is_delete_ACTIVITY_LOG As Boolean
    Public Is_delete_DNEVNI_POLOG As Boolean
    Public Is_delete_INVENTURA As Boolean
    Public Is_delete_IZDATNICE As Boolean
    Public Is_delete_OTPISI As Boolean
    Public Is_delete_PRIMKE As Boolean
    Public Is_delete_RACUNI As Boolean
    Public Is_delete_RESERVATION1 As Boolean
    Public Is_delete_PONUDE As Boolean
    Public Is_delete_KONZUMACIJE As Boolean
    Public Is_delete_NARUDZBA As Boolean
    Public Is_delete_START_LOG As Boolean
    Public Is_delete_OTVORENI_RACUNI As Boolean
End Class
