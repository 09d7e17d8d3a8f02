''' <summary>
''' Writes one text entry to a new log file in the "\log_rest\" folder under app_directory, and
''' creates that folder first if it is missing. The file name is the prefix followed by the current
''' year, month, day, hour, minute and second, with no zero padding, and then ".txt". The file opens
''' in append mode, so two calls with the same prefix in the same second write to the same file. Any
''' exception is swallowed, and the writer is closed if it was created.
''' </summary>
Public Module mod_log


    ' ------- CONFIG FILE ---------------------------------- 
    Public str_CONFIG_FILE_NAME_Log_Rest As String = "\log_rest\"

    Public Sub mod_log_CreateLogFile(ByVal in_file_prefix As String, ByVal in_log_text As String)
        Dim file_StrWriter As System.IO.StreamWriter = Nothing
        Try
            If System.IO.Directory.Exists(app_directory & str_CONFIG_FILE_NAME_Log_Rest) = False Then
                System.IO.Directory.CreateDirectory(app_directory & str_CONFIG_FILE_NAME_Log_Rest)
            End If

            Dim str_file_Name As String = ""
            ' CREATE FILE NAME, APPEND OLD FILE 
            str_file_Name = str_file_Name & in_file_prefix
            str_file_Name = str_file_Name & Now.Year & "_" & Now.Month & "_" & Now.Day & "___" & Now.Hour & "_" & Now.Minute & "_" & Now.Second
            str_file_Name = str_file_Name & ".txt"


            Dim file_New As New System.IO.FileStream(app_directory & str_CONFIG_FILE_NAME_Log_Rest & str_file_Name, System.IO.FileMode.Append, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)
            file_StrWriter = New System.IO.StreamWriter(file_New)

            file_StrWriter.WriteLine(in_log_text)
            file_StrWriter.Flush()
            file_StrWriter.Close()
            file_New.Close()

        Catch ex As Exception
            If Not file_StrWriter Is Nothing Then
                file_StrWriter.Close()
            End If
        End Try
    End Sub



End Module
