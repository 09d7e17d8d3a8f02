''' <summary>
''' Plain holder pairing an ID and name with a sub ID and name.
''' </summary>
Public Class cls_temp_get_result
    Public ResultID As Integer
    Public ResultName As String

    Public Result_SubID As Integer
    Public ResultSubName As String
End Class
