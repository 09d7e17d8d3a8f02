' Appends a block of XML text to a named file in a log folder under the application directory,
' creating the folder first. Any error is swallowed, so saving a log never interrupts the caller.
Imports System.IO

Module mod_LOG_ERACUN

    Public var_E_Racun_XML_Directory As String = app_directory & "\log_eracun_xml\"


    Public Sub mod_log_e_racun_SAVE_XML(ByVal in_file_name As String, ByVal XML_body As String)

        Dim objWriter As StreamWriter = Nothing

        Try
            mod_FILESYSTEM.modFile_DirectoryCreate(var_E_Racun_XML_Directory)

            ' Append mode makes repeated saves under the same file name accumulate. ReadWrite
            ' sharing lets other readers or writers keep the file open.
            Dim my_file_stream As New FileStream(var_E_Racun_XML_Directory & "\" & in_file_name, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
            objWriter = New StreamWriter(my_file_stream)
            objWriter.WriteLine(XML_body)


            objWriter.Flush()
            objWriter.Close()
            my_file_stream.Close()

        Catch ex As Exception
            If Not objWriter Is Nothing Then
                objWriter.Close()
            End If
        End Try

    End Sub

End Module
