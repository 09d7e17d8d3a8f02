''' <summary>
''' Converts text into plain-ASCII, fixed-width pieces. One function strips Croatian diacritics; the
''' others build a dash rule, pad to a width on the left or right, or indent text toward the center.
''' The functions share no state. Each traps any exception, logs it with its own numeric tag, and
''' returns "", so a failure looks the same as empty output.
''' </summary>
Public Module mod_FORMAT_TEXT

    Public Function mod_text_format_CORRECT_CROATIAN_LETTERS(ByVal inString As String) As String
        Try
            Dim correctString As String
            correctString = inString
            ' Each Replace maps one diacritic letter to its bare ASCII letter, and both č and ć
            ' become c. A Nothing input throws here and returns "".
            correctString = correctString.Replace("š", "s")
            correctString = correctString.Replace("đ", "d")
            correctString = correctString.Replace("č", "c")
            correctString = correctString.Replace("ć", "c")
            correctString = correctString.Replace("ž", "z")
            correctString = correctString.Replace("Š", "S")
            correctString = correctString.Replace("Đ", "D")
            correctString = correctString.Replace("Č", "C")
            correctString = correctString.Replace("Ć", "C")
            correctString = correctString.Replace("Ž", "Z")
            Return correctString
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("402180433" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

    Public Function mod_text_format_Get_FULL_LINE(ByVal TotalLength As Integer) As String

        Dim i As Integer
        Dim outString As String = ""

        Try

            ' The loop runs TotalLength times, so 5 gives "-----", and zero or a negative value
            ' gives "".
            For i = 0 To TotalLength - 1
                outString = outString & "-"
            Next

            Return outString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55019034" & vbNewLine & ex.ToString)
            Return ""
        End Try

    End Function

    Public Function mod_text_format_Add_SPACES_BEFORE(ByVal in_value As String, ByVal TotalLength As String) As String
        Try
            Dim i As Integer = 0
            Dim outString As String

            ' TotalLength is a string that is converted implicitly, so non-numeric text throws and
            ' returns "". Input longer than the width is cut to its first TotalLength characters
            ' with no padding.
            If in_value.Length > TotalLength Then
                outString = in_value.Substring(0, TotalLength)
                Return outString
            End If

            outString = in_value

            Dim TempNUMBER_OF_DOTS As Integer = TotalLength - 1
            Dim CURRENT_STRING_LENGTH As Integer
            CURRENT_STRING_LENGTH = in_value.Length
            Dim NUMBER_OF_DOTS As Integer

            ' The loop below runs one more time than this value, so it adds TotalLength minus the
            ' input length in spaces. For example, "ab" with "5" gives 2, so three spaces are
            ' added and the result is "   ab". Input of equal length gives -1 and no padding.
            NUMBER_OF_DOTS = TempNUMBER_OF_DOTS - CURRENT_STRING_LENGTH


            For i = 0 To NUMBER_OF_DOTS
                outString = " " & outString
            Next

            Return outString
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55019035" & vbNewLine & ex.ToString)
            Return ""
        End Try

    End Function

    Public Function mod_text_format_Add_SPACES_AFTER(ByVal in_string As String, ByVal TotalLength As String) As String
        Try
            Dim i As Integer = 0
            Dim outString As String

            If in_string.Length > TotalLength Then
                outString = in_string.Substring(0, TotalLength)
                Return outString
            End If

            outString = in_string

            Dim TempNUMBER_OF_DOTS As Integer = TotalLength - 1
            Dim CURRENT_STRING_LENGTH As Integer
            CURRENT_STRING_LENGTH = in_string.Length
            Dim NUMBER_OF_DOTS As Integer

            NUMBER_OF_DOTS = TempNUMBER_OF_DOTS - CURRENT_STRING_LENGTH


            ' Input that is exactly TotalLength long takes the Else branch, which returns it
            ' whole. For example, "abc" with "6" gains three trailing spaces.
            If CURRENT_STRING_LENGTH < TotalLength Then


                For i = 0 To NUMBER_OF_DOTS
                    outString = outString & " "
                Next
            Else
                outString = in_string.Substring(0, TotalLength)
            End If

            Return outString
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55019036" & vbNewLine & ex.ToString)
            Return ""
        End Try


    End Function

    Public Function mod_text_format_Get_CENTERED(ByVal in_string As String, ByVal TotalLength As String) As String
        Try

            Dim CURRENT_LENGTH As Integer
            Dim NUMBER_OF_SPACES As Integer
            Dim i As Integer
            Dim outString As String = ""

            CURRENT_LENGTH = in_string.Length

            If CURRENT_LENGTH > TotalLength Then
                outString = in_string.Substring(0, TotalLength)
                Return outString
            End If

            ' The "/" divides as floating point, and assigning to an Integer rounds half to even.
            ' For example, "abc" in "10" gives 3.5, rounded to 4, and "abcd" in "9" gives 2.5,
            ' rounded to 2.
            NUMBER_OF_SPACES = (TotalLength - CURRENT_LENGTH) / 2
            outString = in_string

            ' Spaces are added only on the left, so "abc" in "10" returns seven characters rather
            ' than ten.
            For i = 0 To NUMBER_OF_SPACES - 1
                outString = " " & outString
            Next

            Return outString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("48420003" & vbNewLine & ex.ToString)
            Return ""
        End Try
    End Function

End Module
