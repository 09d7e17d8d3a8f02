''' <summary>
''' Plain data holder of an ID, Naziv and Postotak, with no defaults.
''' </summary>
Public Class cls_osn_GRUPA_PNP_Item
    Public ID As Integer
    Public Naziv As String
    Public Postotak As Double
End Class
