' Appends each error message, under a timestamp header, to a text file below the application
' directory; any failure is silently swallowed.
Imports System.IO

Public Module mod_LOG

    Public str_CONFIG_FILE_NAME_Errors As String = "log\error_log.txt"
    Public Sub mod_log_ErrorFileWrite(ByVal message As String)

        ' ovo ide u file
        Dim fs As FileStream = Nothing
        Dim objApplicationLogStreamWriter As StreamWriter = Nothing

        Try

            ' Each entry begins with a blank line and an asterisk separator ending in Now(),
            ' formatted by the current culture.
            Dim logDate As String = vbCrLf & "****************************************************   " & Now() & vbCrLf
            Dim logMessage As String = message & vbCrLf & vbCrLf
            Dim logEntry As String = logDate & logMessage
            Dim str_file_path As String = mod_CONFIG_FILE.app_directory & "\" & str_CONFIG_FILE_NAME_Errors

            ' Append creates the file if it is missing; a missing log folder throws, and the entry
            ' is dropped.
            fs = New FileStream(str_file_path, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)


            objApplicationLogStreamWriter = New StreamWriter(fs)
            objApplicationLogStreamWriter.WriteLine(logEntry)
            objApplicationLogStreamWriter.Flush()
            objApplicationLogStreamWriter.Close()

            fs.Close()

        Catch ex As Exception
            If (Not (objApplicationLogStreamWriter) Is Nothing) Then
                objApplicationLogStreamWriter.Close()
            End If

        End Try

    End Sub


End Module
