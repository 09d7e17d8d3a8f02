Imports System.Net
Imports System.IO
Imports System.Text

' =====================================================================================================
' mod_Custom_M2PAY: the link to the card terminal's cloud service (M2PAY). The tree held its callers
' (mod_ZAKLJUCAK closing a bill paid by card, Frm_Custom_M2PAY_Main with its sale / reversal /
' result-poll loop, cls_M2PAY_* with their requests and replies) but not the module.
'  - StartOption_M2PAY: charges the bill on the terminal: fills the sale request from the bill and
'    varConfig_M2PAY (API key, the first terminal of M2Pay_Uredaji_DataTable), runs it through
'    Frm_Custom_M2PAY_Main, prints the terminal slips the settings ask for and returns the result;
'    ErrorMessage "#CANCELED#" when the card holder cancelled on the terminal.
'  - M2PAY_WebProcedure_SALE / _SALE_REVERSAL: POST the request JSON to <address>/transactions;
'    M2PAY_WebProcedure_TRANSACTION_RESULT: GET <address>/transactionResults/<transactionResultId>.
'    The API key goes in the header x-api-key. A reply of status 2xx is read by Parse_RESULT_OK, any
'    other by Parse_RESULT_ERROR; a failed call fills Var_RESULT_ERROR_TRY_CATCH.
' The service's address is a setting, not a fixed address: appSettings key "M2PAY_WEB_ADDRESS" of the
' program's .exe.config (e.g. http://127.0.0.1:8089 for a stand-in on this machine).
' =====================================================================================================
Public Module mod_Custom_M2PAY

    ''' <summary>Text put in a reply field that the terminal did not send.</summary>
    Public str_UNKNOWN As String = "Nepoznato"

    Public Enum Enum_M2PAY_OPERATION
        SALE = 1
        SALE_REVERSAL = 2
    End Enum

    Public Const str_M2PAY_SETTING_WEB_ADDRESS As String = "M2PAY_WEB_ADDRESS"
    Public var_M2PAY_CURRENCY As String = "EUR"
    Public var_M2PAY_HTTP_TIMEOUT_MS As Integer = 30000

    ''' <summary>The cloud service's address from the program's settings ("" when none is set).</summary>
    Public Function M2PAY_Get_WEB_ADDRESS() As String
        Return mod_service_Get_SETTING(str_M2PAY_SETTING_WEB_ADDRESS).TrimEnd("/"c)
    End Function

    '====================================================================================================
    ' START OPTION
    '====================================================================================================
    ''' <summary>
    ''' Charges the bill's total on the first M2PAY terminal of the settings (the tip options are
    ''' already in in_SaleObj). Returns the sale and its transaction result; ErrorMessage is "" when
    ''' the terminal authorised the payment.
    ''' </summary>
    Public Function StartOption_M2PAY(ByVal in_Racun As cls_main_RACUN, ByVal in_SaleObj As cls_M2PAY_SALE) As cls_M2PAY_RESULT
        Dim ret As New cls_M2PAY_RESULT
        Try
            Dim web_address As String = M2PAY_Get_WEB_ADDRESS()
            If web_address = "" Then
                ret.ErrorMessage = "M2PAY: " & str_M2PAY_SETTING_WEB_ADDRESS & " ?"
                Return ret
            End If
            If varConfig_M2PAY.M2Pay_Uredaji_DataTable Is Nothing OrElse varConfig_M2PAY.M2Pay_Uredaji_DataTable.Rows.Count = 0 Then
                ret.ErrorMessage = "Greška u indetificiranju POS uređaja!"
                Return ret
            End If
            Dim uredaj As DataRow = varConfig_M2PAY.M2Pay_Uredaji_DataTable.Rows(0)

            in_SaleObj.Var_URI = web_address & "/transactions"
            in_SaleObj.Var_ApiKeyCLoud = varConfig_M2PAY.M2Pay_API_KEY_CLOUD
            in_SaleObj.Var_operation = "sale"
            in_SaleObj.Var_amount = in_Racun.Total_Ukupno
            in_SaleObj.Var_currency = var_M2PAY_CURRENCY
            in_SaleObj.Var_terminal_type = mod_convert_data_DB_To_APP_Get_TEXT(uredaj.Item("TIP_UREDAJA"))
            in_SaleObj.Var_serial_number = mod_convert_data_DB_To_APP_Get_TEXT(uredaj.Item("SERIJSKI_BROJ"))

            Dim result_Input As New cls_M2PAY_TRANSACTION_RESULT
            result_Input.Var_URI = web_address & "/transactionResults"
            result_Input.Var_ApiKeyCLoud = varConfig_M2PAY.M2Pay_API_KEY_CLOUD

            Dim frm As New Frm_Custom_M2PAY_Main(Enum_M2PAY_OPERATION.SALE)
            frm.v_ParamObj_1 = in_SaleObj
            frm.v_ParamObj_2 = result_Input
            frm.ShowDialog()

            ret.M2Pay_Obj_SALE = frm.v_ResultObj_M2PAY_SALE
            Dim tr As cls_M2PAY_TRANSACTION_RESULT = frm.v_ResultObj_M2PAY_TRANSACTION_RESULT

            If frm.Var_ErrorDescription <> "" Then
                ret.ErrorMessage = frm.Var_ErrorDescription
            ElseIf ret.M2Pay_Obj_SALE Is Nothing Then
                ret.ErrorMessage = str_UNKNOWN
            ElseIf ret.M2Pay_Obj_SALE.Var_RESULT_StatusMessage <> "Operation Accepted" Then
                ' The sale was not taken: the reason from the service's error reply.
                ret.ErrorMessage = M2PAY_Get_FirstText(ret.M2Pay_Obj_SALE.Var_RESULT_ERROR_TRY_CATCH, ret.M2Pay_Obj_SALE.Var_RESULT_ERROR_message_message_PARSED, ret.M2Pay_Obj_SALE.Var_RESULT_ERROR_message, ret.M2Pay_Obj_SALE.Var_RESULT_StatusMessage)
            ElseIf tr Is Nothing OrElse tr.Var_RESPONSE = "" AndAlso tr.Var_RESULT_ERROR_TRY_CATCH = "" Then
                ret.ErrorMessage = str_UNKNOWN
            ElseIf tr.Var_RESULT_ERROR_TRY_CATCH <> "" Then
                ret.ErrorMessage = tr.Var_RESULT_ERROR_TRY_CATCH
            ElseIf tr.Var_RESULT_FinStatus = "CANCELLED" Then
                ret.ErrorMessage = "#CANCELED#"
            ElseIf tr.Var_RESULT_FinStatus <> "AUTHORISED" Then
                ret.ErrorMessage = M2PAY_Get_FirstText(tr.Var_RESULT_StatusMessage_PARSED, tr.Var_RESULT_ERROR_message, tr.Var_RESULT_FinStatus)
            End If

            ' Only an authorised payment carries its transaction on (the caller stores it with the bill).
            If ret.ErrorMessage = "" Then
                tr.Var_transactionResultId = ret.M2Pay_Obj_SALE.Var_RESULT_TransactionResultId
                ret.M2Pay_Obj_TRANSACTION_RESULT = tr
                Call M2PAY_Print_TRANSAKCIJA(tr)
            End If

            Return ret
        Catch ex As Exception
            mod_log_ErrorFileWrite("93100001" & vbNewLine & ex.ToString)
            ret.ErrorMessage = ex.Message
            Return ret
        End Try
    End Function

    ''' <summary>The terminal slips the settings ask for: the customer's copy, the merchant's copy.</summary>
    Private Sub M2PAY_Print_TRANSAKCIJA(ByVal in_Obj As cls_M2PAY_TRANSACTION_RESULT)
        Try
            If varConfig_M2PAY.M2Pay_ISPIS_TRANSAKCIJE_KUPAC Then
                in_Obj.Var_PRINT_KOPIJA_ZA_KUPCA = "**** KOPIJA ZA KUPCA ****"
                in_Obj.Var_PRINT_KOPIJA_ZA_TRGOVCA = ""
                Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                frmPrint.SetPrintObjectAndIndex(in_Obj, Enum_PrintIndex.PRINT_M2PAY_SALE_INFO)
                frmPrint.ShowDialog()
            End If
            If varConfig_M2PAY.M2Pay_ISPIS_TRANSAKCIJE_TRGOVAC Then
                in_Obj.Var_PRINT_KOPIJA_ZA_KUPCA = ""
                in_Obj.Var_PRINT_KOPIJA_ZA_TRGOVCA = "**** KOPIJA ZA TRGOVCA ****"
                Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                frmPrint.SetPrintObjectAndIndex(in_Obj, Enum_PrintIndex.PRINT_M2PAY_SALE_INFO)
                frmPrint.ShowDialog()
            End If
            in_Obj.Var_PRINT_KOPIJA_ZA_KUPCA = ""
            in_Obj.Var_PRINT_KOPIJA_ZA_TRGOVCA = ""
        Catch ex As Exception
            mod_log_ErrorFileWrite("93100002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Function M2PAY_Get_FirstText(ByVal ParamArray in_Texts() As String) As String
        For Each t As String In in_Texts
            If t IsNot Nothing AndAlso t <> "" Then Return t
        Next
        Return str_UNKNOWN
    End Function

    '====================================================================================================
    ' WEB PROCEDURES
    '====================================================================================================
    Public Function M2PAY_WebProcedure_SALE(ByVal in_Obj As cls_M2PAY_SALE) As cls_M2PAY_SALE
        Try
            in_Obj.Fill_Request()
            Dim status As Integer
            Dim response As String = M2PAY_WebProcedure_SEND("POST", in_Obj.Var_URI, in_Obj.Var_ApiKeyCLoud, in_Obj.Var_REQUEST, status)
            If status >= 200 And status < 300 Then in_Obj.Parse_RESULT_OK(response) Else in_Obj.Parse_RESULT_ERROR(response)
        Catch ex As Exception
            in_Obj.Var_RESULT_ERROR_TRY_CATCH = ex.Message
            mod_log_ErrorFileWrite("93100003" & vbNewLine & ex.ToString)
        End Try
        Return in_Obj
    End Function

    Public Function M2PAY_WebProcedure_SALE_REVERSAL(ByVal in_Obj As cls_M2PAY_SALE_REVERSAL) As cls_M2PAY_SALE_REVERSAL
        Try
            in_Obj.Fill_Request()
            Dim status As Integer
            Dim response As String = M2PAY_WebProcedure_SEND("POST", in_Obj.Var_URI, in_Obj.Var_ApiKeyCLoud, in_Obj.Var_REQUEST, status)
            If status >= 200 And status < 300 Then in_Obj.Parse_RESULT_OK(response) Else in_Obj.Parse_RESULT_ERROR(response)
        Catch ex As Exception
            in_Obj.Var_RESULT_ERROR_TRY_CATCH = ex.Message
            mod_log_ErrorFileWrite("93100004" & vbNewLine & ex.ToString)
        End Try
        Return in_Obj
    End Function

    ''' <summary>
    ''' One poll for the result of a transaction. Var_RESPONSE stays "" while the terminal has no
    ''' result yet (empty reply), so Frm_Custom_M2PAY_Main polls again.
    ''' </summary>
    Public Function M2PAY_WebProcedure_TRANSACTION_RESULT(ByVal in_Obj As cls_M2PAY_TRANSACTION_RESULT) As cls_M2PAY_TRANSACTION_RESULT
        Dim ret As New cls_M2PAY_TRANSACTION_RESULT
        Try
            ret.Var_URI = in_Obj.Var_URI
            ret.Var_ApiKeyCLoud = in_Obj.Var_ApiKeyCLoud
            ret.Var_transactionResultId = in_Obj.Var_transactionResultId
            Dim status As Integer
            Dim response As String = M2PAY_WebProcedure_SEND("GET", in_Obj.Var_URI & "/" & Uri.EscapeDataString(in_Obj.Var_transactionResultId), in_Obj.Var_ApiKeyCLoud, Nothing, status)
            If response.Trim = "" Then Return ret
            If status >= 200 And status < 300 Then ret.Parse_RESULT_OK(response) Else ret.Parse_RESULT_ERROR(response)
            If ret.Var_RESULT_ERROR_statusCode <> "" Then ret.Var_RESULT_ERROR_TRY_CATCH = M2PAY_Get_FirstText(ret.Var_RESULT_ERROR_message, ret.Var_RESULT_ERROR_name)
        Catch ex As Exception
            ret.Var_RESULT_ERROR_TRY_CATCH = ex.Message
            mod_log_ErrorFileWrite("93100005" & vbNewLine & ex.ToString)
        End Try
        Return ret
    End Function

    ''' <summary>One HTTP call: the reply's text and its status code (an error reply's text too).</summary>
    Private Function M2PAY_WebProcedure_SEND(ByVal in_Method As String, ByVal in_Uri As String, ByVal in_ApiKey As String, ByVal in_Json As String, ByRef out_Status As Integer) As String
        Dim request As HttpWebRequest = CType(WebRequest.Create(in_Uri), HttpWebRequest)
        request.Method = in_Method
        request.Timeout = var_M2PAY_HTTP_TIMEOUT_MS
        request.Accept = "application/json"
        request.Headers.Add("x-api-key", If(in_ApiKey, ""))
        If in_Json IsNot Nothing Then
            Dim data As Byte() = Encoding.UTF8.GetBytes(in_Json)
            request.ContentType = "application/json"
            request.ContentLength = data.Length
            Using s As Stream = request.GetRequestStream()
                s.Write(data, 0, data.Length)
            End Using
        End If
        Dim response As HttpWebResponse
        Try
            response = CType(request.GetResponse(), HttpWebResponse)
        Catch wex As WebException When wex.Response IsNot Nothing
            response = CType(wex.Response, HttpWebResponse)
        End Try
        Using response
            out_Status = CInt(response.StatusCode)
            Using reader As New StreamReader(response.GetResponseStream(), Encoding.UTF8)
                Return reader.ReadToEnd()
            End Using
        End Using
    End Function

End Module
