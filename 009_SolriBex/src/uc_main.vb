Option Explicit On
Option Strict On

Public Class uc_main


    Public Sub DebugMessage_WriteLine(ByVal inText As String)

        Try

            TextBox_Output.AppendText(inText & vbNewLine)

        Catch ex As Exception

            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' This starts at 10 while the designer font is 11.25, so the first click gives 11 or 9.
    ''' </summary>
    Private curFontSize As Integer = 10

    Private Sub btn_plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_plus.Click

        Try
            curFontSize += 1
            ' Clamped to the range 8 to 18. A click at either limit re-applies the same size.
            If curFontSize > 18 Then
                curFontSize = 18
            End If
            Me.TextBox_Output.Font = New Font("Courier New", curFontSize, FontStyle.Bold)
        Catch ex As Exception

            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

    Private Sub btn_minus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_minus.Click
        Try
            curFontSize -= 1
            If curFontSize < 8 Then
                curFontSize = 8
            End If
            Me.TextBox_Output.Font = New Font("Courier New", curFontSize, FontStyle.Bold)
        Catch ex As Exception

            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
End Class
