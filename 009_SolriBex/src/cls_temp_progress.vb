''' <summary>
''' Mutable holder for progress state: a main and a detail message, error text, a maximum and
''' current counter, the current item, a sub-description, four sub-counters and two flags. The copy
''' constructor lets one state be duplicated into a separate object.
''' </summary>
Public Class cls_temp_progress
    ' ########### TEMP CLASS
    Public ProgressMAINMessage As String
    Public ProgressMessage As String
    Public ErrorString As String
    Public Counter_MAX As Integer
    Public Counter_Curent As Integer
    Public Curent_Item As String
    ' ########################

    Public SubDescription As String

    Public Counter_Sub_1 As Integer = 0
    Public Counter_Sub_2 As Integer = 0
    Public Counter_Sub_3 As Integer = 0
    Public Counter_Sub_4 As Integer = 0

    Public Flag1 As Boolean = False
    Public Flag2 As Boolean = False

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies all thirteen fields from inObj, so the new object can be handed on while the original
    ''' keeps changing; a Nothing argument throws.
    ''' </summary>
    Public Sub New(ByVal inObj As cls_temp_progress)
        Me.ProgressMAINMessage = inObj.ProgressMAINMessage
        Me.ProgressMessage = inObj.ProgressMessage
        Me.Counter_MAX = inObj.Counter_MAX
        Me.Counter_Curent = inObj.Counter_Curent
        Me.Curent_Item = inObj.Curent_Item
        Me.SubDescription = inObj.SubDescription
        Me.ErrorString = inObj.ErrorString
        Me.Counter_Sub_1 = inObj.Counter_Sub_1
        Me.Counter_Sub_2 = inObj.Counter_Sub_2
        Me.Counter_Sub_3 = inObj.Counter_Sub_3
        Me.Counter_Sub_4 = inObj.Counter_Sub_4
        Me.Flag1 = inObj.Flag1
        Me.Flag2 = inObj.Flag2
    End Sub
End Class
