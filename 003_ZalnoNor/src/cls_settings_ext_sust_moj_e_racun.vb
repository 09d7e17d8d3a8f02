''' <summary>
''' Serializable holder for a user name, password and email string.
''' </summary>
<Serializable()> _
Public Class cls_settings_ext_sust_moj_e_racun

    Public v_Korisnicko_Ime As String
    Public v_Lozinka As String
    Public v_Email As String

End Class
