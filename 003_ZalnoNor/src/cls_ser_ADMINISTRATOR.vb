''' <summary>
''' Holds an ID, Name, Password and RFID; ID defaults to -1 and the strings to empty.
''' </summary>
Public Class cls_ser_ADMINISTRATOR
    Public ID As Integer = -1
    Public Name As String = ""
    Public Password As String = ""
    Public RFID As String = ""
End Class
