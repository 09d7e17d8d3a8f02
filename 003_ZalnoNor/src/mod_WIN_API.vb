' =====================================================================================================
' mod_WIN_API: the Windows calls the forms make through this module. The tree held the callers but not
' the module. On Windows mouse_event is user32's input call; no user32 is to be had here, so it is given
' its plainest managed form: the left button (down 2, up 4) clicks the window under the cursor, which is
' what frm_MAIN asks of it when it is shown (the click that gives the main form the focus).
' Keyboard_SimulateClick sends the named key to the window that has the focus.
' =====================================================================================================
Public Module mod_WIN_API

    Public Const MOUSEEVENTF_LEFTDOWN As Integer = 2
    Public Const MOUSEEVENTF_LEFTUP As Integer = 4

    Private var_LeftDown_Form As Form = Nothing

    ''' <summary>
    ''' Left button down (2) notes the form under the cursor; left button up (4) on the same form
    ''' activates it and gives the focus to the control under the cursor, as a click would.
    ''' </summary>
    Public Sub mouse_event(ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As Integer)
        Try
            Dim pos As Point = Cursor.Position
            Dim frm As Form = Nothing
            For Each f As Form In Application.OpenForms
                If f.Visible AndAlso f.Bounds.Contains(pos) Then frm = f
            Next

            If (dwFlags And MOUSEEVENTF_LEFTDOWN) <> 0 Then var_LeftDown_Form = frm

            If (dwFlags And MOUSEEVENTF_LEFTUP) <> 0 Then
                If frm IsNot Nothing AndAlso frm Is var_LeftDown_Form Then
                    frm.Activate()
                    Dim ctrl As Control = frm.GetChildAtPoint(frm.PointToClient(pos))
                    While ctrl IsNot Nothing AndAlso ctrl.HasChildren
                        Dim child As Control = ctrl.GetChildAtPoint(ctrl.PointToClient(pos))
                        If child Is Nothing Then Exit While
                        ctrl = child
                    End While
                    If ctrl IsNot Nothing AndAlso ctrl.CanFocus Then ctrl.Focus()
                End If
                var_LeftDown_Form = Nothing
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10307900" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Presses the named key in the window that has the focus: "Enter", "Arrow_up", "Arrow_down",
    ''' "Arrow_left", "Arrow_right".
    ''' </summary>
    Public Sub Keyboard_SimulateClick(ByVal in_Key As String)
        Try
            Dim keys As String = ""
            Select Case in_Key.ToLower
                Case "enter" : keys = "{ENTER}"
                Case "arrow_up" : keys = "{UP}"
                Case "arrow_down" : keys = "{DOWN}"
                Case "arrow_left" : keys = "{LEFT}"
                Case "arrow_right" : keys = "{RIGHT}"
            End Select
            If keys <> "" Then SendKeys.SendWait(keys)
        Catch ex As Exception
            mod_log_ErrorFileWrite("10307901" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
