''' <summary>
''' Filter values for external raw materials, defaulting to -1 for IDs and empty strings for text.
''' </summary>
Public Class cls_osn_SIROVINAEXT_Query
    Public Query_ID As Integer = -1
    Public Query_Sifra As String = ""
    Public Query_BarCode_EAN As String = ""
    Public Query_Naziv As String = ""
    Public Query_Sirovina_ORIG_ID As Integer = -1
End Class
