' Sends an XML invoice to an e-invoice import web service and checks beforehand that the invoice
' and the configuration hold the fields the service needs. The send function reads the
' module-level demo flag on every call to choose between the demo and production endpoint and
' credentials. It wraps the Base64-encoded XML in a small JSON body and posts it with Basic
' authentication plus OIB and TOKEN headers taken from shared configuration objects. Both
' functions use an empty string to mean success, so callers test for "" rather than for a flag.
Imports System.Net

Public Module mod_ERACUN_IE_RACUN

    ''' <summary>
    ''' Read on each send, so changing it takes effect for the next call without any other reset.
    ''' </summary>
    Public var_ieracun_IS_DEMO As Boolean = False

    Public var_ieracun_demo_WEB_ADDRESS_MOJ_E_RACUN As String = "http://api.test.ie-racuni.com/v3/import"
    Public var_ieracun_demo_PLAVO_USER_NAME As String = "<IERACUN_DEMO_USER_NAME>"
    Public var_ieracun_demo_PLAVO_PASSWORD As String = "<IERACUN_DEMO_PASSWORD>"

    Public var_ieracun_produkcija_WEB_ADDRESS_MOJ_E_RACUN As String = "https://api.ie-racuni.com/v4/import"
    Public var_ieracun_produkcija_PLAVO_USER_NAME As String = "<IERACUN_USER_NAME>"
    Public var_ieracun_produkcija_PLAVO_PASSWORD As String = "<IERACUN_PASSWORD>"

    ''' <summary>
    ''' Returns "" when the service reply contains IMPORTID in any letter case; otherwise it returns
    ''' the text of the reply's "data" member. Any failure, HTTP or parsing, is rethrown as a plain
    ''' Exception.
    ''' </summary>
    Public Function mod_e_racun_IERacun_E_RACUN_SEND(ByVal in_XML_TEXT As String) As String
        Try

            Dim real_esir_url As String = ""
            Dim real_esir_user As String = ""
            Dim real_esir_password As String = ""

            If var_ieracun_IS_DEMO = True Then
                real_esir_url = var_ieracun_demo_WEB_ADDRESS_MOJ_E_RACUN
                real_esir_user = var_ieracun_demo_PLAVO_USER_NAME
                real_esir_password = var_ieracun_demo_PLAVO_PASSWORD
            Else
                real_esir_url = var_ieracun_produkcija_WEB_ADDRESS_MOJ_E_RACUN
                real_esir_user = var_ieracun_produkcija_PLAVO_USER_NAME
                real_esir_password = var_ieracun_produkcija_PLAVO_PASSWORD
            End If

            Dim web_req As WebRequest = WebRequest.Create(real_esir_url)

            ' The XML is turned into UTF-8 bytes and then Base64, so it travels as an ordinary
            ' JSON string value.
            Dim ENCODED_XML As String = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(in_XML_TEXT))
            Dim JsonType As String = "INVOICE"

            Dim plain_USERNAME_PASSWORD As String = real_esir_user & ":" & real_esir_password
            ' Basic authentication value: "user:password" as ASCII bytes, then Base64, sent after
            ' the "Basic " prefix below.
            Dim ENCODED_USERNAME_PASSWORD As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(plain_USERNAME_PASSWORD))

            web_req.Method = "POST"
            web_req.ContentType = "application/json"
            web_req.Headers.Add("Authorization", "Basic " & ENCODED_USERNAME_PASSWORD)
            web_req.Headers.Add("OIB", varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB)
            web_req.Headers.Add("TOKEN", varConfig_EXT_SUSTAVI_IE_RACUNI.v_Token)

            ' Newtonsoft serialises this anonymous object as {"type":"INVOICE","file":"<base64
            ' xml>"}.
            Dim itmp_obj = New With {.type = JsonType, .file = ENCODED_XML}

            Dim PostParameters As String = Newtonsoft.Json.JsonConvert.SerializeObject(itmp_obj)

            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(PostParameters)

            ' The body has to be written and the stream closed before GetResponse is called;
            ' closing the stream is what completes the request body.
            Using dataStream As IO.Stream = web_req.GetRequestStream()
                dataStream.Write(byteArray, 0, byteArray.Length)
            End Using

            Dim strResponse As String
            ' A non-success HTTP status makes GetResponse throw a WebException, which is handled
            ' by the first Catch below.
            Using web_resp As WebResponse = web_req.GetResponse()
                Using reader As New IO.StreamReader(web_resp.GetResponseStream(), System.Text.Encoding.UTF8)
                    strResponse = reader.ReadToEnd()
                End Using
            End Using

            ' Success is judged by a substring test on the upper-cased raw reply rather than by
            ' parsing it, so any reply text that mentions importId counts as accepted.
            If strResponse.ToUpper.Contains("IMPORTID") = True Then
                Return ""
            Else

                ' Any other reply is parsed late-bound; if it is not a JSON object with a "data"
                ' member, the lookup or ToString fails and the general Catch rethrows that error.
                Dim itmp_NewtonJSON As Object = Newtonsoft.Json.JsonConvert.DeserializeObject(strResponse)

                Dim pom_RESPONSE_DATA_VALUE As String = itmp_NewtonJSON("data").ToString

                Return pom_RESPONSE_DATA_VALUE
            End If

        Catch ex As WebException

            ' Both Catch branches build a new Exception from the caught message and the caught
            ' exception's own inner exception, so the caught exception itself is not kept as the
            ' inner one.
            Throw New Exception(ex.Message, ex.InnerException)
        Catch ex As Exception

            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Runs the checks in a fixed order and returns the first Croatian error message that applies,
    ''' or "" when everything is present. In Visual Basic a Nothing string compares equal to "", so
    ''' unset values fail these checks as well.
    ''' </summary>
    Public Function mod_e_racun_IERacun_RACUN_UGO_VALID_FOR_ERACUN(ByVal in_racun As cls_main_RACUN) As String
        Dim var_chk_RACUN_UGO_VALID_FOR_ERACUN As String = ""

        If in_racun.Racun_Tvrtka_Address_Name = "" Then
            var_chk_RACUN_UGO_VALID_FOR_ERACUN = "Nije definirana adresa tvrtke!"
            Return var_chk_RACUN_UGO_VALID_FOR_ERACUN
        End If
        If in_racun.Racun_Tvrtka_Address_Number = "" Then
            var_chk_RACUN_UGO_VALID_FOR_ERACUN = "Nije definiran broj adrese tvrtke!"
            Return var_chk_RACUN_UGO_VALID_FOR_ERACUN
        End If
        If in_racun.Racun_Tvrtka_Mjesto_PostanskiBroj = "" Then
            var_chk_RACUN_UGO_VALID_FOR_ERACUN = "Nije definiran poštanski broj tvrtke!"
            Return var_chk_RACUN_UGO_VALID_FOR_ERACUN
        End If
        If in_racun.Racun_Tvrtka_OIB = "" Then
            var_chk_RACUN_UGO_VALID_FOR_ERACUN = "Nije definiran OIB tvrtke!"
            Return var_chk_RACUN_UGO_VALID_FOR_ERACUN
        End If
        ' The IBAN comes from the licence configuration rather than from the invoice, so an
        ' invoice that is otherwise complete still fails when the licence lacks it.
        If varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN = "" Then
            var_chk_RACUN_UGO_VALID_FOR_ERACUN = "Nije definiran IBAN broj u licenci korisnika!"
            Return var_chk_RACUN_UGO_VALID_FOR_ERACUN
        End If

        ' The send function places this token in its TOKEN header, so an empty token is stopped
        ' here before any request is made.
        If varConfig_EXT_SUSTAVI_IE_RACUNI.v_Token = "" Then
            var_chk_RACUN_UGO_VALID_FOR_ERACUN = "Nije definiran Token u postavkama za slanje Eračuna!"
            Return var_chk_RACUN_UGO_VALID_FOR_ERACUN
        End If
        If varConfig_EXT_SUSTAVI_IE_RACUNI.v_Email = "" Then
            var_chk_RACUN_UGO_VALID_FOR_ERACUN = "Nije definiran Email pošiljatelja u postavkama za slanje Eračuna!"
            Return var_chk_RACUN_UGO_VALID_FOR_ERACUN
        End If

        Return var_chk_RACUN_UGO_VALID_FOR_ERACUN
    End Function

End Module
