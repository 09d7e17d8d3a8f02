''' <summary>
''' Plain record of one activity: its time, Korisnik, name and description.
''' </summary>
Public Class cls_ser_POVIJEST_AKTIVNOSTI_Item

    Public CurrentTime As Date
    Public Korisnik As String
    Public Activity_Name As String
    Public Activity_Description As String

    Public Sub New()


    End Sub




End Class
