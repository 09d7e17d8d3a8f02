''' <summary>
''' Plain record of a Konobar ID and name, a Nadnevak date and a Total.
''' </summary>
Public Class cls_izvj_Fin_KONOBAR_NARUDZBE

    Public Konobar_ID As Integer
    Public Konobar_Name As String
    Public Nadnevak As DateTime
    Public Total As Double

End Class
