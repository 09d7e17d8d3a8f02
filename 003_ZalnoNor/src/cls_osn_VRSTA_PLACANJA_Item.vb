''' <summary>
''' Plain data holder with no defaults: ID, Naziv, Provizija, Kategorija_ID, two SysKat names, sort
''' and index numbers, and an active flag.
''' </summary>
Public Class cls_osn_VRSTA_PLACANJA_Item
    Public ID As Integer
    Public Naziv As String
    Public Provizija As Double
    Public Kategorija_ID As Integer

    Public SysKat_Naziv_Long As String
    Public SysKat_Naziv_Short As String
    Public SortIndex As Integer
    Public Index As Integer
    Public Is_Active As Boolean
End Class
