' Turns image bytes into a Drawing.Image, returning Nothing instead of throwing for a missing,
' too-short or unreadable array. The module also holds the error-log routine that the GUI helpers
' call.
Imports System.Data.SqlClient
Imports System.IO

Public Module mod_public

#Region "GUI_SETTINGS"

    Public Function mod_public_Convert_ByteArray_To_Image(ByVal ByteArr As Byte()) As System.Drawing.Image
        If ByteArr Is Nothing = True Then Return Nothing
        Try
            ' GetUpperBound(0) > 0 needs at least two bytes, so an empty or one-byte array gives
            ' Nothing.
            If ByteArr.GetUpperBound(0) > 0 Then
                Dim ms = New System.IO.MemoryStream(ByteArr)
                Return Drawing.Image.FromStream(ms)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region


    Public Sub mod_log_ErrorFileWrite(ByVal message As String)
        Dim objStreamWriter As StreamWriter = Nothing
        Try

        Catch ex As Exception
            If objStreamWriter Is Nothing = False Then objStreamWriter.Close()
        End Try
    End Sub

End Module
