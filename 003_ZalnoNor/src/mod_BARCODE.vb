''' <summary>
''' Turns a scanned code into a result holding a lookup code, a quantity and the matching article
''' row, using the parser selected by the scanner configuration's type setting. The main entry hands
''' the text to one of four parsers. The three quantity parsers cut a shorter article code and an
''' embedded quantity out of codes that start with 28 or 29. Any other code is looked up whole with
''' quantity 1. Each parser swallows its own exceptions and returns whatever it had filled in so
''' far. The last two functions map each parser type to and from its display text.
''' </summary>
Public Module mod_BARCODE

    Public Function mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_MAIN(ByVal in_CodeText As String) As cls_rest_BARCODE_RESULT

        Select Case varConfig_BARCODE_SCANNER.BarCode_Type_Enum

            Case Enum_BARCODE_PARSER_TYPE.BARCODE_CLASSIC
                Return mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_CLASSIC(in_CodeText)

            Case Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_1
                Return mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_KOLICINA_1(in_CodeText)

            Case Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_2
                Return mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_KOLICINA_2(in_CodeText)

            Case Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_3
                Return mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_KOLICINA_3(in_CodeText)

            ' Any type value that is not listed falls back to the classic parser, so a result is
            ' always produced.
            Case Else
                Return mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_CLASSIC(in_CodeText)

        End Select

    End Function

#Region "PARSER SECTION"

    Public Function mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_CLASSIC(ByVal in_CodeText As String) As cls_rest_BARCODE_RESULT
        Dim ret_result As New cls_rest_BARCODE_RESULT

        Try

            ' The whole scanned text is the lookup key and the quantity is fixed at 1, so the
            ' rounding below leaves it unchanged.
            ret_result.CalculatedBarCode = in_CodeText

            ret_result.Kolicina = 1

            ret_result.Article_Row = mod_KONOBAR.modKonobar_Get_ARTIKAL_ByBarCode_Row(ret_result.CalculatedBarCode)

            ret_result.Kolicina = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ret_result.Kolicina, 2)

            ' The catch swallows every exception, so a failed lookup returns a result without an
            ' article row, which the callers report as an unknown code.
            Return ret_result

        Catch ex As Exception


        End Try

        Return ret_result

    End Function


    Public Function mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_KOLICINA_1(ByVal in_CodeText As String) As cls_rest_BARCODE_RESULT
        Dim ret_result As New cls_rest_BARCODE_RESULT

        Try

            Dim int_1 As Integer = 0
            Dim int_2 As Integer = 0

            ' Or evaluates both tests, so a Nothing input throws here, and the catch returns a
            ' result with nothing set. Only codes starting with 28 or 29 carry an embedded
            ' quantity.
            If in_CodeText.StartsWith("28") = True Or in_CodeText.StartsWith("29") = True Then
                ret_result.CalculatedBarCode = in_CodeText.Substring(0, 6)
                ' Indices 0-5 are the article code, index 6 is skipped, 7-8 are the whole part and
                ' 9-11 are the thousandths. For 2812345012500 the code is 281234, 01 gives 1 and
                ' 250 gives 0.25, so the quantity is 1.25. Text shorter than 12 characters, or
                ' non-digit parts, throw and leave the result without an article row.
                int_1 = in_CodeText.Substring(7, 2)
                int_2 = in_CodeText.Substring(9, 3)

                ret_result.Kolicina = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CDbl(int_1 + (int_2 / 1000)), 3)

                ' A zero quantity, as in 2812340000000, is raised to 1 so that a zero quantity is
                ' not returned.
                If ret_result.Kolicina = 0 Then
                    ret_result.Kolicina = 1
                End If
            Else
                ret_result.CalculatedBarCode = in_CodeText
                ret_result.Kolicina = 1
            End If

            ret_result.Article_Row = mod_KONOBAR.modKonobar_Get_ARTIKAL_ByBarCode_Row(ret_result.CalculatedBarCode)

            Return ret_result

        Catch ex As Exception


        End Try

        Return ret_result

    End Function

    Public Function mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_KOLICINA_2(ByVal in_CodeText As String) As cls_rest_BARCODE_RESULT
        Dim ret_result As New cls_rest_BARCODE_RESULT

        Try

            Dim int_1 As Integer = 0
            Dim int_2 As Integer = 0

            If in_CodeText.StartsWith("28") = True Or in_CodeText.StartsWith("29") = True Then

                ret_result.CalculatedBarCode = in_CodeText.Substring(0, 6)

                ' Unlike the first quantity parser, the whole part takes three digits at indices
                ' 6-8. For 2812340012500 the code is 281234, 001 gives 1 and 250 gives 0.25, so
                ' the quantity is 1.25.
                int_1 = in_CodeText.Substring(6, 3)
                int_2 = in_CodeText.Substring(9, 3)

                ret_result.Kolicina = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CDbl(int_1 + (int_2 / 1000)), 3)

                If ret_result.Kolicina = 0 Then
                    ret_result.Kolicina = 1
                End If

            Else
                ret_result.CalculatedBarCode = in_CodeText
                ret_result.Kolicina = 1
            End If

            ret_result.Article_Row = mod_KONOBAR.modKonobar_Get_ARTIKAL_ByBarCode_Row(ret_result.CalculatedBarCode)

            Return ret_result

        Catch ex As Exception


        End Try

        Return ret_result

    End Function

    Public Function mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_KOLICINA_3(ByVal in_CodeText As String) As cls_rest_BARCODE_RESULT
        Dim ret_result As New cls_rest_BARCODE_RESULT

        Try

            Dim int_1 As Integer = 0

            If in_CodeText.StartsWith("28") = True Or in_CodeText.StartsWith("29") = True Then

                ' Here the article code is seven characters and indices 7-11 hold the quantity in
                ' thousandths: 2812345012500 gives code 2812345, and 01250 / 1000 = 1.25.
                ret_result.CalculatedBarCode = in_CodeText.Substring(0, 7)

                int_1 = in_CodeText.Substring(7, 5)

                ret_result.Kolicina = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(int_1 / 1000, 3)

                If ret_result.Kolicina = 0 Then
                    ret_result.Kolicina = 1
                End If

            Else
                ret_result.CalculatedBarCode = in_CodeText
                ret_result.Kolicina = 1
            End If

            ret_result.Article_Row = mod_KONOBAR.modKonobar_Get_ARTIKAL_ByBarCode_Row(ret_result.CalculatedBarCode)

            Return ret_result

        Catch ex As Exception


        End Try

        Return ret_result

    End Function

