''' <summary>
''' Pairs an Article ID and name with a DataTable of its Normativ rows.
''' </summary>
Public Class cls_osn_ARTIKAL_Normativ

    Public Article_ID As Integer
    Public Article_Name As String
    Public Article_Normativ_DTable As DataTable

End Class
