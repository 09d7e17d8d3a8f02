''' <summary>
''' Appends one timestamped entry (a star separator line with the current time, then the message) to
''' the error file in the application directory. FileMode.Append creates the file when it is
''' missing, and FileShare.ReadWrite lets other handles keep it open. Any failure is swallowed after
''' closing the writer, so logging never raises.
''' </summary>
Module mod_LOG_ERRORS

    Public Sub mod_log_ErrorFileWrite(message As String)

        Dim FstreamWriter As System.IO.StreamWriter = Nothing

        Try
            Dim pomStr_line1 As String = vbCrLf & "****************************************************   " & Now & vbCrLf
            Dim pomStr_line2 As String = message & vbCrLf & vbCrLf
            Dim pomStr_line_full As String = pomStr_line1 & pomStr_line2

            ' CREATE TEXT FILE IF NOT EXIST
            Dim Fstream As New System.IO.FileStream(app_directory & "\" _
                                                    & str_CONFIG_FILE_NAME_Errors, IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            FstreamWriter = New System.IO.StreamWriter(Fstream)

            FstreamWriter.WriteLine(pomStr_line_full)
            FstreamWriter.Flush()

            FstreamWriter.Close()
            Fstream.Close()


        Catch ex As Exception
            If FstreamWriter IsNot Nothing Then FstreamWriter.Close()
        End Try


    End Sub


End Module
