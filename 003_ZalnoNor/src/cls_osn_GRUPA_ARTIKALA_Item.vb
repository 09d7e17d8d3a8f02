''' <summary>
''' Data holder with both IDs defaulting to -1, empty names and ShowIndex 1.
''' </summary>
Public Class cls_osn_GRUPA_ARTIKALA_Item
    Public ID As Integer = -1
    Public Naziv As String = ""
    Public ShowIndex As Integer = 1
    Public Kategorija_ID As Integer = -1
    Public Kategorija_Naziv As String = ""
End Class
