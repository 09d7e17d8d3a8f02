' Builds a sale request as a JSON string from the public input fields and reads success or error
' JSON responses back into public result fields. The caller fills the Var_ inputs and calls
' Fill_Request to produce Var_REQUEST. The response text then goes to Parse_RESULT_OK or
' Parse_RESULT_ERROR. Both parsers keep the raw text in Var_RESPONSE and put
' mod_Custom_M2PAY.str_UNKNOWN into any result field whose key is missing. Error messages pass
' through a substring lookup that swaps known texts for Croatian user messages.
Imports Newtonsoft.Json.Linq

Public Class cls_M2PAY_SALE

    Public Var_URI As String = ""
    Public Var_ApiKeyCLoud As String = ""

    Public Var_operation As String = ""

    ''' <summary>
    ''' Amount in whole currency units; Fill_Request sends it as an integer count of hundredths, so
    ''' 10.5 goes out as "1050".
    ''' </summary>
    Public Var_amount As Double = 0
    Public Var_currency As String = ""

    Public Var_terminal_type As String = ""
    Public Var_serial_number As String = ""

    ''' <summary>
    ''' When True, Fill_Request appends a tipConfiguration object built from the Var_tip_ fields
    ''' below; when False those fields are ignored.
    ''' </summary>
    Public Var_tip_included As Boolean = True
    Public Var_tip_enterAmountEnabled As Boolean = True
    Public Var_tip_skipEnabled As Boolean = True
    Public Var_tip_footext_text As String = ""
    ''' <summary>
    ''' All five percentages are always sent in this order, zeros included.
    ''' </summary>
    Public Var_tip_percentage_1 As Integer = 0
    Public Var_tip_percentage_2 As Integer = 0
    Public Var_tip_percentage_3 As Integer = 0
    Public Var_tip_percentage_4 As Integer = 0
    Public Var_tip_percentage_5 As Integer = 0

    Public Var_RESULT_StatusMessage As String = ""
    Public Var_RESULT_TransactionResultId As String = ""

    Public Var_RESULT_ERROR_statusCode As String = ""
    Public Var_RESULT_ERROR_name As String = ""
    Public Var_RESULT_ERROR_message As String = ""
    Public Var_RESULT_ERROR_message_error As String = ""
    Public Var_RESULT_ERROR_message_message_ORIG As String = ""
    Public Var_RESULT_ERROR_message_message_PARSED As String = ""
    Public Var_RESULT_ERROR_TRY_CATCH As String = ""

    Public Var_REQUEST As String = ""
    Public Var_RESPONSE As String = ""

    ''' <summary>
    ''' Rebuilds Var_REQUEST from scratch on each call by plain concatenation, so values are
    ''' inserted exactly as stored, with the amount sent as a quoted string.
    ''' </summary>
    Sub Fill_Request()
        Var_REQUEST = ""
        Var_REQUEST += "{"
        Var_REQUEST += """operation"":""" & Var_operation & ""","
        Var_REQUEST += """amount"":""" & Private_Get_Ammount(Var_amount) & ""","
        Var_REQUEST += """currency"":""" & Var_currency & ""","
        Var_REQUEST += """terminal_type"":""" & Var_terminal_type & ""","
        ' serial_number closes the base members without a trailing comma; the tip block supplies
        ' its own leading comma, so the JSON stays well formed either way.
        Var_REQUEST += """serial_number"":""" & Var_serial_number & """"

        If Var_tip_included Then
            Var_REQUEST += ","
            Var_REQUEST += """tipConfiguration"":{"


            ' baseAmount is always sent as an empty string.
            Var_REQUEST += """baseAmount"":""" & "" & ""","


            If Var_tip_enterAmountEnabled Then
                Var_REQUEST += """enterAmountEnabled"":true,"
            Else
                Var_REQUEST += """enterAmountEnabled"":false,"
            End If

            If Var_tip_skipEnabled Then
                Var_REQUEST += """skipEnabled"":true,"
            Else
                Var_REQUEST += """skipEnabled"":false,"
            End If

            Var_REQUEST += """footer"":""" & Var_tip_footext_text & ""","

            Var_REQUEST += """tipPercentages"":["
            Var_REQUEST += Var_tip_percentage_1.ToString & ","
            Var_REQUEST += Var_tip_percentage_2.ToString & ","
            Var_REQUEST += Var_tip_percentage_3.ToString & ","
            Var_REQUEST += Var_tip_percentage_4.ToString & ","
            Var_REQUEST += Var_tip_percentage_5.ToString
            Var_REQUEST += "]"

            Var_REQUEST += "}"
        End If

        Var_REQUEST += "}"
    End Sub

    ''' <summary>
    ''' Stores the raw text before parsing, so Var_RESPONSE is kept even when JObject.Parse throws
    ''' on empty or malformed input. Only fields under an "error" object are written; a response
    ''' without that key changes nothing else.
    ''' </summary>
    Sub Parse_RESULT_ERROR(ByVal in_json_text As String)
        Var_RESPONSE = in_json_text

        Dim obj As JObject = JObject.Parse(in_json_text)


        If obj.ContainsKey("error") Then
            ' Expects "error" to be a JSON object; token values reach the string fields through
            ' implicit conversion, so a numeric statusCode 401 becomes "401".
            Dim JObject_error As JObject = obj.GetValue("error")
            If JObject_error.ContainsKey("statusCode") Then
                Var_RESULT_ERROR_statusCode = JObject_error.GetValue("statusCode")
            Else
                Var_RESULT_ERROR_statusCode = mod_Custom_M2PAY.str_UNKNOWN
            End If
            If JObject_error.ContainsKey("name") Then
                Var_RESULT_ERROR_name = JObject_error.GetValue("name")
            Else
                Var_RESULT_ERROR_name = mod_Custom_M2PAY.str_UNKNOWN
            End If


            ' GetValue returns Nothing for a missing key, which selects the first branch;
            ' otherwise "message" is either a nested object with its own error and message keys,
            ' or a plain value.
            Dim val As Object = JObject_error.GetValue("message")
            If val Is Nothing Then
                Var_RESULT_ERROR_message_error = mod_Custom_M2PAY.str_UNKNOWN
                Var_RESULT_ERROR_message_message_ORIG = mod_Custom_M2PAY.str_UNKNOWN
                Var_RESULT_ERROR_message_message_PARSED = Private_Get_ErrorMessageMessage_From_Orig_Message(Var_RESULT_ERROR_message_message_ORIG)
            ElseIf val.GetType = GetType(JObject) Then
                Dim JObject_error_message As JObject = val
                If JObject_error_message.ContainsKey("error") Then
                    Var_RESULT_ERROR_message_error = JObject_error_message.GetValue("error")
                Else
                    Var_RESULT_ERROR_message_error = mod_Custom_M2PAY.str_UNKNOWN
                End If

                If JObject_error_message.ContainsKey("message") Then
                    Var_RESULT_ERROR_message_message_ORIG = JObject_error_message.GetValue("message")
                Else
                    Var_RESULT_ERROR_message_message_ORIG = mod_Custom_M2PAY.str_UNKNOWN
                End If

                Var_RESULT_ERROR_message_message_PARSED = Private_Get_ErrorMessageMessage_From_Orig_Message(Var_RESULT_ERROR_message_message_ORIG)

            Else
                ' Plain-value message: only the ORIG and PARSED texts are written, leaving
                ' Var_RESULT_ERROR_message_error at its earlier value.
                Dim ast As JToken = val

                Var_RESULT_ERROR_message_message_ORIG = ast
                Var_RESULT_ERROR_message_message_PARSED = Private_Get_ErrorMessageMessage_From_Orig_Message(Var_RESULT_ERROR_message_message_ORIG)
            End If




        End If

    End Sub

    ''' <summary>
    ''' Reads statusMessage and transactionResultId from the top level of a success response;
    ''' invalid JSON makes JObject.Parse throw.
    ''' </summary>
    Sub Parse_RESULT_OK(ByVal in_json_text As String)
        Var_RESPONSE = in_json_text

        Dim obj As JObject = JObject.Parse(in_json_text)


        If obj.ContainsKey("statusMessage") Then
            Var_RESULT_StatusMessage = obj.GetValue("statusMessage")
        Else
            Var_RESULT_StatusMessage = mod_Custom_M2PAY.str_UNKNOWN
        End If
        If obj.ContainsKey("transactionResultId") Then
            Var_RESULT_TransactionResultId = obj.GetValue("transactionResultId")
        Else
            Var_RESULT_TransactionResultId = mod_Custom_M2PAY.str_UNKNOWN
        End If
    End Sub


    ''' <summary>
    ''' Scales to hundredths and rounds with CInt, which rounds halves to even and throws
    ''' OverflowException past Integer range; 2.5 gives "250".
    ''' </summary>
    Private Function Private_Get_Ammount(ByVal inVal As Double) As String

        Dim tmpInt As Integer = CInt(inVal * 100)
        Dim ret As String = CStr(tmpInt)
        Return ret

    End Function

    ''' <summary>
    ''' Checks the known texts in order with case-sensitive substring search and returns the
    ''' Croatian message for the first match; unmatched text comes back unchanged.
    ''' </summary>
    Private Function Private_Get_ErrorMessageMessage_From_Orig_Message(ByVal in_message As String) As String

        If in_message.IndexOf("No valid key found in header") > -1 Then
            Return "Greška u API Key ključu!"
        ElseIf in_message.IndexOf("Auth not available") > -1 Then
            Return "Greška u indetificiranju POS uređaja!"
        ElseIf in_message.IndexOf("aj je zauzet") > -1 Then
            Return "Uređaj je zauzet!"
        ElseIf in_message.IndexOf("No device listening at the other end of the secure channel") > -1 Then
            Return "Greška u povezivanju na POS uređaj!"
        Else
            Return in_message
        End If

    End Function

End Class
