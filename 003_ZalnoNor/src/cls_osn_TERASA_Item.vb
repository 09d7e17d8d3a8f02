Public Class cls_osn_TERASA_Item
    ''' <summary>
    ''' ID starts at -1 and Naziv empty, and a new item starts as active.
    ''' </summary>
    Public ID As Integer = -1
    Public Naziv As String = ""
    Public Aktivna As Boolean = True

    Public Sub New()

    End Sub

End Class
