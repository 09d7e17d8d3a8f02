''' <summary>
''' Plain data holder of an ID, Oznaka and Opis, with no defaults.
''' </summary>
Public Class cls_osn_MJESTO_OTPREME_Item
    Public ID As Integer
    Public Oznaka As String
    Public Opis As String

End Class
