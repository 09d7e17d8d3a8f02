' Sends an XML e-invoice to a remote e-business web service and checks, before sending, that the
' invoice and the global configuration hold the required data. The send function wraps the XML
' with the configured username, password, company OIB and software ID in a JSON body and posts it
' through one shared HTTP client. Both functions signal success with an empty string and failure
' with a message text, so callers test for "" rather than for an exception.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.JsonConvert
Module mod_ERACUN_EPOSLOVANJE


    Public var_eracun_WEB_ADDRESS_EPOSLOVANJE_E_RACUN As String = "https://eracun.eposlovanje.hr/apis/v2/send"
    Public var_eracun_eposlovanje_SOFTWARE_ID As String = "BluePOS-001"
    ''' <summary>
    ''' One client instance is shared by every send call instead of being created per request.
    ''' </summary>
    Private ReadOnly var_eracun_eposlovanje_HTTP_CLIENT As New System.Net.Http.HttpClient


    ''' <summary>
    ''' Blocks on .Result for both the POST and the body read, so the caller's thread waits for the
    ''' whole round trip.
    ''' </summary>
    Public Function mod_e_racun_EPoslovanje_E_RACUN_SEND(in_XML_TEXT As String) As String

        Try

            Dim JSON As Object = New With
                    {
                    Key .Username = mod_CONFIGURATION.varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_Korisnicko_Ime,
                    Key .Password = mod_CONFIGURATION.varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_Lozinka,
                    Key .CompanyOIB = mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB,
                    Key .SoftwareId = var_eracun_eposlovanje_SOFTWARE_ID,
                    Key .Invoice = in_XML_TEXT
                    }

            ' The anonymous type's property names become the JSON field names, so renaming a Key
            ' changes what the service receives.
            Dim serializedParent = SerializeObject(JSON)
            Dim httpClient = var_eracun_eposlovanje_HTTP_CLIENT
            Dim content As Object = New System.Net.Http.StringContent(serializedParent, System.Text.Encoding.UTF8, "application/json")
            Dim response = httpClient.PostAsync(var_eracun_WEB_ADDRESS_EPOSLOVANJE_E_RACUN, content).Result
            Dim responseString As Object = response.Content.ReadAsStringAsync().Result


            ' Success is judged only by the text "ElectronicId" appearing anywhere in the body;
            ' the HTTP status code is not examined.
            If responseString.Contains("ElectronicId") Then
                Return ""
            Else

                Dim KeyIndexOf = responseString.IndexOf("Messages")
                ' Example: with "Messages" at index 5 and a body at least 19 characters long, the
                ' text from index 17 to the end is returned; otherwise the full response is
                ' returned.
                If KeyIndexOf < 0 OrElse responseString.Length < KeyIndexOf + 14 Then Return responseString
                Dim KeyIndexOfCloseed = responseString.IndexOf("""", (KeyIndexOf + 14))
                Dim errorString As String = responseString.Substring(KeyIndexOf + 12)
                Return errorString
            End If

        Catch ex As Exception
            ' Reports the inner exception when one exists, since task failures from .Result arrive
            ' wrapped.
            Return If(ex.InnerException, ex).ToString
        End Try

    End Function


    ''' <summary>
    ''' Returns the first failing check's message in the order listed, or "" when all pass; -1 marks
    ''' an unset postal code.
    ''' </summary>
    Public Function mod_e_racun_EPoslovanje_RACUN_UGO_VALID_FOR_ERACUN(in_racun As cls_main_RACUN) As String

        Dim str_Invoice_valid As String = ""

        If in_racun.Racun_Tvrtka_Address_Name = "" Then str_Invoice_valid = "Nije definirana adresa tvrtke!" : Return str_Invoice_valid
        If in_racun.Racun_Tvrtka_Address_Number = "" Then str_Invoice_valid = "Nije definiran broj adrese tvrtke!" : Return str_Invoice_valid
        If in_racun.Racun_Tvrtka_Mjesto_PostanskiBroj = -1 Then str_Invoice_valid = "Nije definiran poštanski broj tvrtke!" : Return str_Invoice_valid
        If in_racun.Racun_Tvrtka_OIB = "" Then str_Invoice_valid = "Nije definiran OIB tvrtke!" : Return str_Invoice_valid
        If in_racun.Racun_Tvrtka_Email = "" Then str_Invoice_valid = "Nije definiran Email tvrtke!" : Return str_Invoice_valid
        If in_racun.Racun_Tvrtka_Kontakt_Osoba = "" Then str_Invoice_valid = "Nije definirana kontakt osoba tvrtke!" : Return str_Invoice_valid


        ' These checks read global configuration, not the invoice, so they fail the same way for
        ' every invoice.
        If mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN = "" Then str_Invoice_valid = "Nije definiran IBAN broj u licenci korisnika!" : Return str_Invoice_valid
        If mod_CONFIGURATION.varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_Korisnicko_Ime = "" Then str_Invoice_valid = "Nije definirano korisničko ime u postavkama za slanje Eračuna!" : Return str_Invoice_valid
        If mod_CONFIGURATION.varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_Lozinka = "" Then str_Invoice_valid = "Nije definirana lozinka u postavkama za slanje Eračuna!" : Return str_Invoice_valid
        If mod_CONFIGURATION.varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_Email = "" Then str_Invoice_valid = "Nije definiran Email pošiljatelja u postavkama za slanje Eračuna!" : Return str_Invoice_valid
        Return str_Invoice_valid

    End Function


End Module
