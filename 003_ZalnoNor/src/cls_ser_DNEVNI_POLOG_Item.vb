''' <summary>
''' Item whose ID starts at -1, amount at zero and date at creation time.
''' </summary>
Public Class cls_ser_DNEVNI_POLOG_Item
    Public ID As Integer = -1
    Public Nadnevak As DateTime = Now
    Public Iznos As Double = 0.0
End Class
