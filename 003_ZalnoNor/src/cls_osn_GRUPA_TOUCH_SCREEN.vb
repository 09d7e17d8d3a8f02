' Two field-only data holders: one for an article with price, colour and size indexes, one for a
' group.
Imports System.Data.SqlClient

Public Class cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal
    Public ID, Sifra, Naziv As String
    Public Cijena As Double
    Public Color_Index, Size_Index As Integer
End Class

Public Class cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa
    Public ID As Integer
    Public Naziv As String
    Public Color_Index As Integer
End Class
