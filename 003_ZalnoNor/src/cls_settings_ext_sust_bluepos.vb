' Two serializable settings holders: a username and password pair, and a single DataTable.
Imports System.Data.SqlClient
Imports System.Data.EntityClient

#Region "CLS 1"
<Serializable()>
Public Class cls_settings_ext_sust_go_crypto
    Public v_Korisnicko_Ime As String
    Public v_Lozinka As String
End Class
#End Region
#Region "CLS 2"
<Serializable()>
Public Class cls_settings_ext_sust_bluepos
    Public var_DataTable As DataTable


End Class
#End Region