#End Region

    ''' <summary>
    ''' An enum value with no matching case returns an empty string.
    ''' </summary>
    Public Function GetBarCode_NAME_by_Enum(in_Enum As Enum_BARCODE_PARSER_TYPE) As String
        Dim ret_result As String = ""

        Select Case in_Enum

            Case Enum_BARCODE_PARSER_TYPE.BARCODE_CLASSIC
                ret_result = mod_LANGUAGE_NEW.str_BARCODE_TYPE_CLASSIC

            Case Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_1
                ret_result = mod_LANGUAGE_NEW.str_BARCODE_TYPE_KOLICINA_1

            Case Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_2
                ret_result = mod_LANGUAGE_NEW.str_BARCODE_TYPE_KOLICINA_2

            Case Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_3
                ret_result = mod_LANGUAGE_NEW.str_BARCODE_TYPE_KOLICINA_3

        End Select

        Return ret_result

    End Function

    Public Function GetBarCode_ENUM_by_Name(in_Name As String) As Enum_BARCODE_PARSER_TYPE
        Dim ret_result As Enum_BARCODE_PARSER_TYPE = Enum_BARCODE_PARSER_TYPE.BARCODE_CLASSIC

        ' The cases compare against the language strings in order, so the first equal text wins.
        ' Any unmatched name, including an empty one, keeps the classic default.
        Select Case in_Name

            Case mod_LANGUAGE_NEW.str_BARCODE_TYPE_CLASSIC
                ret_result = Enum_BARCODE_PARSER_TYPE.BARCODE_CLASSIC

            Case mod_LANGUAGE_NEW.str_BARCODE_TYPE_KOLICINA_1
                ret_result = Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_1

            Case mod_LANGUAGE_NEW.str_BARCODE_TYPE_KOLICINA_2
                ret_result = Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_2

            Case mod_LANGUAGE_NEW.str_BARCODE_TYPE_KOLICINA_3
                ret_result = Enum_BARCODE_PARSER_TYPE.BARCODE_KOLICINA_3

        End Select

        Return ret_result

    End Function

End Module
