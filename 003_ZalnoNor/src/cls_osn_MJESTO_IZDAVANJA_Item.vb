''' <summary>
''' Plain data holder of an ID, two strings and two Boolean flags.
''' </summary>
Public Class cls_osn_MJESTO_IZDAVANJA_Item
    Public ID As Integer
    Public Oznaka As String
    Public Opis As String
    Public Vezano As Boolean
    Public Vezano_Ispis As Boolean

End Class
