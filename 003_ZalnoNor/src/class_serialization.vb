''' <summary>
''' Marked serializable; every string starts empty rather than Nothing, so a new instance has no
''' null fields.
''' </summary>
<System.Serializable()> Public Class cls_settings_email_senders_prilagodeni
    Public Email_Address As String = ""
    Public SMTP_Server As String = ""
    Public UserName As String = ""
    Public Password As String = ""
    Public Use_SSL As Boolean = False
    ''' <summary>
    ''' -1 lies outside the valid TCP port range.
    ''' </summary>
    Public Port As Integer = -1
End Class

''' <summary>
''' Without initializers, these fields default to False and 0.
''' </summary>
<System.Serializable()> Public Class cls_settings_touch_grupe_top_lista
    Public Use_TopArtikliTouchGroup As Boolean
    Public Broj_Artikala As Integer
    Public Redoslijed_Index As Integer
End Class
