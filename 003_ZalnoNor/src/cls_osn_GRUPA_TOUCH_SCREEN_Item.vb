''' <summary>
''' Plain data holder whose defaults are ID -1, an empty name, active, show and color index 1, and
''' no article table or view until one is assigned.
''' </summary>
Public Class cls_osn_GRUPA_TOUCH_SCREEN_Item

  Public ID As Integer = -1
  Public Naziv As String = ""
  Public Aktivna As Boolean = True
  Public ShowIndex As Integer = 1
  Public ColorIndex As Integer = 1
  Public ListaArtikala_DTable As DataTable = Nothing
  Public ListaArtikala_DView As DataView = Nothing

  Public Sub New()

  End Sub

End Class
