''' <summary>
''' Builds a code from characters fed one at a time and raises CodeRecieved when EnterReceived
''' arrives with at least the minimum length; shorter codes are dropped. The first character starts
''' a timer, and its tick clears the partial code. Stray keystrokes without Enter therefore don't
''' prefix the next code. ActionInfo reports each step as text.
''' </summary>
Public Class cls_rest_BARCODE_PS2
    Public Event CodeRecieved(ByVal CodeText As String)
    Public Event ActionInfo(ByVal ActionDesc As String)

    Dim WaitTimer As New Timer
    Dim MinTextLength As Integer
    Dim CurrentCode As String = ""


    ''' <summary>
    ''' Both arguments have floors: New(50, 3) yields a 200 ms timeout and a 5-character minimum.
    ''' </summary>
    Public Sub New(ByVal CodeTimeout_miliSec As Integer, ByVal minCodeLength As Integer)
        WaitTimer = New Timer
        If CodeTimeout_miliSec < 200 Then
            WaitTimer.Interval = 200
        Else
            WaitTimer.Interval = CodeTimeout_miliSec
        End If
        AddHandler WaitTimer.Tick, AddressOf WaitTimer_Tick
        WaitTimer.Enabled = False

        If minCodeLength < 5 Then
            MinTextLength = 5
        Else
            MinTextLength = minCodeLength
        End If



    End Sub

    Private Sub WaitTimer_Tick(sender As Object, e As EventArgs)
        CurrentCode = ""
        RaiseEvent ActionInfo("TIMER STOPPED ON TIMER TICK")
        WaitTimer.Enabled = False
    End Sub

    Public Sub NewCharReceived(ByVal inChar As Char)
        CurrentCode = CurrentCode & inChar.ToString
        RaiseEvent ActionInfo("CHAR RECEIVED-" & inChar.ToString & "  CUR CODE-" & CurrentCode)

        ' The timer is not restarted per character, so the whole code must arrive within one
        ' interval of its first character.
        If WaitTimer.Enabled = False Then
            RaiseEvent ActionInfo("TIMER STARTED")
            WaitTimer.Enabled = True
        End If
    End Sub


    Public Sub EnterReceived()

        If CurrentCode.Length < MinTextLength Then
            RaiseEvent ActionInfo("ENTER RECEIVED-MIN LENGTH CODE REJECTED" & CurrentCode)

        Else
            RaiseEvent CodeRecieved(CurrentCode)

        End If
        ' Cleared whether the code was accepted or rejected.
        CurrentCode = ""

        If WaitTimer.Enabled = True Then
            RaiseEvent ActionInfo("TIMER STOPPED ON ENTER RECEIVED")
            WaitTimer.Enabled = False
        End If

    End Sub

End Class
