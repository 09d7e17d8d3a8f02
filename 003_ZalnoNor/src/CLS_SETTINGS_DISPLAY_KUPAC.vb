''' <summary>
''' Serializable settings holder for a customer display. It holds a use flag, a port number and
''' speed, a total character count, and left and right character counts for two lines. It also holds
''' two groups of control strings that all start empty. No code here checks that the per-line widths
''' fit the total or links the two string groups.
''' </summary>
<Serializable()> _
Public Class cls_settings_display_kupac


    Public Display_IsUsed As Boolean
    Public COM_Port As Integer
    Public COM_Speed As Integer

    Public Display_NrOfChars_TOTAL As Integer
    Public Display_NrOfChars_Line1_Left As Integer
    Public Display_NrOfChars_Line1_Right As Integer
    Public Display_NrOfChars_Line2_Left As Integer
    Public Display_NrOfChars_Line2_Right As Integer
    Public Display_CorrectCroatianLetters As Boolean
    Public Display_ShowCursor As Boolean

    Public Display_DeviceTypeName As String


    Public CONTROL_Cursor_Home As String = ""
    Public CONTROL_Text_Clear As String = ""
    Public CONTROL_Cursor_OFF As String = ""
    Public CONTROL_Cursor_ON As String = ""
    Public CONTROL_Blink_ON As String = ""
    Public CONTROL_Blink_OFF As String = ""
    Public CONTROL_SOURCE_Cursor_Home As String = ""
    Public CONTROL_SOURCE_Text_Clear As String = ""
    Public CONTROL_SOURCE_Cursor_OFF As String = ""
    Public CONTROL_SOURCE_Cursor_ON As String = ""
    Public CONTROL_SOURCE_Blink_ON As String = ""
    Public CONTROL_SOURCE_Blink_OFF As String = ""

    Public Sub New()

    End Sub

End Class
