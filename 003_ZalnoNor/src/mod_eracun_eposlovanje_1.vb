' Talks to an e-invoicing intermediary's REST API over HTTP: a connectivity check, incoming and
' outgoing document lists for a date range, the status and XML of one document by numeric id, and
' sending an invoice. Every call first picks a production or test URL from
' var_IS_DEVELOPMENT_MODE. In production it copies the configured API key into the shared token
' field, then passes the URL through mod_service_Get_WEB_ADDRESS, sends the token as the
' Authorization header and reads the whole response body as JSON. The ping, list and send calls
' report failure inside the object they return, while the status and XML calls throw. Helper
' functions format query dates and map status codes "1" to "9" to text and colours.
Imports System.Net
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Public Module mod_eracun_eposlovanje_1

    ''' <summary>
    ''' Production endpoints. The list URLs get an insertedFrom/insertedTo query appended, and the
    ''' status and get URLs get "/" plus the document id.
    ''' </summary>
    Public var_Eposlovanje_ApiPath_PING As String = "https://eracun.eposlovanje.hr/api/v2/ping"
    Public var_Eposlovanje_ApiPath_DOCUMENT_LIST_INCOMING As String = "https://eracun.eposlovanje.hr/api/v2/document/incoming"
    Public var_Eposlovanje_ApiPath_DOCUMENT_LIST_OUTGOING As String = "https://eracun.eposlovanje.hr/api/v2/document/outgoing"
    Public var_Eposlovanje_ApiPath_DOCUMENT_STATUS As String = "https://eracun.eposlovanje.hr/api/v2/document/status"
    Public var_Eposlovanje_ApiPath_DOCUMENT_GET_XML As String = "https://eracun.eposlovanje.hr/api/v2/document/get"
    Public var_Eposlovanje_ApiPath_DOCUMENT_SEND As String = "https://eracun.eposlovanje.hr/api/v2/document/send"

    ''' <summary>
    ''' Test-host counterparts, used whenever var_IS_DEVELOPMENT_MODE is True. They must keep the
    ''' same paths as the production set, because callers append identical suffixes to both.
    ''' </summary>
    Public var_Eposlovanje_ApiPath_PING_Demo As String = "https://test.eposlovanje.hr/api/v2/ping"
    Public var_Eposlovanje_ApiPath_DOCUMENT_LIST_INCOMING_Demo As String = "https://test.eposlovanje.hr/api/v2/document/incoming"
    Public var_Eposlovanje_ApiPath_DOCUMENT_LIST_OUTGOING_Demo As String = "https://test.eposlovanje.hr/api/v2/document/outgoing"
    Public var_Eposlovanje_ApiPath_DOCUMENT_STATUS_Demo As String = "https://test.eposlovanje.hr/api/v2/document/status"
    Public var_Eposlovanje_ApiPath_DOCUMENT_GET_XML_Demo As String = "https://test.eposlovanje.hr/api/v2/document/get"
    Public var_Eposlovanje_ApiPath_DOCUMENT_SEND_Demo As String = "https://test.eposlovanje.hr/api/v2/document/send"

    ''' <summary>
    ''' Sent only in the JSON body of the send call, as softwareId.
    ''' </summary>
    Public var_Eposlovanje_SOFTWARE_ID As String = "YOUR_SOFTWARE_ID"
    ''' <summary>
    ''' Shared by every call and sent as the raw Authorization header value, with no scheme prefix.
    ''' In development mode nothing overwrites it, so it keeps whatever it last held, including a
    ''' key copied by an earlier production call.
    ''' </summary>
    Public var_Eposlovanje_API_TOKEN As String = "YOUR_API_TOKEN"


    Public var_Eposlovanje_API_TOKEN_2 As String = "YOUR_API_TOKEN_2"


    ''' <summary>appSettings keys of ZalnoNor.exe.config that point an intermediary at another host (mod_SERVICE_ADDRESS; empty: the address above stands).</summary>
    Public Const str_ERACUN_SETTING_EPOSLOVANJE_WEB_ADDRESS As String = "ERACUN_EPOSLOVANJE_WEB_ADDRESS"
    Public Const str_ERACUN_SETTING_MOJ_ERACUN_WEB_ADDRESS As String = "ERACUN_MOJ_ERACUN_WEB_ADDRESS"

    ''' <summary>
    ''' Returns a new result object, filled from the JSON reply on success. On any failure it
    ''' instead sets var_status to "ERROR" and var_message to the server's error body or the
    ''' exception text, so this method never throws to the caller.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_PING() As cls_eracun_eposlovanje_Racun_Ping
        Dim vRezultat As New cls_eracun_eposlovanje_Racun_Ping

        Try

            Dim vApiEndpoint As String
            If var_IS_DEVELOPMENT_MODE = True Then
                vApiEndpoint = var_Eposlovanje_ApiPath_PING_Demo
            Else
                vApiEndpoint = var_Eposlovanje_ApiPath_PING
            End If

            ' Only production mode refreshes the token from varConfig_EXT_SUSTAVI_E_POSLOVANJE.
            ' This must happen before the header is added below, or the request would go out with
            ' the previous value.
            If var_IS_DEVELOPMENT_MODE = True Then

            Else
                var_Eposlovanje_API_TOKEN = varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY
            End If


            ' ContentType is set even on this GET, which has no body. The header value is whatever
            ' the token field holds at this moment.
            Dim request As WebRequest = WebRequest.Create(mod_service_Get_WEB_ADDRESS(vApiEndpoint, str_ERACUN_SETTING_EPOSLOVANJE_WEB_ADDRESS))
            request.ContentType = "application/json"
            request.Headers.Add("Authorization", var_Eposlovanje_API_TOKEN)
            request.Method = "GET"

            ' For HTTP error status codes GetResponse raises a WebException rather than returning,
            ' so the lines below run only on success. The whole body is read into memory before
            ' the response is closed.
            Dim response As WebResponse = request.GetResponse()
            Dim dataStream As Stream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()

            vRezultat.Fill_With_JSON(responseFromServer)

            Return vRezultat

        Catch ex As WebException
            If Not ex.Response Is Nothing Then
                Using vEr = CType(ex.Response, HttpWebResponse)
                    Using vSr As New StreamReader(vEr.GetResponseStream())
                        Dim reply = vSr.ReadToEnd()
                        vRezultat.var_status = "ERROR"
                        vRezultat.var_message = reply
                        Return vRezultat
                    End Using
                End Using
            End If
            vRezultat.var_status = "ERROR"
            vRezultat.var_message = ex.Message
            Return vRezultat
        Catch ex As Exception
            vRezultat.var_status = "ERROR"
            vRezultat.var_message = ex.Message
            Return vRezultat
        End Try

    End Function


    ''' <summary>
    ''' Uses the caller's object both for input (Query_Date_Start and Query_Date_End) and for
    ''' output, and returns that same instance. Response_Status is "OK" only when both the request
    ''' and the parse succeed; otherwise it is "ERROR", with the server body or the exception text
    ''' in Response_Message.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_DOCUMENT_LIST_INCOMING(ByVal inObj As cls_eracun_eposlovanje_Lista_Racuni_Ulazni) As cls_eracun_eposlovanje_Lista_Racuni_Ulazni
        Try

            Dim vApiEndpoint As String
            If var_IS_DEVELOPMENT_MODE = True Then
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_LIST_INCOMING_Demo
            Else
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_LIST_INCOMING
            End If

            If var_IS_DEVELOPMENT_MODE = True Then

            Else
                var_Eposlovanje_API_TOKEN = varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY
            End If


            ' Both bounds are formatted as local date-time text with no zone or milliseconds (see
            ' mod_ERacun_EPoslovanje_GET_DATE_STRING_FOR_WEBREQUEST).
            Dim vDatumStart As String = mod_ERacun_EPoslovanje_GET_DATE_STRING_FOR_WEBREQUEST(inObj.Query_Date_Start)
            Dim vDatumEnd As String = mod_ERacun_EPoslovanje_GET_DATE_STRING_FOR_WEBREQUEST(inObj.Query_Date_End)

            ' For example, start at midnight and end at 23:59:59 on the same day give
            ' ?insertedFrom=Y-MM-DDT00:00:00&insertedTo=Y-MM-DDT23:59:59, where Y, MM and DD are
            ' the formatted date parts.
            vApiEndpoint = vApiEndpoint & "?insertedFrom=" & vDatumStart & "&insertedTo=" & vDatumEnd

            Dim request As WebRequest = WebRequest.Create(mod_service_Get_WEB_ADDRESS(vApiEndpoint, str_ERACUN_SETTING_EPOSLOVANJE_WEB_ADDRESS))
            request.ContentType = "application/json"
            request.Headers.Add("Authorization", var_Eposlovanje_API_TOKEN)
            request.Method = "GET"

            Dim response As WebResponse = request.GetResponse()
            Dim dataStream As Stream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()

            ' Status is set to OK only after parsing, so a parse exception skips these lines and
            ' leaves "ERROR" from the catch below. Whatever Fill_With_JSON stored before throwing
            ' stays in the object.
            inObj.Fill_With_JSON(responseFromServer)

            inObj.Response_Status = "OK"
            inObj.Response_Message = ""

            Return inObj


        Catch ex As WebException
            If Not ex.Response Is Nothing Then
                Using vEr = CType(ex.Response, HttpWebResponse)
                    Using vSr As New StreamReader(vEr.GetResponseStream())
                        Dim reply = vSr.ReadToEnd()
                        inObj.Response_Status = "ERROR"
                        inObj.Response_Message = reply
                        Return inObj
                    End Using
                End Using
            End If
            inObj.Response_Status = "ERROR"
            inObj.Response_Message = ex.Message
            Return inObj

        Catch ex As Exception
            inObj.Response_Status = "ERROR"
            inObj.Response_Message = ex.Message
            Return inObj
        End Try

    End Function

    ''' <summary>
    ''' Identical in flow to the incoming list and differs only in the endpoint pair. Changes to one
    ''' should normally be mirrored in the other.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_DOCUMENT_LIST_OUTGOING(ByVal inObj As cls_eracun_eposlovanje_Lista_Racuni_Izlazni) As cls_eracun_eposlovanje_Lista_Racuni_Izlazni
        Try

            Dim vApiEndpoint As String
            If var_IS_DEVELOPMENT_MODE = True Then
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_LIST_OUTGOING_Demo
            Else
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_LIST_OUTGOING
            End If

            If var_IS_DEVELOPMENT_MODE = True Then

            Else
                var_Eposlovanje_API_TOKEN = varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY
            End If


            Dim vDatumStart As String = mod_ERacun_EPoslovanje_GET_DATE_STRING_FOR_WEBREQUEST(inObj.Query_Date_Start)
            Dim vDatumEnd As String = mod_ERacun_EPoslovanje_GET_DATE_STRING_FOR_WEBREQUEST(inObj.Query_Date_End)

            vApiEndpoint = vApiEndpoint & "?insertedFrom=" & vDatumStart & "&insertedTo=" & vDatumEnd

            Dim request As WebRequest = WebRequest.Create(mod_service_Get_WEB_ADDRESS(vApiEndpoint, str_ERACUN_SETTING_EPOSLOVANJE_WEB_ADDRESS))
            request.ContentType = "application/json"
            request.Headers.Add("Authorization", var_Eposlovanje_API_TOKEN)
            request.Method = "GET"

            Dim response As WebResponse = request.GetResponse()
            Dim dataStream As Stream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()

            inObj.Fill_With_JSON(responseFromServer)

            inObj.Response_Status = "OK"
            inObj.Response_Message = ""

            Return inObj


        Catch ex As WebException
            If Not ex.Response Is Nothing Then
                Using vEr = CType(ex.Response, HttpWebResponse)
                    Using vSr As New StreamReader(vEr.GetResponseStream())
                        Dim reply = vSr.ReadToEnd()
                        inObj.Response_Status = "ERROR"
                        inObj.Response_Message = reply
                        Return inObj
                    End Using
                End Using
            End If
            inObj.Response_Status = "ERROR"
            inObj.Response_Message = ex.Message
            Return inObj

        Catch ex As Exception
            inObj.Response_Status = "ERROR"
            inObj.Response_Message = ex.Message
            Return inObj
        End Try

    End Function


    ''' <summary>
    ''' Unlike the list and ping calls, this one throws on failure, so callers must catch. The id is
    ''' placed in the URL path, so for example 123 requests .../document/status/123.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_DOCUMENT_STATUS(ByVal in_ID As Integer) As cls_eracun_eposlovanje_Racun_Status
        Dim vRezultat As New cls_eracun_eposlovanje_Racun_Status
        ' Set before the request, but on failure the method throws, so the caller only ever sees
        ' it on a successful result.
        vRezultat.query_ID = in_ID.ToString

        Try

            Dim vApiEndpoint As String
            If var_IS_DEVELOPMENT_MODE = True Then
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_STATUS_Demo
            Else
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_STATUS
            End If

            vApiEndpoint = vApiEndpoint & "/" & in_ID.ToString

            If var_IS_DEVELOPMENT_MODE = True Then

            Else
                var_Eposlovanje_API_TOKEN = varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY
            End If


            Dim request As WebRequest = WebRequest.Create(mod_service_Get_WEB_ADDRESS(vApiEndpoint, str_ERACUN_SETTING_EPOSLOVANJE_WEB_ADDRESS))
            request.ContentType = "application/json"

            request.Headers.Add("Authorization", var_Eposlovanje_API_TOKEN)
            request.Method = "GET"

            Dim response As WebResponse = request.GetResponse()

            Dim dataStream As Stream = response.GetResponseStream()
            ' Open the stream using a StreamReader for easy access.
            Dim reader As New StreamReader(dataStream)
            ' Read the content.
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()

            vRezultat.Fill_With_JSON(responseFromServer)

            Return vRezultat


        Catch ex As WebException
            If Not ex.Response Is Nothing Then
                Using vEr = CType(ex.Response, HttpWebResponse)
                    Using vSr As New StreamReader(vEr.GetResponseStream())
                        Dim errorContent = vSr.ReadToEnd()
                        Throw New Exception(errorContent, ex.InnerException)
                    End Using
                End Using
            End If

            Throw New Exception(ex.Message, ex.InnerException)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function


    ''' <summary>
    ''' Returns only the "document" property of the JSON reply. If that property is absent, the
    ''' JToken conversion yields Nothing rather than raising an error. Failures are rethrown the
    ''' same way as in the status call.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_DOCUMENT_GET_XML(ByVal in_ID As Integer) As String
        Try

            Dim vApiEndpoint As String
            If var_IS_DEVELOPMENT_MODE = True Then
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_GET_XML_Demo
            Else
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_GET_XML
            End If

            vApiEndpoint = vApiEndpoint & "/" & in_ID.ToString

            If var_IS_DEVELOPMENT_MODE = True Then

            Else
                var_Eposlovanje_API_TOKEN = varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY
            End If


            Dim request As WebRequest = WebRequest.Create(mod_service_Get_WEB_ADDRESS(vApiEndpoint, str_ERACUN_SETTING_EPOSLOVANJE_WEB_ADDRESS))
            request.ContentType = "application/json"
            request.Headers.Add("Authorization", var_Eposlovanje_API_TOKEN)
            request.Method = "GET"

            Dim response As WebResponse = request.GetResponse()
            Dim dataStream As Stream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()

            ' Throws a JsonReaderException if the body is not a JSON object; the general catch
            ' below turns it into a plain Exception with the same message.
            Dim jObj As JObject = JObject.Parse(responseFromServer)

            Dim vDocument As String = jObj.GetValue("document")

            Return vDocument

        Catch ex As WebException
            If Not ex.Response Is Nothing Then
                Using vEr = CType(ex.Response, HttpWebResponse)
                    Using vSr As New StreamReader(vEr.GetResponseStream())
                        Dim errorContent = vSr.ReadToEnd()
                        Throw New Exception(errorContent, ex.InnerException)
                    End Using
                End Using
            End If

            Throw New Exception(ex.Message, ex.InnerException)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function


    ''' <summary>
    ''' Members carry explicit numbers, and 7 to 9 are unassigned. A new member must not reuse an
    ''' existing value wherever these numbers are compared or stored.
    ''' </summary>
    Public Enum Enum_E_RACUN_WAIT_Wait
        EPOSLOVANJE_LISTA_RACUNA_ULAZNI = 1
        EPOSLOVANJE_LISTA_RACUNA_IZLAZNI = 2


        EPOSLOVANJE_PROVJERA_VEZE = 3
        EPOSLOVANJE_STATUS_RACUNA = 4
        EPOSLOVANJE_SLANJE_RACUNA = 5
        EPOSLOVANJE_RACUN_GET_XML = 6

        MER_SLANJE_RACUNA = 10
    End Enum


    ''' <summary>
    ''' Builds the fiscalisation XML for the invoice, posts it, and writes the outcome into the
    ''' Fisk2_ fields of the same object, which it returns. It never throws: on failure only
    ''' Fisk2_ERROR is set, and Fisk2_ID, Fisk2_STATUS and Fisk2_MESSAGE keep their previous values.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_DOCUMENT_SEND(ByVal inObj As cls_main_RACUN) As cls_main_RACUN


        Try
            Dim vXmlAnsi As Xml.XmlDocument
            ' Built inside the Try, so an error while producing the XML also ends up in
            ' Fisk2_ERROR instead of escaping.
            vXmlAnsi = mod_eracun_Get_XML_FISKALIZACIJA_2(inObj)

            ' The anonymous type's property names become the JSON field names. Renaming softwareId
            ' or document changes what the server receives.
            Dim vPostObj As Object = New With {.softwareId = var_Eposlovanje_SOFTWARE_ID, .document = vXmlAnsi.InnerXml}

            Dim vApiEndpoint As String
            If var_IS_DEVELOPMENT_MODE = True Then
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_SEND_Demo
            Else
                vApiEndpoint = var_Eposlovanje_ApiPath_DOCUMENT_SEND
            End If

            If var_IS_DEVELOPMENT_MODE = True Then

            Else
                var_Eposlovanje_API_TOKEN = varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY
            End If

            Dim vPostObjStr As String = JsonConvert.SerializeObject(vPostObj)

            'Post
            Dim request As WebRequest = WebRequest.Create(mod_service_Get_WEB_ADDRESS(vApiEndpoint, str_ERACUN_SETTING_EPOSLOVANJE_WEB_ADDRESS))
            request.ContentType = "application/json"
            request.Headers.Add("Authorization", var_Eposlovanje_API_TOKEN)
            request.Method = "POST"

            ' ContentLength must be the UTF-8 byte count, not the string length. Characters such
            ' as č or š take two bytes each, so using the string length would cut the body short.
            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(vPostObjStr)
            request.ContentLength = byteArray.Length
            Dim dataStreamPost As Stream = request.GetRequestStream()
            dataStreamPost.Write(byteArray, 0, byteArray.Length)


            'Parse JSON
            Dim response As WebResponse = request.GetResponse()
            Dim dataStreamResponse As Stream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStreamResponse)
            Dim responseFromServer As String = reader.ReadToEnd()
            response.Close()

            Dim jObj As JObject = JObject.Parse(responseFromServer)

            ' The reply's id, insertedOn and message fields are copied in. Fisk2_STATUS receives
            ' the insertedOn value, and clearing Fisk2_ERROR marks the send as successful.
            inObj.Fisk2_ID = jObj.GetValue("id")
            inObj.Fisk2_STATUS = jObj.GetValue("insertedOn")
            inObj.Fisk2_MESSAGE = jObj.GetValue("message")
            inObj.Fisk2_POSREDNIK = "E-POSLOVANJE"
            inObj.Fisk2_ERROR = ""

            Return inObj


        Catch ex As WebException
            If Not ex.Response Is Nothing Then
                Using vEr = CType(ex.Response, HttpWebResponse)
                    Using vSr As New StreamReader(vEr.GetResponseStream())
                        Dim errorContent = vSr.ReadToEnd()
                        inObj.Fisk2_ERROR = errorContent
                        Return inObj
                    End Using
                End Using
            End If
            inObj.Fisk2_ERROR = ex.Message
            Return inObj

        Catch ex As Exception
            inObj.Fisk2_ERROR = ex.Message
            Return inObj
        End Try

    End Function

    ''' <summary>
    ''' Produces year-month-dayThour:minute:second from the DateTime fields as they are, with no
    ''' time-zone conversion. Month, day, hour, minute and second are zero-padded to two digits; the
    ''' year is not padded.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_GET_DATE_STRING_FOR_WEBREQUEST(ByVal inDate As DateTime) As String
        Dim vRez As String = ""


        Dim vGodina As String = inDate.Year.ToString
        ' vRez is still empty here, so concatenating it only converts the integer month or day to
        ' its digits.
        Dim vMjesec As String = vRez & inDate.Month
        Dim vDan As String = vRez & inDate.Day
        Dim vSat As String = inDate.Hour.ToString
        Dim vMinuta As String = inDate.Minute.ToString
        Dim vSekunda As String = inDate.Second.ToString

        ' Each part is at most two digits, so one leading zero is enough. For example, hour 7
        ' becomes "07" and hour 14 stays "14".
        If vMjesec.Length = 1 Then vMjesec = "0" & vMjesec
        If vDan.Length = 1 Then vDan = "0" & vDan
        If vSat.Length = 1 Then vSat = "0" & vSat
        If vMinuta.Length = 1 Then vMinuta = "0" & vMinuta
        If vSekunda.Length = 1 Then vSekunda = "0" & vSekunda

        ' The empty vRez pieces add nothing. Month 3, day 5 and time 7:08:09 give
        ' Y-03-05T07:08:09.
        vRez = vGodina & "-" & vRez & vMjesec & "-" & vRez & vDan & "T" & vSat & ":" & vMinuta & ":" & vSekunda

        Return vRez

    End Function

    ''' <summary>
    ''' Maps the service's status code, passed as a string, to a short label. Any other value,
    ''' including Nothing, "01" or a padded " 1", returns an empty string. The codes must stay in
    ''' step with the description and colour functions below.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_GET_STATUS_OPIS_MAIN(ByVal in_status As String) As String
        Dim vRez As String = ""

        Select Case in_status

            Case "1"
                vRez = "Na čekanju"

            Case "2"
                vRez = "Na slanju"

            Case "3"
                vRez = "Poslan"

            Case "4"
                vRez = "Isporučen"

            Case "5"
                vRez = "Odobren"

            Case "6"
                vRez = "Odbijen"

            Case "7"
                vRez = "Plaćen u potpunosti"

            Case "8"
                vRez = "Parcijalno plaćen"

            Case "9"
                vRez = "Neuspješna isporuka"

        End Select

        Return vRez

    End Function


    ''' <summary>
    ''' Same codes as the short labels, mapped to a one-sentence description. Unknown codes likewise
    ''' return an empty string.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_GET_STATUS_OPIS_SUB(ByVal in_status As String) As String
        Dim vRez As String = ""

        Select Case in_status

            Case "1"
                vRez = "Zaprimljeno u ePoslovanje, čeka validaciju."

            Case "2"
                vRez = "Dokument je zaprimljen u ePoslovanje, potpisan i čeka slanje prema informatičkom posredniku primatelja)."

            Case "3"
                vRez = "Dokument je uspješno poslan prema informatičkom posredniku primatelja."

            Case "4"
                vRez = "Dokument je uspješno isporučen kupcu."

            Case "5"
                vRez = "Dokument je odobren od strane kupca."

            Case "6"
                vRez = "Dokument je odbijen od strane kupca."

            Case "7"
                vRez = "Dokument je u potpunosti plaćen."

            Case "8"
                vRez = "Dokument je djelomično plaćen."

            Case "9"
                vRez = "Neuspješno slanje dokumenta prema informatičkom posredniku primatelja."

        End Select

        Return vRez

    End Function


    ''' <summary>
    ''' Same codes mapped to a display colour. An unknown code keeps the default White, so callers
    ''' cannot tell an unknown status apart from a deliberately white one.
    ''' </summary>
    Public Function mod_ERacun_EPoslovanje_GET_STATUS_COLOR(ByVal in_status As String) As Drawing.Color
        Dim vRez As Drawing.Color = Drawing.Color.White

        Select Case in_status

            Case "1"
                vRez = Drawing.Color.DarkGray

            Case "2"
                vRez = Drawing.Color.LightGray

            Case "3"
                vRez = Drawing.Color.SandyBrown

            Case "4"
                vRez = Drawing.Color.Gold

            Case "5"
                vRez = Drawing.Color.LightSkyBlue

            Case "6"
                vRez = Drawing.Color.Red

            Case "7"
                vRez = Drawing.Color.MediumSpringGreen

            Case "8"
                vRez = Drawing.Color.Turquoise

            Case "9"
                vRez = Drawing.Color.IndianRed

        End Select

        Return vRez

    End Function

End Module
