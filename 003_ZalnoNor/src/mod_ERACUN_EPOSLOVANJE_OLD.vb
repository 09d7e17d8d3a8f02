Imports ZalnoNor.mod_CONSTANTS_EXT_SUSTAVI
Imports Newtonsoft.Json
Imports System
Imports System.Net.Http ''.NET


Module mod_ERACUN_EPOSLOVANJE_OLD
    Public var_eracun_WEB_ADDRESS_EPOSLOVANJE_E_RACUN As String = "https://eracun.eposlovanje.hr/apis/v2/send"
    Public var_eracun_eposlovanje_SOFTWARE_ID As String = "YOUR_SOFTWARE_ID"
    ''' <summary>
    ''' Serialises the credentials, company OIB, software id and XML into JSON and POSTs it,
    ''' blocking on the response. It returns an empty string on success and otherwise text from the
    ''' server or the exception.
    ''' </summary>
    Public Function mod_e_racun_EPoslovanje_E_RACUN_SEND(in_XML_TEXT As String) As String

        Try

            ' JSON property names come straight from these anonymous member names, so renaming a
            ' member changes the request the server receives.
            Dim add_new As Object = New With {.Username = varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_Korisnicko_Ime, .Password = varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_Lozinka, .CompanyId = varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB, .SoftwareId = var_eracun_eposlovanje_SOFTWARE_ID, .File = in_XML_TEXT}
            Dim json As String = ""
            json = JsonConvert.SerializeObject(add_new)

            Using http_clinet_send As New System.Net.Http.HttpClient ''.NET
                Dim content As Object
                content = New StringContent(json, Text.Encoding.UTF8, "application/json")


                ' .Result blocks the calling thread; failures are wrapped in an
                ' AggregateException, which is why the catch prefers the InnerException.
                Using tsk3_result As HttpResponseMessage = http_clinet_send.PostAsync(
                                var_eracun_WEB_ADDRESS_EPOSLOVANJE_E_RACUN, content).Result()

                    Dim mList As Object = tsk3_result.Content.ReadAsStringAsync().Result
                    ' Success is judged only by "ElectronicId" appearing anywhere in the body,
                    ' whatever the HTTP status code.
                    If mList.Contains("ElectronicId") Then
                        Return "" 'OK
                    End If


                    Dim posStart As Object = mList.IndexOf("Messages")
                    ' If "Messages" is absent or too close to the end, the whole body is returned;
                    ' if it starts at index 2, the text from index 14 to the end is returned.
                    If posStart < 0 OrElse mList.Length < posStart + 14 Then Return mList
                    Dim endPos As Object = mList.IndexOf("""", posStart + 14)
                    Dim Returned_mList As String = mList.Substring(posStart + 12)
                    Return Returned_mList
                End Using
            End Using
        Catch ex As Exception
            ' Exceptions are returned as text rather than thrown, so callers see them in the same
            ' way as server error messages.
            If ex.InnerException Is Nothing Then
                Return ex.ToString
            End If
            Return ex.InnerException.ToString
        End Try
    End Function
    ''' <summary>
    ''' Runs the checks in a fixed order and returns only the first failing message; an empty string
    ''' means every check passed.
    ''' </summary>
    Public Function mod_e_racun_EPoslovanje_RACUN_UGO_VALID_FOR_ERACUN(in_racun As cls_main_RACUN) As String

        Dim lastResult As String = ""
        Dim Has_BadKPD_CODE As Boolean = False

        Has_BadKPD_CODE = in_racun.Artikal_Bez_KPD_Sifre_EXISTS()

        If varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT = "" Then
            lastResult = "Slanje ERačuna nije dozvoljeno! Nije definirana oznaka poslovnog procesa u postavkama ERačuna."
            Return lastResult
        End If

        If Has_BadKPD_CODE = True Then
            lastResult = "Postoje artikli za koje nije definirana KPD šifra!"
            Return lastResult
        End If

        If in_racun.Racun_Tvrtka_Address_Name = "" Then
            lastResult = "Nije definirana adresa tvrtke!"
            Return lastResult
        End If

        If in_racun.Racun_Tvrtka_Address_Number = "" Then
            lastResult = "Nije definiran broj adrese tvrtke!"
            Return lastResult
        End If
        If in_racun.Racun_Tvrtka_Mjesto_PostanskiBroj = "" Then
            lastResult = "Nije definiran poštanski broj tvrtke!"
            Return lastResult
        End If
        If in_racun.Racun_Tvrtka_OIB = "" Then
            lastResult = "Nije definiran OIB tvrtke!"
            Return lastResult
        End If
        If varConfig_LICENCE_WORK.str_CONFIG_CompanyIBAN = "" Then
            lastResult = "Nije definiran IBAN broj u licenci korisnika!"
            Return lastResult
        End If

        If varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY = "" Then
            lastResult = "Nije definiran API Key u postavkama za slanje Eračuna!"
            Return lastResult
        End If

        ' Reaching this line means no check failed, so the empty string is returned.
        Return lastResult
    End Function
End Module
