''' <summary>
''' Holds one progress step: a name plus current and maximum counters. The second constructor copies
''' all three values from another instance.
''' </summary>
Public Class cls_progress
    Public Main_NAME As String = ""                          '-- naziv trenutne kopiranje
    Public Main_Counter_CURRENT As Integer = 0               '-- trenutni broj
    Public Main_Counter_MAX As Integer = 0                   '-- max broj

    '-- konstruktor
    Public Sub New()

    End Sub

    '-- kolner konstruktor
    Public Sub New(ByVal inObj As cls_progress)
        '-- nastavi
        Me.Main_NAME = inObj.Main_NAME
        Me.Main_NAME = inObj.Main_NAME
        ' The Integer counters are copied by value, so later changes to the source leave this copy
        ' unchanged.
        Me.Main_Counter_CURRENT = inObj.Main_Counter_CURRENT
        Me.Main_Counter_MAX = inObj.Main_Counter_MAX
    End Sub
End Class
