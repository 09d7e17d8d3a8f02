''' <summary>
''' Appends a printed order message to a text log. The sub builds one block that starts with a star
''' separator and the current time. It then adds labelled lines for issuing place, waiter, table and
''' print time (dd.MM.yyyy HH:mm), a blank line and the message text.
''' </summary>
Module mod_LOG_NARUDZBA_PORUKA

    Public Sub mod_log_Narudzba_Poruka_SAVE_TO_TXT(In_Obj As cls_man_NARUDZBA_Poruka)

        Dim logWriter As System.IO.StreamWriter = Nothing

        Try

            Dim str_temp_ispis As String = vbNewLine & "****************************************************   " & Now & vbNewLine
            str_temp_ispis = str_temp_ispis & mod_LANGUAGE.str_PRINT_MJESTO_IZDAVANJA & " " & In_Obj.MjIzdavanjaName & vbNewLine
            str_temp_ispis = str_temp_ispis & mod_LANGUAGE.str_PRINT_KONOBAR_NAME & " " & In_Obj.Konobar_Name & vbNewLine
            str_temp_ispis = str_temp_ispis & mod_LANGUAGE.str_PRINT_STOL_NAZIV & " " & In_Obj.Stol_Description & vbNewLine
            str_temp_ispis = str_temp_ispis & mod_LANGUAGE.str_PRINT_NADNEVAK & " " & In_Obj.PrintTime.ToString("dd.MM.yyyy HH:mm") & vbNewLine & vbNewLine
            str_temp_ispis = str_temp_ispis & In_Obj.PORUKA & vbNewLine

            ' Append creates the file if it is missing and writes at its end; FileShare.ReadWrite
            ' lets other handles read or write it meanwhile.
            Dim LogStream As New System.IO.FileStream(app_directory & "\" & str_CONFIG_FILE_NAME_Log_NarudzbaPoruke, IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            logWriter = New System.IO.StreamWriter(LogStream)
            logWriter.WriteLine(str_temp_ispis)
            logWriter.Flush()
            logWriter.Close()
            LogStream.Close()

        Catch ex As Exception

            ' Errors are swallowed without logging; only the writer, if it was created, is closed.
            If logWriter IsNot Nothing Then
                logWriter.Close()
            End If

        End Try

    End Sub

End Module
