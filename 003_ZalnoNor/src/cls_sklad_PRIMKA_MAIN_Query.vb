''' <summary>
''' Query filter holding a date range, an Is_All flag, and a Dobavljac ID, name and Broj that
''' default to -1 and empty strings.
''' </summary>
Public Class cls_sklad_PRIMKA_MAIN_Query

    Public DateStart As DateTime
    Public DateEnd As DateTime
    Public Is_All As Boolean
    Public Dobavljac_ID As Integer = -1
    Public Dobavljac_Name As String = ""
    Public Broj As String = ""

End Class
