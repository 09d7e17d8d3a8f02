' Sends an invoice XML document to an e-invoice web service as a JSON POST and reports the
' outcome, and checks an invoice and the settings before sending. The two send methods build the
' same JSON body from stored credentials, the company OIB, a software ID and the XML text. Both
' use one shared HttpClient and wait on it synchronously. The development-mode flag picks both the
' software ID and the endpoint, so test IDs go only to the demo address. One sender returns an
' error string, and the other writes the result into the invoice object it was given.
Imports System.Xml
Imports System.Text
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.Http


Module mod_ERACUN_MOJ_E_RACUN

    Public var_eracun_WEB_ADDRESS_MOJ_E_RACUN_DEMO As String = "http://demo.moj-eracun.hr/apis/v2/send"
    Public var_eracun_WEB_ADDRESS_MOJ_E_RACUN_PRODUKCIJA As String = "https://www.moj-eracun.hr/apis/v2/send"
    Public var_eracun_COUNTRY_CODE As String = "HR"
    Public var_eracun_SOFTWARE_ID_TEST As String = "Test-001"
    Public var_eracun_SOFTWARE_ID_PRODUKCIJA As String = "<SOFTWARE-ID>"
    ''' <summary>
    ''' One client instance is shared by every send in this module instead of being created per
    ''' request.
    ''' </summary>
    Private ReadOnly var_eracun_MOJ_E_RACUN_HTTP_CLIENT As New HttpClient

    ''' <summary>
    ''' Always returns an empty string and does nothing with its argument.
    ''' </summary>
    Public Function ERacun_Send_MOJ_E_RACUN_MAIN_OLDDDDDD(inObj As cls_main_RACUN) As String
        Return ""
    End Function

    ''' <summary>
    ''' Returns an empty string when the response contains "ElectronicId", and otherwise returns
    ''' part or all of the response body or an exception message, so an empty result means the send
    ''' succeeded.
    ''' </summary>
    Public Function ERacun_Send_MOJ_E_RACUN_XXXXXXXXXXXX(in_XML_TEXT As String) As String
        Dim l_SOFTWARE_ID As String
        Try

            ' The same flag is checked again when posting, which keeps the test software ID paired
            ' with the demo address.
            If mod_eracun_XML.var_IS_DEVELOPMENT_MODE = True Then l_SOFTWARE_ID = var_eracun_SOFTWARE_ID_TEST Else l_SOFTWARE_ID = var_eracun_SOFTWARE_ID_PRODUKCIJA

            ' Json.NET serialises the anonymous type's property names as they are written, so
            ' Username, Password, CompanyId, SoftwareId and File become the JSON keys.
            Dim values = New With {
                          .Username = varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Korisnicko_Ime,
                          .Password = varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka,
                          .CompanyId = varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB,
                          .SoftwareId = l_SOFTWARE_ID,
                          .File = in_XML_TEXT
}

            Dim http_Post_DATA = JsonConvert.SerializeObject(values)
            Dim client = var_eracun_MOJ_E_RACUN_HTTP_CLIENT
            Dim contentPost = New StringContent(http_Post_DATA, Encoding.UTF8, "application/json")
            Dim httpResponseMessage As HttpResponseMessage
            ' The built-in address and a setting string are both passed to
            ' mod_service_Get_WEB_ADDRESS, and the request goes to whatever URL it returns.
            ' Reading .Result blocks the calling thread until the response arrives.
            If mod_eracun_XML.var_IS_DEVELOPMENT_MODE = True Then httpResponseMessage = client.PostAsync(mod_service_Get_WEB_ADDRESS(var_eracun_WEB_ADDRESS_MOJ_E_RACUN_DEMO, str_ERACUN_SETTING_MOJ_ERACUN_WEB_ADDRESS), contentPost).Result Else httpResponseMessage = client.PostAsync(mod_service_Get_WEB_ADDRESS(var_eracun_WEB_ADDRESS_MOJ_E_RACUN_PRODUKCIJA, str_ERACUN_SETTING_MOJ_ERACUN_WEB_ADDRESS), contentPost).Result

            Dim contents = httpResponseMessage.Content.ReadAsStringAsync().Result

            ' Success is found by a plain substring search, not by parsing the JSON.
            If contents.Contains("ElectronicId") Then
                Return ""
            Else
                Dim tmp_I = contents.IndexOf("Messages")
                ' If "Messages" starts at index 100, the body must be at least 114 characters
                ' long, and the text returned starts at index 112. Shorter bodies, or bodies
                ' without "Messages", are returned whole.
                If tmp_I < 0 OrElse contents.Length < tmp_I + 14 Then Return contents
                Dim tmp_L = contents.IndexOf("""", tmp_I + 14)
                Dim tmp_ERROR_TEXT As String = contents.Substring(tmp_I + 12)
                Return tmp_ERROR_TEXT
            End If

        Catch ex As Exception
            Return ex.Message

        End Try

    End Function

    ''' <summary>
    ''' Builds the XML with mod_eracun_Get_XML_FISKALIZACIJA_2, sends its InnerXml, then writes the
    ''' ID or the error into the Fisk2_ fields of the same object and returns it. Every path sets
    ''' Fisk2_POSREDNIK to "MER".
    ''' </summary>
    Public Function ERacun_Send_MOJ_E_RACUN(inObj As cls_main_RACUN) As cls_main_RACUN
        Dim l_SOFTWARE_ID As String
        Try
            '------------------------------------------------------------------------------------------
            '   KREIRAJ XML-> ONO STO POSALJES NA E-RACUN
            '------------------------------------------------------------------------------------------
            Dim xml_racun As XmlDocument = mod_eracun_Get_XML_FISKALIZACIJA_2(inObj)


            If mod_eracun_XML.var_IS_DEVELOPMENT_MODE = True Then l_SOFTWARE_ID = var_eracun_SOFTWARE_ID_TEST Else l_SOFTWARE_ID = var_eracun_SOFTWARE_ID_PRODUKCIJA

            Dim values = New With {
                          .Username = varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Korisnicko_Ime,
                          .Password = varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka,
                          .CompanyId = varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB,
                          .SoftwareId = l_SOFTWARE_ID,
                          .File = xml_racun.InnerXml
}

            Dim http_Post_DATA = JsonConvert.SerializeObject(values)
            Dim client = var_eracun_MOJ_E_RACUN_HTTP_CLIENT
            Dim contentPost = New StringContent(http_Post_DATA, Encoding.UTF8, "application/json")
            Dim httpResponseMessage As HttpResponseMessage
            If mod_eracun_XML.var_IS_DEVELOPMENT_MODE = True Then httpResponseMessage = client.PostAsync(mod_service_Get_WEB_ADDRESS(var_eracun_WEB_ADDRESS_MOJ_E_RACUN_DEMO, str_ERACUN_SETTING_MOJ_ERACUN_WEB_ADDRESS), contentPost).Result Else httpResponseMessage = client.PostAsync(mod_service_Get_WEB_ADDRESS(var_eracun_WEB_ADDRESS_MOJ_E_RACUN_PRODUKCIJA, str_ERACUN_SETTING_MOJ_ERACUN_WEB_ADDRESS), contentPost).Result

            Dim contents As String = httpResponseMessage.Content.ReadAsStringAsync().Result

            ' Parsing comes before the success check, so a response body that is not JSON throws
            ' and is recorded by the catch block as a local error.
            Dim parsedResult = JObject.Parse(contents)

            If contents.Contains("ElectronicId") Then
                ' Only the ElectronicId value is kept, and the status, message and error fields
                ' are cleared so earlier results do not remain.
                inObj.Fisk2_ID = CStr(parsedResult.GetValue("ElectronicId"))
                inObj.Fisk2_STATUS = ""
                inObj.Fisk2_MESSAGE = ""
                inObj.Fisk2_POSREDNIK = "MER"
                inObj.Fisk2_ERROR = ""
                Return inObj
            Else
                inObj.Fisk2_ID = ""
                inObj.Fisk2_STATUS = ""
                inObj.Fisk2_MESSAGE = ""
                inObj.Fisk2_POSREDNIK = "MER"
                ' The whole response body is stored after the "SERVER ERROR! " prefix, which sets
                ' service rejections apart from the local failures marked "BLUEPOS ERROR! " below.
                inObj.Fisk2_ERROR = "SERVER ERROR! " & contents
                Return inObj
            End If

        Catch ex As Exception
            inObj.Fisk2_ID = ""
            inObj.Fisk2_STATUS = ""
            inObj.Fisk2_MESSAGE = ""
            inObj.Fisk2_POSREDNIK = "MER"
            inObj.Fisk2_ERROR = "BLUEPOS ERROR! " & ex.Message
            Return inObj
        End Try

    End Function

    ''' <summary>
    ''' Returns the message for the first check that fails, in the order written, or an empty string
    ''' when all pass. Only one problem is reported per call.
    ''' </summary>
    Public Function mod_eracun_Is_Racun_UGO_Valid_For_Eracun(in_racun As cls_main_RACUN) As String
        Dim l_Valid_text As String = ""
        Dim l_Artikli_Bez_KPD_EXISTS As Boolean = in_racun.Artikal_Bez_KPD_Sifre_EXISTS()

        If varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT = "" Then
            l_Valid_text = "Slanje ERačuna nije dozvoljeno! Nije definirana oznaka poslovnog procesa u postavkama ERačuna."
        ElseIf l_Artikli_Bez_KPD_EXISTS = True Then
            l_Valid_text = "Postoje artikli za koje nije definirana KPD šifra!"
        ElseIf in_racun.Racun_Tvrtka_Address_Name = "" Then
            l_Valid_text = str_eracun_MsgBox_Error_Tvrtka_Adresa
        ElseIf in_racun.Racun_Tvrtka_Address_Number = "" Then
            l_Valid_text = str_eracun_MsgBox_Error_Tvrtka_Adresa_Broj
        ElseIf in_racun.Racun_Tvrtka_Mjesto_PostanskiBroj = "" Then
            l_Valid_text = str_eracun_MsgBox_Error_Tvrtka_Postanski_Broj
        ElseIf in_racun.Racun_Tvrtka_OIB = "" Then
            l_Valid_text = str_eracun_MsgBox_Error_Tvrtka_OIB
        ElseIf varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Korisnicko_Ime = "" Then
            l_Valid_text = str_eracun_MsgBox_Error_Postavke_Korisnicko_Ime
        ElseIf varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka = "" Then
            l_Valid_text = str_eracun_MsgBox_Error_Postavke_Lozinka
        ElseIf varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Email = "" Then
            l_Valid_text = str_eracun_MsgBox_Error_Postavke_Email
        ElseIf varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN = "" Then
            l_Valid_text = str_eracun_MsgBox_Error_Postavke_Company_IBAN
        End If

        Return l_Valid_text
    End Function

End Module
