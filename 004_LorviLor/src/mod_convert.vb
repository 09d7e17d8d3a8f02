''' <summary>
''' Converts values between three forms: raw text from the LANRERA feed, text typed into grids, and
''' values read from or written to database columns. Every converter except APP_To_DB_Get_TEXT
''' catches its own exceptions and returns a sentinel instead of throwing: "" for text, 0 for
''' doubles, -1 for integers, Date.MinValue for dates, False for booleans and Nothing for byte
''' arrays. The APP_To_DB functions turn the text, integer, date and image sentinels back into
''' DBNull.Value. So a value read with a DB_To_APP function and written back with its APP_To_DB
''' partner keeps a database null as null.
''' </summary>
Module mod_convert


    'CONVERSIONS OF LANRERA STRING DATA
    Public Function mod_convert_data_Lanrera_STRING_To_STRING(ByVal iImput As String) As String
        Try


            If iImput Is Nothing Then
                Return ""
            End If

            ' The match on "null" ignores case, so "NULL" and "Null" also come back as an empty
            ' string; any other text is returned unchanged.
            If iImput.ToLower = "null" Then
                Return ""
            End If

            Return iImput
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function mod_convert_data_Lanrera_STRING_To_DOUBLE(ByVal iImput As String) As Double
        Try

            If iImput Is Nothing Then
                ' CDbl("") throws, so a missing, empty or "null" input ends in the catch and
                ' returns 0, the same result as unparseable text such as "abc".
                Return CDbl("")
            End If

            If iImput = "" Then
                Return CDbl("")
            End If

            If iImput.ToLower = "null" Then
                Return CDbl("")
            End If


            ' Parsing uses the invariant culture, so the dot is always the decimal separator
            ' whatever the machine's locale: ".75" becomes "0.75" and parses to 0.75.
            If iImput.StartsWith(".") Then
                iImput = "0" + iImput
                Return Double.Parse(iImput, System.Globalization.CultureInfo.InvariantCulture)
            End If

            Return Double.Parse(iImput, System.Globalization.CultureInfo.InvariantCulture)

        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function mod_convert_data_Lanrera_STRING_To_DATE(ByVal iImput As String) As Date
        Try
            If iImput IsNot Nothing Then
                If iImput.ToLower = "null" Then
                    Return Date.MinValue
                End If

                If iImput = "" Then
                    Return Date.MinValue
                End If

                ' The text must be year, month and day separated by hyphens, year first; fewer
                ' than three parts, a non-numeric part or an impossible date such as month 13
                ' throws and returns Date.MinValue, and parts after the third are ignored.
                Dim dt() As String = iImput.Split("-")
                Dim godina As Integer = CInt(dt(0))
                Dim mjesec As Integer = CInt(dt(1))
                Dim dan As Integer = CInt(dt(2))
                Return New Date(godina, mjesec, dan)


            Else

                Return Date.MinValue
            End If
        Catch ex As Exception
            Return Date.MinValue
        End Try
    End Function

    Public Function mod_convert_data_Lanrera_STRING_To_DATE_TIME(ByVal iImput As String) As DateTime
        Try
            ' When the input is Nothing no Return is reached, so the function ends with the
            ' default DateTime, which equals Date.MinValue like the other empty cases.
            If iImput IsNot Nothing Then
                If iImput.ToLower = "null" Then
                    Return Date.MinValue
                End If

                If iImput = "" Then
                    Return Date.MinValue
                End If

                ' Expects a date part and a time part separated by one space, the time as
                ' hour:minute:second; a value without a time part, without seconds or with two
                ' spaces between the parts fails an index or a conversion and returns
                ' Date.MinValue.
                Dim split_input As String() = iImput.Split(" ")
                Dim str_date As String = split_input(0)
                Dim str_time As String = split_input(1)

                Dim dt() As String = str_date.Split("-")
                Dim ht() As String = str_time.Split(":")

                Dim godina As Integer = CInt(dt(0))
                Dim mjesec As Integer = CInt(dt(1))
                Dim dan As Integer = CInt(dt(2))

                Dim sati As Integer = CInt(ht(0))
                Dim minuti As Integer = CInt(ht(1))
                Dim sekunde As Integer = CInt(ht(2))

                Dim dt_neww As New DateTime(godina, mjesec, dan, sati, minuti, sekunde)

                Return dt_neww

            End If
        Catch ex As Exception
            Return Date.MinValue
        End Try
    End Function


    'CONVERSIONS OF GRIDS DATATYPES

    Function mod_convert_data_STRING_To_INTEGER(ByVal iImput As String) As Integer
        Try

            ' -1 is the sentinel for empty text (VB compares Nothing equal to "" here too) and for
            ' text CInt cannot convert; CInt rounds halves to even, so where the dot is the
            ' decimal separator "2.5" gives 2 and "3.5" gives 4.
            Dim rVal As Integer = -1

            If iImput = "" Then
                rVal = -1
            Else
                rVal = CInt(iImput)
            End If

            Return rVal
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Function mod_convert_data_STRING_To_DOUBLE(ByVal iImput As String) As Double
        Try

            Dim rVal As Double = 0
            ' Both dots and commas are replaced by the current culture's decimal separator before
            ' parsing, so "1.5" and "1,5" both give 1.5; text with both marks such as "1.234,5"
            ' ends up with two separators, TryParse fails and the result stays 0.
            Dim dec_sep As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim ok As Boolean = Double.TryParse(Replace(Replace(iImput, ".", dec_sep), ",", dec_sep), rVal)
            Return rVal
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'CONVERSION OF VARIABLE DATATYPES ON APP_LEVEL to DB LEVEL and vice-versa

    Public Function mod_convert_data_APP_To_DB_Get_TEXT(ByVal iImput As String) As Object
        ' Both Or operands are always evaluated; either test catches Nothing, since VB compares
        ' Nothing equal to "", and both "" and Nothing are stored as DBNull.Value.
        If iImput = "" Or iImput Is Nothing Then
            Return DBNull.Value
        Else
            Return iImput
        End If
    End Function

    Public Function mod_convert_data_APP_To_DB_Get_INTEGER(ByVal iImput As Object) As Object
        Try


            ' The Object is compared to -1 by late binding, so -1 of any numeric type and the
            ' string "-1" all map to DBNull; text that cannot be converted to a number throws and
            ' also ends as DBNull.
            If iImput = -1 Then
                Return DBNull.Value
            Else
                Return iImput
            End If
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    Public Function mod_convert_data_APP_To_DB_Get_DATE(ByVal dateImput As Date) As Object
        Try


            ' Year 1 catches Date.MinValue, the sentinel the DB_To_APP and LANRERA date converters
            ' return, and any other year-1 date; all of these are stored as DBNull.Value.
            If dateImput.Year = 1 Then
                Return DBNull.Value
            Else
                Return dateImput
            End If
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    Public Function mod_convert_data_APP_To_DB_Get_IMAGE(ByVal iImput As Object) As Object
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

    Public Function mod_convert_data_DB_To_APP_Get_TEXT(ByVal iImput As Object) As String
        Try
            ' A non-DBNull value is converted to String on return; Nothing passes through as
            ' Nothing rather than "", and an object with no string conversion throws and returns
            ' "".
            If iImput Is DBNull.Value Then
                Return ""
            Else

                Return iImput
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_INTEGER(ByVal iImput As Object) As Object
        Try

            If iImput Is DBNull.Value Then
                Return -1
            End If

            ' IsNumeric accepts numeric strings as well, and the value is returned as the same
            ' object without conversion, so a string "12" comes back as the string "12" and a
            ' Double stays a Double.
            If IsNumeric(iImput) = False Then
                Return -1
            End If
            Return iImput
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_DOUBLE(ByVal input As Object) As Double
        Try
            If input Is DBNull.Value Then
                Return 0
            End If

            ' CDbl parses string values with the current culture, so a string cell such as "1,5"
            ' reads differently depending on the locale.
            If IsNumeric(input) = False Then
                Return 0
            End If

            Return CDbl(input)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_DATE(ByVal iImput As Object) As Date
        Try

            If iImput Is DBNull.Value Then
                Return Date.MinValue
            End If

            ' CDate accepts Date values and date strings in the current culture's formats; any
            ' other value throws and returns Date.MinValue.
            Return CDate(iImput)
        Catch ex As Exception
            Return Date.MinValue
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_BOOLEAN(ByVal iImput As Object) As Object
        Try

            If iImput Is DBNull.Value Then
                Return False
            Else
                ' Only DBNull is replaced by False; any other value, including a non-Boolean one,
                ' is returned unconverted as an Object.
                Return iImput
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function mod_convert_data_DB_To_APP_Get_IMAGE_BYTE_ARRAY(ByVal iImput As Object) As Object
        Try

            ' Nothing stands for no image here; APP_To_DB_Get_IMAGE turns Nothing back into
            ' DBNull.Value, so the two make a round trip.
            If iImput Is DBNull.Value Then
                Return Nothing
            Else
                Return iImput
            End If
        Catch ex As Exception
            Return Nothing
        End Try


    End Function

End Module
