''' <summary>
''' Counters for a long-running run: current and maximum position plus counts of inserted,
''' duplicated, out-of-year and error rows. The copy constructor copies every field. All fields are
''' value types or strings, so the copy is a snapshot unaffected by later changes to the source.
''' </summary>
Public Class cls_progress

    Public Main_NAME As String = ""
    Public Main_Counter_CURRENT As Integer = 0
    Public Main_Counter_MAX As Integer = 0


    Public Main_Counter_INSERTED As Integer = 0
    Public Main_Counter_DUPLICATED1 As Integer = 0
    Public Main_Counter_IZVAN_POSL_GODINE As Integer = 0
    Public Main_Counter_ERROR As Integer = 0

    Sub New()
    End Sub

    Sub New(ByVal inObj As cls_progress)
        Main_NAME = inObj.Main_NAME
        Main_NAME = inObj.Main_NAME
        Main_Counter_CURRENT = inObj.Main_Counter_CURRENT
        Main_Counter_MAX = inObj.Main_Counter_MAX
        Main_Counter_INSERTED = inObj.Main_Counter_INSERTED
        Main_Counter_DUPLICATED1 = inObj.Main_Counter_DUPLICATED1
        Main_Counter_IZVAN_POSL_GODINE = inObj.Main_Counter_IZVAN_POSL_GODINE
        Main_Counter_ERROR = inObj.Main_Counter_ERROR
    End Sub

End Class
