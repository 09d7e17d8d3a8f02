''' <summary>
''' Plain data holder that pairs a selected database settings object and a licence object, both
''' created with the instance, with free-form additional information fields.
''' </summary>
Public Class cls_rest_KNJIGOVODSTVENA_LICENCA_DATA

    Public Selected_DB_Obj As New cls_settings_dbase
    Public Selected_Licence As New cls_settings_licence

    Public var_AddInfo_U_sustavu_PDV As Boolean
    Public var_AddInfo_Napomena As String
    Public var_AddInfo_SifraObjekta As String
    Public var_AddInfo_Posl_Prostor As String
    Public var_AddInfo_Active As Boolean

    Public var_AddInfo_1 As String
    Public var_AddInfo_2 As String
    Public var_AddInfo_3 As String
    Public var_AddInfo_4 As String
    Public var_AddInfo_5 As String


End Class
