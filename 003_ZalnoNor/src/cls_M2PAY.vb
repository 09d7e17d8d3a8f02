' Turns the JSON text returned for a card payment transaction into flat text and number fields for
' a receipt, and totals stored transaction rows. Parse_RESULT_OK reads a success body: it applies
' a fallback for each absent key, then passes several raw codes through private mapping functions.
' Those functions turn known values into Croatian receipt wording and return anything else
' unchanged. Parse_RESULT_ERROR reads the nested error object instead. Both methods store the raw
' text in Var_RESPONSE before parsing, so it is kept even if parsing throws.
' cls_M2PAY_TRANSAKCIJE_List holds a DataTable of stored rows plus a query object, and
' Recalculate_TOTAL rebuilds its three totals from that table.
Imports Newtonsoft.Json.Linq

Public Class cls_M2PAY_TRANSACTION_RESULT

    Public Var_URI As String = ""
    Public Var_ApiKeyCLoud As String = ""

    Public Var_transactionResultId As String = ""

    ''' <summary>
    ''' Filled by Parse_RESULT_OK, and each falls back to "-" when its key is absent;
    ''' StatusMessage_PARSED is derived from the original message rather than read from the
    ''' response.
    ''' </summary>
    Public Var_RESULT_transactionID As String = ""
    Public Var_RESULT_StatusMessage_ORIG As String = ""
    Public Var_RESULT_StatusMessage_PARSED As String = ""
    Public Var_RESULT_FinStatus As String = ""

    ''' <summary>
    ''' Set only by Parse_RESULT_ERROR from the nested error object, each falling back to
    ''' mod_Custom_M2PAY.str_UNKNOWN when its key is missing; Var_RESULT_ERROR_EmptyResult is set
    ''' instead by Parse_RESULT_OK when it receives empty text.
    ''' </summary>
    Public Var_RESULT_ERROR_statusCode As String = ""
    Public Var_RESULT_ERROR_name As String = ""
    Public Var_RESULT_ERROR_message As String = ""
    Public Var_RESULT_ERROR_TRY_CATCH As String = ""
    Public Var_RESULT_ERROR_EmptyResult As String = ""

    ''' <summary>
    ''' Holds the exact text last passed to either parse method, assigned before parsing so it
    ''' survives a parse exception.
    ''' </summary>
    Public Var_RESPONSE As String = ""




    Public Var_PRINT_merchantName As String = ""
    Public Var_PRINT_merchantAddress As String = ""
    ''' <summary>
    ''' Nothing for a DateTime is DateTime.MinValue; Parse_RESULT_OK overwrites it with the local
    ''' clock at parse time, not with a time taken from the response.
    ''' </summary>
    Public Var_PRINT_Time As DateTime = Nothing
    Public Var_PRINT_STATUS As String = ""
    Public Var_PRINT_Transaction_Type As String = ""

    ''' <summary>
    ''' Amounts in currency units, obtained by dividing the response's integer minor-unit values by
    ''' 100; 0 when the key is absent.
    ''' </summary>
    Public Var_PRINT_Iznos As Double = 0
    Public Var_PRINT_Tip As Double = 0
    Public Var_PRINT_Ukupno As Double = 0

    ''' <summary>
    ''' The terminal ID is stored already masked, so the full value is not kept in this object.
    ''' </summary>
    Public Var_PRINT_ID_Terminala As String = ""
    Public Var_PRINT_ID_Trgovca As String = ""
    Public Var_PRINT_ID_KARTICA_Name As String = ""
    Public Var_PRINT_ID_KARTICA_ID As String = ""

    ''' <summary>
    ''' The first three hold mapped receipt wording rather than raw API codes (for example SIGNATURE
    ''' is stored as POTPIS), while Broj_Odobrenja keeps authorisationCode as received.
    ''' </summary>
    Public Var_PRINT_Nacin_Unosa As String = ""
    Public Var_PRINT_Provjere As String = ""
    Public Var_PRINT_Vrsta_Kartice As String = ""
    Public Var_PRINT_Broj_Odobrenja As String = ""


    Public Var_PRINT_KOPIJA_ZA_KUPCA As String = ""
    Public Var_PRINT_KOPIJA_ZA_TRGOVCA As String = ""

    ''' <summary>
    ''' In a void of sale Var_PRINT_GUID holds the original sale's ID and the storno field holds
    ''' this transaction's own ID; otherwise the storno field is empty.
    ''' </summary>
    Public Var_PRINT_GUID As String = ""
    Public Var_PRINT_GUID_STORNO_PRODAJE As String = ""
    ''' <summary>
    ''' These fall back to an empty string, not to a placeholder, when the key is absent.
    ''' </summary>
    Public Var_PRINT_RRN As String = ""
    Public Var_PRINT_AID As String = ""
    Public Var_PRINT_TVR As String = ""
    Public Var_PRINT_IAD As String = ""
    Public Var_PRINT_TSI As String = ""
    Public Var_PRINT_ARC As String = ""

    ''' <summary>
    ''' Neither parse method sets these two keys.
    ''' </summary>
    Public m2pay_rz_id_fk As Integer
    Public m2pay_id_pk As Integer

    ''' <summary>
    ''' Throws on text that is not a JSON object, since JObject.Parse is not guarded here. When the
    ''' top level has no error key, only Var_RESPONSE changes, so the error fields keep earlier
    ''' values or their empty defaults.
    ''' </summary>
    Public Sub Parse_RESULT_ERROR(in_json_text As String)
        'https://www.newtonsoft.com/json/help/html/Overview.htm

        Var_RESPONSE = in_json_text

        ' 1. PARSE RESULT
        Dim ResultJson As JObject = JObject.Parse(in_json_text)

        'Kada API vrati grešku, response je oblika:
        '{
        '   "error": {
        '     "statusCode": "87",
        '     "name": "MALFORMED_TRANSACTIONID",
        '     "message": "The transactionId is missing or is malformed."
        '   }
        ' }

        If ResultJson.ContainsKey("error") Then
            ' Each of the three keys is checked separately, so a partial error object yields real
            ' values for present keys and str_UNKNOWN for the rest.
            Dim errjson As JObject = ResultJson.GetValue("error")

            If errjson.ContainsKey("statusCode") Then
                Var_RESULT_ERROR_statusCode = errjson.GetValue("statusCode")
            else
                Var_RESULT_ERROR_statusCode = mod_Custom_M2PAY.str_UNKNOWN
            End If

            If errjson.ContainsKey("name") Then
                Var_RESULT_ERROR_name = errjson.GetValue("name")
            else
                Var_RESULT_ERROR_name = mod_Custom_M2PAY.str_UNKNOWN
            End If

            If errjson.ContainsKey("message") Then
                Var_RESULT_ERROR_message = errjson.GetValue("message")
            else
                Var_RESULT_ERROR_message = mod_Custom_M2PAY.str_UNKNOWN
            End If

        End If
    End Sub

    ''' <summary>
    ''' Unlike Parse_RESULT_ERROR, this skips parsing for empty input; in Visual Basic a Nothing
    ''' string also equals "", so it takes the same else branch. Fields not reached keep their
    ''' previous values, so reusing an instance after an empty response leaves the prior
    ''' transaction's data in place.
    ''' </summary>
    Public Sub Parse_RESULT_OK(in_json_text As String)
        'https://www.newtonsoft.com/json/help/html/Overview.htm

        Var_RESPONSE = in_json_text

        ' 1. PARSE RESULT
        If Var_RESPONSE <> "" Then
            Dim ResultJson As JObject = JObject.Parse(in_json_text)


            If ResultJson.ContainsKey("transactionID") Then
                Var_RESULT_transactionID = ResultJson.GetValue("transactionID")
            else
                Var_RESULT_transactionID = "-"
            End If

            If ResultJson.ContainsKey("statusMessage") Then
                Var_RESULT_StatusMessage_ORIG = ResultJson.GetValue("statusMessage")
            else
                Var_RESULT_StatusMessage_ORIG = "-"
            End If
            ' Mapping runs after the fallback, so a missing statusMessage passes "-" into the
            ' mapper, which matches no fragment and returns "-".
            Var_RESULT_StatusMessage_PARSED = Private_Get_Message_From_Orig_Message_STATUS( Var_RESULT_StatusMessage_ORIG )

            If ResultJson.ContainsKey("finStatus") Then
                Var_RESULT_FinStatus = ResultJson.GetValue("finStatus")
            else
                Var_RESULT_FinStatus = "-"
            End If
            ' The print status comes from finStatus, not statusMessage. AUTHORISED gives ODOBRENO,
            ' the other listed states give NEUSPJEŠNO !!!, and unknown values print as received,
            ' including the "-" fallback.
            Var_PRINT_STATUS = Private_Get_Print_Status_From_Final_Status(Var_RESULT_FinStatus)

            If ResultJson.ContainsKey("merchantName") Then
                Var_PRINT_merchantName = ResultJson.GetValue("merchantName")
            else
                Var_PRINT_merchantName = "-"
            End If

            If ResultJson.ContainsKey("merchantAddress") Then
                Var_PRINT_merchantAddress = ResultJson.GetValue("merchantAddress")
            else
                Var_PRINT_merchantAddress = "-"
            End If

            Var_PRINT_Time = DateAndTime.Now

            If ResultJson.ContainsKey("requestedAmount") Then
                ' The value is an integer in minor units, and Visual Basic's / operator returns a
                ' Double, so 1250 becomes 12.5 rather than being truncated to 12; Math.Round then
                ' keeps two decimals.
                Dim ip As Integer = ResultJson.GetValue("requestedAmount")
                Var_PRINT_Iznos = math.round(ip/100, 2)
            else
                Var_PRINT_Iznos = 0
            End If
            If ResultJson.ContainsKey("tipAmount") Then
                Dim it As Integer = ResultJson.GetValue("tipAmount")
                Var_PRINT_Tip = math.round(it/100, 2)
            else
                Var_PRINT_Tip = 0
            End If
            ' totalAmount is read from the response, not computed as Iznos plus Tip, so the three
            ' fields show what the API reported.
            If ResultJson.ContainsKey("totalAmount") Then
                Dim iu As Integer = ResultJson.GetValue("totalAmount")
                Var_PRINT_Ukupno = math.round(iu/100, 2)
            else
                Var_PRINT_Ukupno = 0
            End If

            ' Card and terminal fields fall back to str_UNKNOWN instead of "-", so receipt code
            ' sees two different placeholders depending on the field group.
            If ResultJson.ContainsKey("mid") Then
                Var_PRINT_ID_Trgovca = ResultJson.GetValue("mid")
            else
                Var_PRINT_ID_Trgovca = mod_Custom_M2PAY.str_UNKNOWN
            End If

            If ResultJson.ContainsKey("tid") Then
                Var_PRINT_ID_Terminala = ResultJson.GetValue("tid")
            else
                Var_PRINT_ID_Terminala = mod_Custom_M2PAY.str_UNKNOWN
            End If
            ' Masking also runs on the fallback, so when tid is missing, str_UNKNOWN itself goes
            ' through the mask.
            Var_PRINT_ID_Terminala = Private_Get_ID_Terminala_Masked(Var_PRINT_ID_Terminala)

            If ResultJson.ContainsKey("cardSchemeName") Then
                Var_PRINT_ID_KARTICA_Name = ResultJson.GetValue("cardSchemeName")
            else
                Var_PRINT_ID_KARTICA_Name = mod_Custom_M2PAY.str_UNKNOWN
            End If
            If ResultJson.ContainsKey("cardTypeId") Then
                Var_PRINT_ID_KARTICA_ID = ResultJson.GetValue("cardTypeId")
            else
                Var_PRINT_ID_KARTICA_ID = mod_Custom_M2PAY.str_UNKNOWN
            End If


            If ResultJson.ContainsKey("paymentScenario") Then
                Var_PRINT_Nacin_Unosa = ResultJson.GetValue("paymentScenario")
            else
                Var_PRINT_Nacin_Unosa = mod_Custom_M2PAY.str_UNKNOWN
            End If
            ' Only CHIPCONTACTLESS is translated; every other entry mode, including the fallback,
            ' comes back unchanged.
            Var_PRINT_Nacin_Unosa = Private_Get_Message_From_Orig_Message_NACIN_UNOSA(Var_PRINT_Nacin_Unosa)

            If ResultJson.ContainsKey("verificationMethod") Then
                Var_PRINT_Provjere = ResultJson.GetValue("verificationMethod")
            else
                Var_PRINT_Provjere = mod_Custom_M2PAY.str_UNKNOWN
            End If
            Var_PRINT_Provjere = Private_Get_Message_From_Orig_Message_NACIN_PROVJERE(Var_PRINT_Provjere)

            If ResultJson.ContainsKey("tenderType") Then
                Var_PRINT_Vrsta_Kartice = ResultJson.GetValue("tenderType")
            else
                Var_PRINT_Vrsta_Kartice = mod_Custom_M2PAY.str_UNKNOWN
            End If
            Var_PRINT_Vrsta_Kartice = Private_Get_Message_From_Orig_Message_VRSTA_KARTICE(Var_PRINT_Vrsta_Kartice)

            If ResultJson.ContainsKey("authorisationCode") Then
                Var_PRINT_Broj_Odobrenja = ResultJson.GetValue("authorisationCode")
            else
                Var_PRINT_Broj_Odobrenja = mod_Custom_M2PAY.str_UNKNOWN
            End If

            If ResultJson.ContainsKey("type") Then
                Var_PRINT_Transaction_Type = ResultJson.GetValue("type")
            else
                Var_PRINT_Transaction_Type = mod_Custom_M2PAY.str_UNKNOWN
            End If
            Var_PRINT_Transaction_Type = Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE(Var_PRINT_Transaction_Type)

            Dim Var_PRINT_GUID_ORIGINAL As String
            Dim Var_PRINT_GUID_AKTUALNI As String
            If ResultJson.ContainsKey("originalEFTTransactionID") Then
                Var_PRINT_GUID_ORIGINAL = ResultJson.GetValue("originalEFTTransactionID")
            else
                Var_PRINT_GUID_ORIGINAL = ""
            End If
            If ResultJson.ContainsKey("efttransactionID") Then
                Var_PRINT_GUID_AKTUALNI = ResultJson.GetValue("efttransactionID")
            else
                ' A missing efttransactionID puts str_UNKNOWN in Var_PRINT_GUID, or in the storno
                ' field when an original ID is present.
                Var_PRINT_GUID_AKTUALNI = mod_Custom_M2PAY.str_UNKNOWN
            End If

            ' A non-empty originalEFTTransactionID marks a void of sale. The original sale's ID
            ' then goes to Var_PRINT_GUID and this transaction's own ID goes to the storno field.
            ' When the key is absent, the original ID is empty and the else branch is taken.
            If Var_PRINT_GUID_ORIGINAL<>"" Then 'storno prodaje
                Var_PRINT_GUID = Var_PRINT_GUID_ORIGINAL
                Var_PRINT_GUID_STORNO_PRODAJE = Var_PRINT_GUID_AKTUALNI
            Else 'ostalo
                Var_PRINT_GUID = Var_PRINT_GUID_AKTUALNI
                Var_PRINT_GUID_STORNO_PRODAJE = ""
            End If

            If ResultJson.ContainsKey("rrn") Then
                Var_PRINT_RRN = ResultJson.GetValue("rrn")
            else
                Var_PRINT_RRN = ""
            End If

            If ResultJson.ContainsKey("aid") Then
                Var_PRINT_AID = ResultJson.GetValue("aid")
            else
                Var_PRINT_AID = ""
            End If

            If ResultJson.ContainsKey("tvr") Then
                Var_PRINT_TVR = ResultJson.GetValue("tvr")
            else
                Var_PRINT_TVR = ""
            End If
            If ResultJson.ContainsKey("iad") Then
                Var_PRINT_IAD = ResultJson.GetValue("iad")
            else
                Var_PRINT_IAD = ""
            End If


            If ResultJson.ContainsKey("tsi") Then
                Var_PRINT_TSI = ResultJson.GetValue("tsi")
            else
                Var_PRINT_TSI = ""
            End If


            If ResultJson.ContainsKey("arc") Then
                Var_PRINT_ARC = ResultJson.GetValue("arc")
            else
                Var_PRINT_ARC = ""
            End If

        else
            ' Parse_RESULT_OK never clears this marker, so it stays set on an instance that later
            ' parses a non-empty response.
            Var_RESULT_ERROR_EmptyResult = "BLANK RESULT"
        End If
    End Sub

    '-----------------------------------------------------------------------------------------
    ' HELPER SUB / FUNCTIONS
    '-----------------------------------------------------------------------------------------
    Private Function Private_Get_ID_Terminala_Masked(ByVal in_ID As String) As String
        ' Keeps the last four characters and prepends one asterisk per hidden character, so the
        ' length is preserved. For "12345678" the length is 8, help_int becomes 4, Substring gives
        ' "5678", and the loop runs 0 to 3 to yield "****5678".
        Try
            Dim var_New_ID As String
            Dim var_help_int As Integer

            ' For a four-character ID this is 0, the loop bound is -1 and the ID returns
            ' unchanged. Under four characters Substring gets a negative start and throws, and the
            ' Catch returns the input unmasked, as it also does for Nothing.
            var_help_int = in_ID.Length - 4
            var_New_ID = in_ID.Substring(in_ID.Length - 4,4)
            ' The loop reuses var_help_int as its counter; the end bound is evaluated once before
            ' the first pass, so overwriting the variable does not change the number of
            ' iterations.
            For var_help_int = 0 To (var_help_int - 1)
                var_New_ID = "*" & var_New_ID
            Next
            Private_Get_ID_Terminala_Masked = var_New_ID
        Catch ex As Exception
            Private_Get_ID_Terminala_Masked = in_ID
        End Try
    End Function


    ''' <summary>
    ''' Fragments are matched with case-sensitive IndexOf, top to bottom, and the first fragment
    ''' found wins, so a message containing two fragments gets the earlier branch's text. The
    ''' fragments contain no accented letters, so they still match when accented characters around
    ''' them differ. Unmatched text is returned as is.
    ''' </summary>
    Private Function Private_Get_Message_From_Orig_Message_STATUS(ByVal in_message As String) As String
        If in_message.IndexOf("Kartica je odbijena za OnLine transakciju") > -1 Then
            Private_Get_Message_From_Orig_Message_STATUS = "Kartica je odbijena za OnLine transakciju!"
        ElseIf in_message.IndexOf("no zavr") > -1 Then
            Private_Get_Message_From_Orig_Message_STATUS = "Transakcija je uspješno završena."

        ElseIf in_message.IndexOf("Transakcija je otkazana") > -1 Then 'ih
            Private_Get_Message_From_Orig_Message_STATUS = "Transakcija je otkazana!"
        ElseIf in_message.IndexOf("itanje kartice je isteklo") > -1 Then 'ji
            Private_Get_Message_From_Orig_Message_STATUS = "Vrijeme za čitanje kartice je isteklo!"
        ElseIf in_message.IndexOf("itati karticu") > -1 Then 'ta
            Private_Get_Message_From_Orig_Message_STATUS = "POS uređaj nije u mogućnosti pročitati karticu!"

        ElseIf in_message.IndexOf("Nedostatna sredstva na") > -1 Then 'še
            Private_Get_Message_From_Orig_Message_STATUS = "Nedostatna sredstva na računu!"
        ElseIf in_message.IndexOf("Kartica je istekla") > -1 Then 'ći
            Private_Get_Message_From_Orig_Message_STATUS = "Kartica je istekla!"
        ElseIf in_message.IndexOf(" poni") > -1 Then 'šte
            Private_Get_Message_From_Orig_Message_STATUS = "Transakcija je već poništena!"
        ElseIf in_message.IndexOf("ka pri obradi") > -1 Then 'gre
            Private_Get_Message_From_Orig_Message_STATUS = "Pogreška pri obradi!"
        Else
            Private_Get_Message_From_Orig_Message_STATUS = in_message
        End If
    End Function


    ''' <summary>
    ''' Every listed branch except CHIPCONTACTLESS returns its input, so those values give the same
    ''' result as the Else.
    ''' </summary>
    Private Function Private_Get_Message_From_Orig_Message_NACIN_UNOSA(ByVal in_message As String) As String
        If in_message="CHIPCONTACTLESS" Then
            Private_Get_Message_From_Orig_Message_NACIN_UNOSA = "BEZKONTAKTNO"
        ElseIf in_message="UNKNOWN" Then
            Private_Get_Message_From_Orig_Message_NACIN_UNOSA = in_message

        ElseIf in_message="MAGSTRIPE" Then
            Private_Get_Message_From_Orig_Message_NACIN_UNOSA = in_message
        ElseIf in_message="MAGSTRIPECONTACTLESS" Then
            Private_Get_Message_From_Orig_Message_NACIN_UNOSA = in_message

        ElseIf in_message="CHIP" Then
            Private_Get_Message_From_Orig_Message_NACIN_UNOSA = in_message
        ElseIf in_message="CHIPFAILMAGSTRIPE" Then 'IAK NE ZNAM
            Private_Get_Message_From_Orig_Message_NACIN_UNOSA = in_message
        ElseIf in_message="MOTO" Then
            Private_Get_Message_From_Orig_Message_NACIN_UNOSA = in_message
        Else
            Private_Get_Message_From_Orig_Message_NACIN_UNOSA = in_message
        End If
    End Function


    ''' <summary>
    ''' Exact, case-sensitive comparisons; PIN maps to itself and unlisted values are returned
    ''' unchanged.
    ''' </summary>
    Private Function Private_Get_Message_From_Orig_Message_NACIN_PROVJERE(ByVal in_message As String) As String
        If in_message="UNDEFINED" Then
            Private_Get_Message_From_Orig_Message_NACIN_PROVJERE = "NEDEFINIRANO"
        ElseIf in_message="SIGNATURE" Then
            Private_Get_Message_From_Orig_Message_NACIN_PROVJERE = "POTPIS"
        ElseIf in_message="PIN" Then
            Private_Get_Message_From_Orig_Message_NACIN_PROVJERE = "PIN"

        ElseIf in_message="PIN_SIGNATURE" Then
            Private_Get_Message_From_Orig_Message_NACIN_PROVJERE = "PIN I POTPIS"
        ElseIf in_message="FAILED" Then 'AKO NIJE USPIO
            Private_Get_Message_From_Orig_Message_NACIN_PROVJERE = "NIJE USPJEŠNA"
        ElseIf in_message="NOT_REQUIRED" Then  'AKO TRANSAKCIJA NE ZAHTJEVA POTPIS
            Private_Get_Message_From_Orig_Message_NACIN_PROVJERE = "POTVRDA NIJE POTREBNA"

        ElseIf in_message="MOBILE_PASS_CODE" Then
            Private_Get_Message_From_Orig_Message_NACIN_PROVJERE = "MOBITEL PIN"
        Else
            Private_Get_Message_From_Orig_Message_NACIN_PROVJERE = in_message
        End If
    End Function

    ''' <summary>
    ''' NOT_SET prints as "?", and other unlisted tender types pass through as received.
    ''' </summary>
    Private Function Private_Get_Message_From_Orig_Message_VRSTA_KARTICE(ByVal in_message As String) As String
        If in_message="NOT_SET" Then
            Private_Get_Message_From_Orig_Message_VRSTA_KARTICE = "?"
        ElseIf in_message="CREDIT" Then
            Private_Get_Message_From_Orig_Message_VRSTA_KARTICE = "KREDITNA"
        ElseIf in_message="DEBIT" Then
            Private_Get_Message_From_Orig_Message_VRSTA_KARTICE = "DEBIT"
        Else
            Private_Get_Message_From_Orig_Message_VRSTA_KARTICE = in_message
        End If
    End Function


    ''' <summary>
    ''' Only UNDEFINED, SALE and VOID_SALE get receipt wording; every other listed type returns the
    ''' API code unchanged, the same as the Else.
    ''' </summary>
    Private Function Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE(ByVal in_message As String) As String
        If in_message="UNDEFINED" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = "NEDEFINIRANO"
        ElseIf in_message="SALE" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = "PRODAJA"
        ElseIf in_message="VOID_SALE" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = "STORNO PRODAJE"

        ElseIf in_message="REFUND" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message
        ElseIf in_message="VOID_REFUND" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message

        ElseIf in_message="CANCEL_SALE" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message
        ElseIf in_message="CANCEL_REFUND" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message

        ElseIf in_message="TOKENIZE_CARD" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message
        ElseIf in_message="CARD_PAN" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message

        ElseIf in_message="CANCEL_TRX" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message

        ElseIf in_message="MOTO_SALE" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message
        ElseIf in_message="MOTO_REFUND" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message
        ElseIf in_message="MOTO_REVERSAL" Then
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message


        Else
            Private_Get_Message_From_Orig_Message_TRANSACTION_TYPE = in_message
        End If
    End Function


    ''' <summary>
    ''' Only AUTHORISED is translated to an approval; values that reach the later branches, such as
    ''' DECLINED, REFUNDED or IN_PROGRESS, print as a failure.
    ''' </summary>
    Private Function Private_Get_Print_Status_From_Final_Status(ByVal in_message As String) As String
        If in_message="AUTHORISED" Then
            Private_Get_Print_Status_From_Final_Status = "ODOBRENO"
        ElseIf in_message="UNDEFINED" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        ElseIf in_message="AUTHORISED" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        ElseIf in_message="DECLINED" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        ElseIf in_message="REFUNDED" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        ElseIf in_message="PROCESSED" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        ElseIf in_message="FAILED" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        ElseIf in_message="CANCELLED" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        ElseIf in_message="PARTIAL_APPROVAL" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        ElseIf in_message="IN_PROGRESS" Then
            Private_Get_Print_Status_From_Final_Status = "NEUSPJEŠNO !!!"
        Else
            Private_Get_Print_Status_From_Final_Status = in_message
        End If
    End Function
End Class

'IMPLEMENTACIJA / OBRADA / PROCESIRANJE NAKON POZIVA M2PAY
Public Class cls_M2PAY_TRANSAKCIJA
End Class

   '-----------------------------------------------------------------
   ' LIST DEFINITION FROM DB
   '-----------------------------------------------------------------
Public Class cls_M2PAY_TRANSAKCIJE_List
    ''' <summary>
    ''' Holds filter values for loading the list; Recalculate_TOTAL ignores it and sums whatever
    ''' ResList_DTable contains.
    ''' </summary>
    Public QueryObj As cls_M2PAY_TRANSAKCIJE_List_Query

    Public ResList_DTable As DataTable
    ''' <summary>
    ''' Recalculate_TOTAL sums ResList_DTable, not this view, so a filter or sort set on the view
    ''' does not change the totals.
    ''' </summary>
    Public ResList_Dview As DataView

    ''' <summary>
    ''' Totals of the rows' amount, tip and total columns, valid only after Recalculate_TOTAL has
    ''' run.
    ''' </summary>
    Public IZNOS As Double = 0
    Public NAPOJNICE As Double = 0
    Public UKUPNO As Double = 0

   '-----------------------------------------------------------------
   ' ALL THAT NEED'S SORTING
   '-----------------------------------------------------------------
    Public SortBy_Index As Integer = 0       ' shows witch kind of sorting is set
    Public SortBy_Description As string = "" ' description / header of field of sorting

   ''' <summary>
   ''' ResList_DTable must be assigned and have the three m2pay_Var_PRINT_ columns, or the loop
   ''' throws. The totals are reset first, so repeated calls don't accumulate.
   ''' </summary>
   Public Sub Recalculate_TOTAL()
       IZNOS = 0
       NAPOJNICE = 0
       UKUPNO = 0

       For Each o1 As DataRow In ResList_DTable.Rows
           ' Fill values
           IZNOS += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(o1.Item("m2pay_Var_PRINT_Iznos"))
           NAPOJNICE += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(o1.Item("m2pay_Var_PRINT_Tip"))
           UKUPNO += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(o1.Item("m2pay_Var_PRINT_Ukupno"))

       Next

        ' rounding after reading
        Iznos = Math.Round(Iznos, 2)
        ' Visual Basic names are case-insensitive, so Iznos, Napojnice and Ukupno here are the
        ' IZNOS, NAPOJNICE and UKUPNO fields. Rounding once after the sum drops binary fraction
        ' drift: adding 0.1 and 0.2 gives 0.30000000000000004, which rounds to 0.3.
        Napojnice = Math.Round(Napojnice, 2)
        Ukupno = Math.Round(Ukupno, 2)

   End Sub

End Class

''' <summary>
''' Defaults are -1 for the two keys, DateTime.MinValue (what Nothing gives a DateTime) for the
''' times, and empty strings for the text filters.
''' </summary>
Public Class cls_M2PAY_TRANSAKCIJE_List_Query
    Public Query_m2pay_id_pk As Integer = -1
    Public Query_m2pay_rz_id_fk As Integer = -1

    Public Query_m2pay_vrijeme_start As DateTime = Nothing
    Public Query_m2pay_vrijeme_end As DateTime = Nothing

    Public Query_m2pay_Var_PRINT_STATUS As String = ""
    Public Query_Var_PRINT_Transaction_Type As String = ""
End Class
