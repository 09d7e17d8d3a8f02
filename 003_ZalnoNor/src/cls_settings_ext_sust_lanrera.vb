Imports System.Data.SqlClient

''' <summary>
''' Serializable lets runtime serialization write and restore both public fields.
''' </summary>
<Serializable()>
Public Class cls_settings_ext_sust_lanrera

    Public v_Korisnicko_Ime As String
    Public v_Lozinka As String

    Public Sub New()
    End Sub

End Class
