' Serializable setting pairing an Enum_ERACUN_PROVIDERI value with a provider name string.
Imports System.Data.SqlClient
Imports System.Data.EntityClient

<Serializable()>
Public Class cls_settings_ext_sust_eracun_posrednik
    Public v_ERacun_Provider_Index As Enum_ERACUN_PROVIDERI
    Public v_ERacun_Provider As String
End Class
