''' <summary>
''' Holds the progress state of a run: a main item label and a current item label, a current count
''' against a maximum, an error count and error text. The copy constructor copies all six fields
''' into a new instance, so the copy keeps the same values even when the source object is later
''' changed.
''' </summary>
Public Class cls_pub_PROGRESS

    Public CurrentItem_MAIN As String
    Public CurrentItem As String
    Public Counter_CURRENT As Integer
    Public Counter_MAX As Integer

    Public Counter_Errors As Integer
    Public ErrorText As String

    'DEFAULT CONSTRUCTOR 
    Public Sub New()
    End Sub

    'COPY CONSTRUCTOR 
    Public Sub New(ByVal inObj As cls_pub_PROGRESS)

        CurrentItem_MAIN = inObj.CurrentItem_MAIN
        CurrentItem = inObj.CurrentItem
        Counter_CURRENT = inObj.Counter_CURRENT
        Counter_MAX = inObj.Counter_MAX

        Counter_Errors = inObj.Counter_Errors
        ErrorText = inObj.ErrorText

    End Sub
End Class
