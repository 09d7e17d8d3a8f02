''' <summary>
''' Plain data holder; Tip_Poreza_Int defaults to 1, with a language string as Tip_Poreza_Name.
''' </summary>
Public Class cls_osn_GRUPA_PDV_Item
    Public ID As Integer
    Public Naziv As String
    Public Postotak As Double
    Public Tip_Poreza_Int As Integer = 1
    Public Tip_Poreza_Name As String = str_POREZNA_STOPA 'MULTILANG
    Public Tekst_Porezne_Obveze As String = ""
End Class
