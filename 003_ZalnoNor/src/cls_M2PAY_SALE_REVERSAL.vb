' Builds a sale-reversal request as a JSON string naming the transaction to reverse, and reads
' success or error JSON responses into public result fields. Inputs are set on the Var_ fields,
' and Fill_Request writes Var_REQUEST. The response text then goes to Parse_RESULT_OK or
' Parse_RESULT_ERROR, both of which keep it in Var_RESPONSE. Missing response keys become
' mod_Custom_M2PAY.str_UNKNOWN, and error messages are mapped to Croatian user texts by substring.
Imports Newtonsoft.Json.Linq

Public Class cls_M2PAY_SALE_REVERSAL

    Public Var_URI As String = ""
    Public Var_ApiKeyCLoud As String = ""

    Public Var_operation As String = ""

    ''' <summary>
    ''' Whole currency units, sent as integer hundredths: 7.25 becomes "725".
    ''' </summary>
    Public Var_amount As Double = 0
    Public Var_currency As String = ""

    Public Var_terminal_type As String = ""
    Public Var_serial_number As String = ""

    ''' <summary>
    ''' Identifier of the transaction being reversed, copied into the request unchanged as
    ''' originalTransactionId.
    ''' </summary>
    Public Var_originalTransactionId As String = ""

    Public Var_RESULT_StatusMessage_ORIG As String = ""
    Public Var_RESULT_StatusMessage_PARSED As String = ""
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
    ''' Produces a flat object with six string members and no tip block; each call discards the
    ''' previous Var_REQUEST.
    ''' </summary>
    Sub Fill_Request()
        Var_REQUEST = ""
        Var_REQUEST += "{"
        Var_REQUEST += """operation"":""" & Var_operation & ""","
        Var_REQUEST += """amount"":""" & Private_Get_Ammount(Var_amount) & ""","
        Var_REQUEST += """currency"":""" & Var_currency & ""","
        Var_REQUEST += """terminal_type"":""" & Var_terminal_type & ""","
        Var_REQUEST += """serial_number"":""" & Var_serial_number & ""","
        Var_REQUEST += """originalTransactionId"":""" & Var_originalTransactionId & """"

        Var_REQUEST += "}"

    End Sub

    Sub Parse_RESULT_ERROR(ByVal in_json_text As String)
        Var_RESPONSE = in_json_text

        ' An empty response skips parsing, so only Var_RESPONSE is updated and JObject.Parse never
        ' sees empty input.
        If Var_RESPONSE <> "" Then

            Dim obj As JObject = JObject.Parse(in_json_text)


            If obj.ContainsKey("error") Then
                ' Implicit conversions here assume "error" is an object and turn its token values
                ' into strings.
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


                ' A missing "message" key yields Nothing; otherwise it is either an object holding
                ' error and message keys or a single value.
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
                    ' A plain value fills only the ORIG and PARSED texts; message_error keeps
                    ' whatever it held before.
                    Dim ast As JToken = val

                    Var_RESULT_ERROR_message_message_ORIG = ast
                    Var_RESULT_ERROR_message_message_PARSED = Private_Get_ErrorMessageMessage_From_Orig_Message(Var_RESULT_ERROR_message_message_ORIG)
                End If



            End If

        End If
    End Sub

    ''' <summary>
    ''' Unlike the error parser this has no empty-input guard, so empty or invalid text makes
    ''' JObject.Parse throw. Only the ORIG status text is filled from the response.
    ''' </summary>
    Sub Parse_RESULT_OK(ByVal in_json_text As String)
        Var_RESPONSE = in_json_text

        Dim obj As JObject = JObject.Parse(in_json_text)


        If obj.ContainsKey("statusMessage") Then
            Var_RESULT_StatusMessage_ORIG = obj.GetValue("statusMessage")
        Else
            Var_RESULT_StatusMessage_ORIG = mod_Custom_M2PAY.str_UNKNOWN
        End If
        If obj.ContainsKey("transactionResultId") Then
            Var_RESULT_TransactionResultId = obj.GetValue("transactionResultId")
        Else
            Var_RESULT_TransactionResultId = mod_Custom_M2PAY.str_UNKNOWN
        End If
    End Sub

    ''' <summary>
    ''' CInt rounds half to even and throws OverflowException for amounts beyond Integer range after
    ''' scaling by 100.
    ''' </summary>
    Private Function Private_Get_Ammount(ByVal inVal As Double) As String

        Dim tmpInt As Integer = CInt(inVal * 100)
        Dim ret As String = CStr(tmpInt)
        Return ret

    End Function

    ''' <summary>
    ''' The first known substring found, checked in order and case-sensitively, selects the Croatian
    ''' text; anything else is returned as given.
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
