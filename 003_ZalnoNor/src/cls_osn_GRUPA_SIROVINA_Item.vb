''' <summary>
''' Plain data holder; both IDs start at -1, names empty, ShowIndex at 1.
''' </summary>
Public Class cls_osn_GRUPA_SIROVINA_Item
    Public ID As Integer = -1
    Public Naziv As String = ""
    Public ShowIndex As Integer = 1
    Public Kategorija_ID As Integer = -1
    Public Kategorija_Naziv As String = ""

End Class
