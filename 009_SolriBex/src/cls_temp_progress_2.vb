''' <summary>
''' Holds a named progress record with current, maximum, success and error counts plus error text,
''' and can be built empty or copied from another instance.
''' </summary>
Public Class cls_temp_progress_2
    Public Main_NAME As String = ""
    Public Main_Counter_CURRENT As Integer = 0
    Public Main_Counter_MAX As Integer = 0
    Public Main_Counter_OK As Integer = 0
    Public Main_Counter_ERROR As Integer = 0

    Public Add_Error_Text As String = ""

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Field-by-field copy. Later changes to the source do not reach this snapshot.
    ''' </summary>
    Public Sub New(ByVal inObj As cls_temp_progress_2)
        ' Passing Nothing throws a NullReferenceException here, before any field is copied.
        Me.Main_NAME = inObj.Main_NAME
        Me.Main_Counter_CURRENT = inObj.Main_Counter_CURRENT
        Me.Main_Counter_MAX = inObj.Main_Counter_MAX
        Me.Main_Counter_OK = inObj.Main_Counter_OK
        Me.Main_Counter_ERROR = inObj.Main_Counter_ERROR

        Me.Add_Error_Text = inObj.Add_Error_Text
    End Sub
End Class
