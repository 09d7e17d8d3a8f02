' Produces the cryptographic pieces of a fiscalization exchange from one X509 certificate: an
' enveloped XML signature over an element chosen by ID, and a protective code made by RSA-SHA1
' signing a string of concatenated invoice fields and then MD5-hashing that signature into 32
' lowercase hex characters. The certificate class is built once around the certificate, whose
' private key must be castable to RSACryptoServiceProvider, and every signing step reads the key
' from it. A configuration flag switches the code to a fixed demo value. The class also checks the
' certificate subject for an identifier and counts hours to expiry, while a progress holder and an
' echo request builder complete the file.
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports System.Xml
Imports System.Security.Cryptography.X509Certificates
Imports System.IO
Imports System.Net.Security
Imports System.Text

Public Class cls_fis_CERTIFIKAT

    ' ----------------
    Public v_certificate As X509Certificate2
    Public v_private_key As String

    Public v_ERROR_Msg1 As String = ""

    ''' <summary>
    ''' One generator per object, read only by GetRandomHexSign.
    ''' </summary>
    Private RandomClass As New System.Random
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''




    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' KONSTRUKTOR OBJEKTA
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Sub New(inCertificate As X509Certificate2, inPrivateKey As String)
        ' Any failure here is swallowed, so a bad certificate still yields an object; later calls
        ' then fail inside their own Try blocks.
        Try
            v_certificate = inCertificate
            v_private_key = inPrivateKey
            ' The expiration string is parsed with CDate under the current culture; if parsing
            ' throws, v_Date_Expire keeps its default Date value.
            v_Date_Expire = CDate(v_certificate.GetExpirationDateString())
        Catch ex As Exception

        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' SIGN XML message
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' FINA TECHNICAL DESCRIPTION 1.2
    ' PODNOŠENJE ZAHTJEVA U DEMO SUSTAV
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function PotpisiXmlDokument(dokument As XmlDocument, inID As String) As XmlDocument

        Try
            ' The cast throws if the certificate has no private key of this type, and that error
            ' leaves through the catch below with the sign message prefixed.
            Dim providerCryptoServiceProvider As RSACryptoServiceProvider = CType(v_certificate.PrivateKey, RSACryptoServiceProvider)

            Dim xmlSigned As SignedXml = Nothing

            xmlSigned = New SignedXml(dokument)

            xmlSigned.SigningKey = providerCryptoServiceProvider

            ' Exclusive canonicalization of SignedInfo, matching the second transform on the
            ' reference.
            xmlSigned.SignedInfo.CanonicalizationMethod = "http://www.w3.org/2001/10/xml-exc-c14n#"

            Dim keyInfo As KeyInfo = New KeyInfo()
            Dim x509Data As KeyInfoX509Data = New KeyInfoX509Data()
            x509Data.AddCertificate(v_certificate)
            ' KeyInfo carries both the full certificate and its issuer name plus serial number, so
            ' the receiver can identify the signer either way.
            x509Data.AddIssuerSerial(v_certificate.Issuer, v_certificate.GetSerialNumberString())

            keyInfo.AddClause(x509Data)

            xmlSigned.KeyInfo = keyInfo

            ' The empty URI given here is replaced below, so the signature covers only the element
            ' whose Id attribute equals "NR" plus inID, e.g. inID "123" gives "#NR123".
            Dim reference As Reference = New Reference("")

            ' The enveloped transform strips the Signature element from the digest, which is
            ' required because the signature is appended inside the same document.
            reference.AddTransform(New XmlDsigEnvelopedSignatureTransform(False))
            reference.AddTransform(New XmlDsigExcC14NTransform(False))
            reference.Uri = "#NR" + inID

            xmlSigned.AddReference(reference)
            xmlSigned.ComputeSignature()

            Dim elSigned As XmlElement = xmlSigned.GetXml()
            ' The passed document is modified in place; the returned object is the same instance.
            dokument.DocumentElement.AppendChild(elSigned)

            Return dokument
        Catch exception As Exception

            Throw New System.Exception(mod_LANGUAGE.fisk_msg_Error_XML_Sign + " - " + exception.Message)

        End Try

    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' GET ZASTITNI KOD
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function Dohvati_ZASTITNI_KOD(v_oib As String, _
                                         v_vrijeme_racuna As Date, _
                                         BrojOznakaRacuna As String, _
                                         OznakaPoslovnogProstora As String, _
                                         OznakaNaplatnogUredaja As String, _
                                         UkupanIznosRacuna As Double) As String
        Try

            ' A False demo flag computes the real code; otherwise a constant is returned and the
            ' certificate is not touched.
            If (mod_CONFIGURATION.varConfig_LICENCE_WORK.var_ADD_DEMO) = False Then
                ' redovni rad
                Return Izracun_ZASTITNI_KOD(v_oib, v_vrijeme_racuna, BrojOznakaRacuna, OznakaPoslovnogProstora, OznakaNaplatnogUredaja, UkupanIznosRacuna)
            Else
                ' DEMO
                Return Izracun_ZASTITNI_KOD_DEMO()
            End If


        Catch ex As Exception
            Throw New System.Exception(mod_LANGUAGE.fisk_msg_Error_Get_ZKI + " - " + ex.Message)
        End Try

    End Function

    Private Function Izracun_ZASTITNI_KOD(v_oib As String, _
                                         v_vrijeme_racuna As Date, _
                                         BrojOznakaRacuna As String, _
                                         OznakaPoslovnogProstora As String, _
                                         OznakaNaplatnogUredaja As String, _
                                         UkupanIznosRacuna As Double) As String
        Try

            ' napravi string
            Dim tekst As String = ""
            ' Fields are joined with no separators, in this fixed order: identifier, time as
            ' day.month.year then 24-hour time, invoice number, premises mark, device mark,
            ' amount; changing the order or format changes the resulting code.
            tekst += v_oib
            tekst += v_vrijeme_racuna.ToString("dd.MM.yyyy HH:mm:ss")
            tekst += BrojOznakaRacuna
            tekst += OznakaPoslovnogProstora
            tekst += OznakaNaplatnogUredaja
            ' The amount's text form comes from the shared conversion routine, so its formatting
            ' rules decide part of the signed input.
            tekst += mod_FISKALIZACIJA.mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(UkupanIznosRacuna)

            ' 1. RSA-SHA1 potpis, 2. MD5 sažetak
            Dim bytesPotpisaniTekst As Byte() = PotpisiTekst(tekst)
            ' The signature bytes, not the text, are hashed, so the code depends on the private
            ' key as well as on the invoice data.
            Dim ZKI As String = ComputeHash(bytesPotpisaniTekst)

            Return ZKI
        Catch ex As Exception
            ' Any failure, including a thrown signing error, ends here as an empty string, so
            ' Dohvati_ZASTITNI_KOD does not rethrow it and callers must check for "".
            Return ""
        End Try

    End Function
    Private Function Izracun_ZASTITNI_KOD_DEMO() As String
        ' Fixed 32 characters, the same length as a computed MD5 hex code.
        Return "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
    End Function
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' SIGN THE TEXT
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function PotpisiTekst(tekst As String) As Byte()
        Try
            Dim vratiPotpisaniTekst As Byte() = Nothing
            Dim provider As RSACryptoServiceProvider = CType(v_certificate.PrivateKey, RSACryptoServiceProvider)

            ' The text is signed as UTF-8 bytes, so non-ASCII characters in any field affect the
            ' signature.
            Dim vrijednost As Byte() = System.Text.Encoding.UTF8.GetBytes(tekst)
            vratiPotpisaniTekst = provider.SignData(vrijednost, New SHA1CryptoServiceProvider())

            Return vratiPotpisaniTekst


        Catch ex As Exception
            Throw New System.Exception(mod_LANGUAGE.fisk_msg_Error_SignText + " - " + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Set only in the constructor from the certificate's expiry; Certificate_Hours_Left measures
    ''' against it.
    ''' </summary>
    Public v_Date_Expire As Date
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    ' Compute MD5 Hash
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function ComputeHash(objectAsBytes As Byte()) As String
        Try

            Dim mD5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            Dim hash As Byte() = mD5.ComputeHash(objectAsBytes)

            Dim sb As StringBuilder = New StringBuilder()

            For i As Integer = 0 To hash.Length - 1
                ' Each of the 16 MD5 bytes becomes two lowercase hex digits, e.g. byte 10 gives
                ' "0a", for 32 characters in total.
                sb.Append(hash(i).ToString("x2"))
            Next

            Return sb.ToString()

        Catch ex As Exception
            Throw New System.Exception(mod_LANGUAGE.fisk_msg_Error_ZKI_Conversion + " - " + ex.Message)
        End Try
    End Function

    Private Function GetRandomHexSign() As String
        ' Next(0, 17) returns 0 through 16; values 1 to 16 map to hex digits 0 to f in order, and
        ' 0 falls to Case Else.
        Dim tmp As Integer = RandomClass.Next(0, 17)
        Select Case tmp
            Case 1 : Return "0"
            Case 2 : Return "1"
            Case 3 : Return "2"
            Case 4 : Return "3"
            Case 5 : Return "4"
            Case 6 : Return "5"
            Case 7 : Return "6"
            Case 8 : Return "7"
            Case 9 : Return "8"
            Case 10 : Return "9"

            Case 11 : Return "a"
            Case 12 : Return "b"
            Case 13 : Return "c"
            Case 14 : Return "d"
            Case 15 : Return "e"
            Case 16 : Return "f"

            Case Else : Return "5"
        End Select
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Da li Certifikat Sadrži OIB
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function Is_Certificate_Contains_OIB(in_OIB As String) As Boolean
        Try

            ' A plain substring test on the subject text; an empty in_OIB always matches, while a
            ' null argument or missing certificate throws and ends as False.
            If v_certificate.Subject.Contains(in_OIB) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function




    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    ' Function za računati sati isteka certifikata
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function Certificate_Hours_Left() As Integer
        Try

            ' CInt rounds the total hours to the nearest integer; a past expiry gives a negative
            ' count, and any error, including overflow, gives 0.
            Return CInt(mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(Now, v_Date_Expire).TotalHours)

        Catch ex As Exception
            Return 0
        End Try
    End Function
End Class




''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
'
'
'  GLOBALNO OBJEKT ZA PROGRESS
'
'
''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
Public Class cls_fis_PROGRESS
    ''' <summary>
    ''' Public fields describing progress through a batch: current item label, position against a
    ''' maximum, an attached object and an error text.
    ''' </summary>
    Public Curent_Item As String
    Public Counter_Curent As Integer

    Public Counter_MAX As Integer
    Public ObjSend As Object

    Public ErrorText As String

    Public Sub New()

    End Sub
    ''' <summary>
    ''' Copies each field so the new object no longer follows later changes to the source's
    ''' counters; ObjSend is copied as a reference, not cloned.
    ''' </summary>
    Public Sub New(inObj As cls_fis_PROGRESS)
        Me.Curent_Item = inObj.Curent_Item
        Me.Counter_Curent = inObj.Counter_Curent
        Me.Counter_MAX = inObj.Counter_MAX
        Me.ObjSend = inObj.ObjSend
        Me.ErrorText = inObj.ErrorText
    End Sub
End Class


Public Class cls_fis_ECHO
    Public EchoMessage As String
    Public XML_zahtjev As XmlDocument
    Public XML_zahtjev_potpisani As XmlDocument


    Public XML_zahtjev_with_SOAP As XmlDocument
    Public XML_result As XmlDocument


    Public Function GetXML() As XmlDocument
        Try

            Dim XML As New XmlDocument
            Dim v_xml_text As String = ""
            ' Builds the echo request under the types namespace with a schema location hint, then
            ' parses it to confirm the text is well-formed.
            v_xml_text += "<tns:EchoRequest xmlns:tns=""http://www.apis-it.hr/fin/2012/types/f73"" "
            v_xml_text += "xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" "
            v_xml_text += "xsi:schemaLocation=""http://www.apis-it.hr/fin/2012/types/f73 FiskalizacijaSchema.xsd""> "
            ' EchoMessage is inserted unescaped, so characters such as < or & in it are read as
            ' markup and can make LoadXml fail.
            v_xml_text += EchoMessage
            v_xml_text += "</tns:EchoRequest>"
            XML.LoadXml(v_xml_text)

            Return XML

        Catch ex As Exception
            ' Parse errors are rethrown with the XML error message prefixed.
            Throw New System.Exception(mod_LANGUAGE.fisk_msg_Error_XML + " - " + ex.Message)
        End Try
    End Function
End Class
