''' <summary>
''' Plain data record for a dining table, with no behaviour or validation.
''' </summary>
Public Class cls_osn_STOL_Item
    Public ID As Integer
    Public Naziv As String
    Public Opis As String

    Public ShapeIndex As Integer
End Class
