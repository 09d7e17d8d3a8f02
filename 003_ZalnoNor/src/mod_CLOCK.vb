''' <summary>
''' Stores a timestamp in a file in the application directory and compares it with the system clock,
''' stopping the program when the span from the saved time to now is negative and only warning when
''' it exceeds a year. Saving and checking are separate calls, and the check reads the stored time
''' but never writes it.
''' </summary>
Public Module mod_CLOCK

    Public Sub mod_clock_Save_Current_TIME()
        mod_FILESYSTEM.modFile_SaveObject_Serialized(Now, app_directory & "\" & str_CONFIG_FILE_NAME_Time)
    End Sub

    Public Function mod_clock_Get_Saved_TIMER() As Date
        ' If reading throws or yields a year-1 date, the current time is used, which makes the
        ' check's span about zero and lets startup pass.
        Dim retDate As Date = Now

        Try

            retDate = mod_FILESYSTEM.modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Time)

            If retDate.Year = 1 Then
                retDate = Now
            End If

        Catch ex As Exception

        End Try

        Return retDate

    End Function

    Public Sub mod_clock_Check_BIOS_Clock()

        Dim intCheckForDays As Integer = 365

        Dim UpdateTime As Date = mod_clock_Get_Saved_TIMER()
        Dim CheckDifference As TimeSpan = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(UpdateTime, Now)

        ' A negative span shows an error, and End then terminates the process at once, skipping
        ' any remaining startup code.
        If CheckDifference.TotalDays < 0 Then
            Dim frmMsg As New frm_Pub_MESSAGEBOX("Učitavanje Blue POS programa je zaustavljeno! Sistemsko vrijeme računala nije u skladu sa vremenom fiskalizacije!", Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()
            End
        End If

        ' Above 365 days, for example a saved time 400 days back, only an informational message is
        ' shown and execution continues.
        If CheckDifference.TotalDays > intCheckForDays Then
            Dim strMessage As String = ""

            strMessage &= "VAŽNO !!!" & vbCrLf
            strMessage &= "Zadnje pokretanje Blue POS programa bilo je " & UpdateTime.ToString("dd.MM.yyyy") & ". "
            strMessage &= "Trenutno sistemsko vrijeme računala je " & Now.ToString("dd.MM.yyyy HH:mm") & ". "
            strMessage &= "Potvrdite da je navedeno sistemsko vrijeme fiskalizacije ispravno. "
            strMessage &= "Zbog vaše sigurnosti, ukoliko sistemsko vrijeme nije ispravno, kontaktirajte održavatelja Blue POS programa."

            Dim frmMsg As New frm_Pub_MESSAGEBOX(strMessage, Enum_MessageBox.MSG_INFO)
            frmMsg.ShowDialog()

        End If

    End Sub

End Module
