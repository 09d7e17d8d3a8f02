' Shows a text log that callers append lines to, with two buttons that change the log's bold
' Courier New font size by one point, kept within 8 to 18. Both buttons update the same size
' field. Every handler shows exceptions in a message box instead of passing them on.
Option Explicit On
Option Strict On

Public Class uc_main

  Private ColorGrid_BackColor As System.Drawing.Color = Color.FromArgb(39, 73, 101)
  Private ColorGrid_ForeColor As System.Drawing.Color = Color.Cyan
  Private ColorGrid_Header_BackColor As System.Drawing.Color = Color.Maroon
  Private ColorGrid_Header_ForeColor As System.Drawing.Color = Color.White
  Private ColorGrid_Sel_BackColor As System.Drawing.Color = Color.Cyan
  Private ColorGrid_Sel_ForeColor As System.Drawing.Color = Color.Black
  ''' <summary>
  ''' Starts at 10, so the first plus click gives 11.
  ''' </summary>
  Private curFontSize As Integer = 10

  Public Sub DebugMessage_WriteLine(ByVal inText As String)
    Try
      ' Appending vbCrLf ends each call's text with a line break.
      Me.TextBox_Output.AppendText(inText & Microsoft.VisualBasic.vbCrLf)

    Catch ex As Exception
      MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub btn_plus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_plus.Click

    Try

      curFontSize = curFontSize + 1

      ' Cap: at 18 the increment gives 19, which is reset to 18, so the font is rebuilt unchanged.
      If curFontSize > 18 Then
        curFontSize = 18
      End If

      Me.TextBox_Output.Font = New System.Drawing.Font("Courier New", curFontSize, Drawing.FontStyle.Bold)


    Catch ex As Exception
      MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub btn_minus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_minus.Click

    Try

      curFontSize = curFontSize - 1

      ' Floor: at 8 the decrement gives 7, which is reset to 8.
      If curFontSize < 8 Then
        curFontSize = 8
      End If

      Me.TextBox_Output.Font = New System.Drawing.Font("Courier New", curFontSize, Drawing.FontStyle.Bold)


    Catch ex As Exception
      MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub
End Class
