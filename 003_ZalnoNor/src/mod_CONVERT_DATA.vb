''' <summary>
''' Converts values between the application's own representations and database field or parameter
''' values, using a sentinel for each missing value: -1 for integers, an empty string for text, the
''' default Date (year 1) for dates, 0 for doubles, False for booleans and Nothing for image bytes.
''' The APP_To_DB functions turn these sentinels into DBNull.Value for writing, and the DB_To_APP
''' functions turn DBNull back into them when reading. Most functions catch any exception and return
''' the sentinel instead. Functions with untyped parameters take Object, so their comparisons are
''' late-bound.
''' </summary>
Public Module mod_CONVERT_DATA
    Public Function mod_convert_data_INTEGER_To_STRING(iImput As Integer) As String
        Try
            ' -1 is the shared "no value" integer, so it is shown as blank text.
            If iImput = -1 Then
                Return ""
            End If
            Return iImput.ToString()
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function mod_convert_data_DOUBLE_To_STRING(iImput As Double) As String
        Try
            ' The invariant culture gives "#" as a temporary placeholder a fixed grouping comma
            ' and decimal point to swap. For example, 1234.5 becomes "1,234.50", then "1#234.50",
            ' then "1#234,50", then "1.234,50".
            Dim result As String = iImput.ToString("#,0.00", System.Globalization.CultureInfo.InvariantCulture)
            result = result.Replace(",", "#")
            result = result.Replace(".", ",")
            result = result.Replace("#", ".")

            ' This removes the grouping dots again, so the final result for 1234.5 is "1234,50".
            result = result.Replace(".", "")
            Return result
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function mod_convert_data_STRING_To_INTEGER(iImput As String) As Integer
        Try
            Dim resuTem As Integer = -1
            ' Both empty input and text that CInt cannot parse (through the Catch) give -1,
            ' matching the sentinel used by mod_convert_data_INTEGER_To_STRING and
            ' mod_convert_data_APP_To_DB_Get_INTEGER.
            If iImput = "" Then
                resuTem = -1
            Else
                resuTem = CInt(iImput)
            End If
            Return resuTem
        Catch ex As Exception
            Return -1
        End Try

    End Function

    Public Function mod_convert_data_STRING_To_DOUBLE(iImput As String) As Double
        Try
            Dim resuTem As Double = 0
            If iImput Is "" Then
                resuTem = 0
            Else
                ' CDbl parses with the current culture, so whether a comma is read as the decimal
                ' separator depends on the machine's settings.
                resuTem = CDbl(iImput)
            End If
            Return resuTem
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Public Function mod_convert_data_STRING_To_DATE(iImput As String) As Date
        Try
            Dim resuTem As Date = New Date

            If iImput Is "" Then
                ' Nothing here is the default Date in year 1, which
                ' mod_convert_data_APP_To_DB_Get_DATE turns into DBNull.
                resuTem = Nothing
            Else
                resuTem = CDate(iImput)
            End If
            Return resuTem
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function mod_convert_data_STRING_To_BOOLEAN(iImput As String) As Boolean
        Try
            Dim resuTem As Boolean = False
            ' The match ignores case and surrounding spaces. A Nothing input throws in Trim and
            ' ends as False through the Catch.
            If iImput.Trim.ToUpper = "TRUE" Then
                resuTem = True
            Else
                resuTem = False
            End If
            Return resuTem
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Function mod_convert_data_APP_To_DB_Get_TEXT(iImput As String)
        ' In VB, Nothing = "" is True, so the first test already covers a Nothing input.
        If iImput = "" Or iImput Is Nothing Then
            Return DBNull.Value
        Else
            Return iImput
        End If
    End Function

    Public Function mod_convert_data_APP_To_DB_Get_INTEGER(iImput)
        Try
            ' The comparison is late-bound because the parameter is untyped. An argument that
            ' cannot be compared with -1 throws and gives DBNull through the Catch.
            If iImput = -1 Then
                Return DBNull.Value
            Else
                Return iImput
            End If
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    Public Function mod_convert_data_APP_To_DB_Get_DATE(dateImput As Date)
        Try
            ' Year 1 marks the default Date that the STRING_To_DATE and DB_To_APP_Get_DATE
            ' functions return for a missing date.
            If dateImput.Year = 1 Then
                Return DBNull.Value
            End If
            Return dateImput
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    Public Function mod_convert_data_APP_To_DB_Get_IMAGE(iImput)
        Try
            If iImput Is Nothing Then
                Return DBNull.Value
            Else
                Return iImput
            End If
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_TEXT(iImput) As String

        Try
            If iImput Is DBNull.Value Then
                Return ""
            End If
            Return CStr(iImput)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_INTEGER(iImput)

        Try
            If iImput Is DBNull.Value Then
                Return -1
            End If
            ' The value passes through unconverted as Object, so a numeric string stays a string.
            If IsNumeric(iImput) = False Then
                Return -1
            End If
            Return iImput
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_DOUBLE(input) As Double
        Try
            If input Is DBNull.Value Then
                Return 0
            End If
            If IsNumeric(input) = False Then
                Return 0
            End If
            Return CDbl(input)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_DATE(iImput) As Date

        Try
            If iImput Is DBNull.Value Then
                ' Returns the default Date, which converts back to DBNull when it is written
                ' again.
                Return Nothing
            End If
            Return CDate(iImput)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_BOOLEAN(iImput)

        Try
            If iImput Is DBNull.Value Then
                Return False
            End If
            Return iImput
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_IMAGE_BYTE_ARRAY(iImput)

        Try
            If iImput Is DBNull.Value Then
                Return Nothing
            End If
            Return iImput
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Module
