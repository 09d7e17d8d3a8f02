' Serializable settings holding a username, password, email address and API key.
Imports System.Data.SqlClient
Imports System.Data.EntityClient

<Serializable()>
Public Class cls_settings_ext_sust_eposlovanje
    Public v_Korisnicko_Ime As String
    Public v_Lozinka As String
    Public v_Email As String
    Public v_API_KEY As String
End Class
