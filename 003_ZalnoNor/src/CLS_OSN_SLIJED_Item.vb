' Plain data holder; its empty constructor leaves every field at its default.
Imports ZalnoNor.mod_LOG_ERRORS

Public Class cls_osn_SLIJED_Item

    Public ID As Integer
    Public Prioritet As Integer
    Public Naziv As String
    Public Oznaka As String

    Sub New()


    End Sub

End Class
