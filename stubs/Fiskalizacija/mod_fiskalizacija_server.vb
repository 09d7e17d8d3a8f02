'=================================================================================================
' STAND-IN FOR THE TAX ADMINISTRATION'S FISCALIZATION SERVICE (CIS, "FiskalizacijaService"), the
' web service that 003_ZalnoNor's frm_Pub_WAIT_FISKALIZACIJA_RACUNI signs its bills and tips with
' (it can't be had here). An HTTP server on 127.0.0.1 taking what the program sends: a SOAP 1.1
' envelope POSTed as text/xml, its body holding one of
'   tns:EchoRequest      unsigned text          -> tns:EchoResponse with the same text
'   tns:RacunZahtjev     signed bill            -> tns:RacunOdgovor: Zaglavlje (IdPoruke, DatumVrijeme)
'                                                  and a new tns:Jir (a new GUID)
'   tns:NapojnicaZahtjev signed tip on a bill   -> tns:NapojnicaOdgovor: Zaglavlje (IdPoruke, DatumVrijeme)
' (tns = http://www.apis-it.hr/fin/2012/types/f73). A bill or tip is checked before it is answered:
' the enveloped XML signature against the certificate its KeyInfo carries (SignedXml), the elements
' the request must hold, the Oib (11 digits) and the ZastKod (32 hex digits). A failed check is
' answered with HTTP 500 and tns:Greske/tns:Greska (tns:SifraGreske, tns:PorukaGreske) in the answer.
' The program reads the answer's elements by their prefixed names (tns:DatumVrijeme, tns:Jir, ...).
' Start: Fiskalizacija.exe <port> [logFile] [-stdin]   (-stdin: stop when standard input closes, as tests start it)
'   The program reaches it when its fiscal setting v_HostName is http://127.0.0.1:<port>/FiskalizacijaService.
'   Every request is one line of the log: kind, bill number, Oib, amount, then the JIR given or the error.
'=================================================================================================
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports System.Threading

Public Module mod_fiskalizacija_server

    Private Const NS_TNS As String = "http://www.apis-it.hr/fin/2012/types/f73"
    Private Const NS_SOAP As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const NS_DSIG As String = "http://www.w3.org/2000/09/xmldsig#"

    Private var_LogFile As String
    Private ReadOnly var_LogLock As New Object

    ' Elements every bill request must hold (paths below tns:Racun); a tip request also the tip's.
    Private ReadOnly RACUN_REQUIRED As String() = {"Oib", "USustPdv", "DatVrijeme", "OznSlijed", "BrRac/BrOznRac", "BrRac/OznPosPr",
                                                  "BrRac/OznNapUr", "IznosUkupno", "NacinPlac", "OibOper", "ZastKod", "NakDost"}
    Private ReadOnly NAPOJNICA_REQUIRED As String() = {"Napojnica/iznosNapojnice", "Napojnica/nacinPlacanjaNapojnice"}

    Function Main(ByVal args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("Usage: Fiskalizacija.exe <port> [logFile] [-stdin]")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        If args.Length > 1 AndAlso args(1) <> "-stdin" Then var_LogFile = Path.GetFullPath(args(1))
        If args.Contains("-stdin") Then
            Dim watcher As New Thread(Sub()
                                          Console.In.ReadToEnd()
                                          Environment.Exit(0)
                                      End Sub)
            watcher.IsBackground = True
            watcher.Start()
        End If

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port.ToString & "/")
        listener.Start()
        Console.WriteLine("Fiscalization service stand-in listening on http://127.0.0.1:" & port.ToString & "/FiskalizacijaService")

        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim worker As New Thread(Sub() Handle_Request(ctx))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

    Private Sub Handle_Request(ByVal ctx As HttpListenerContext)
        Dim status As Integer = 200
        Dim answer As String
        Try
            If ctx.Request.HttpMethod <> "POST" Then
                status = 405
                answer = Fault("Only POST is served.")
                Write_Log("? " & ctx.Request.HttpMethod & " " & ctx.Request.RawUrl & " -> 405")
            Else
                Dim body As String
                Using sr As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                    body = sr.ReadToEnd()
                End Using
                Dim result = Process_Request(body)
                status = result.Item1
                answer = result.Item2
            End If
        Catch ex As Exception
            status = 500
            answer = Fault(ex.Message)
            Write_Log("? ERROR " & ex.Message)
        End Try
        Try
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(answer)
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.OutputStream.Close()
        Catch ex As Exception
            Write_Log("? ERROR answering: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Gives the HTTP status and the answer's text for one SOAP request.</summary>
    Private Function Process_Request(ByVal body As String) As Tuple(Of Integer, String)
        Dim doc As New XmlDocument()
        doc.PreserveWhitespace = True
        doc.XmlResolver = Nothing
        Try
            doc.LoadXml(body)
        Catch ex As XmlException
            Write_Log("? ERROR not XML: " & ex.Message)
            Return Tuple.Create(500, Fault("The request is not XML: " & ex.Message))
        End Try

        Dim request As XmlElement = Nothing
        Dim soapBody = doc.GetElementsByTagName("Body", NS_SOAP)
        If soapBody.Count > 0 Then
            request = soapBody(0).ChildNodes.OfType(Of XmlElement)().FirstOrDefault()
        End If
        If request Is Nothing OrElse request.NamespaceURI <> NS_TNS Then
            Write_Log("? ERROR no request in a SOAP body")
            Return Tuple.Create(500, Fault("No fiscalization request in a SOAP body."))
        End If

        Select Case request.LocalName
            Case "EchoRequest"
                Dim text As String = request.InnerText.Trim()
                Write_Log("ECHO " & text)
                Return Tuple.Create(200, Envelope("<tns:EchoResponse xmlns:tns=""" & NS_TNS & """>" & SecurityElement_Escape(text) & "</tns:EchoResponse>"))
            Case "RacunZahtjev"
                Return Answer_Racun(doc, request, False)
            Case "NapojnicaZahtjev"
                Return Answer_Racun(doc, request, True)
            Case Else
                Write_Log("? ERROR unknown request " & request.LocalName)
                Return Tuple.Create(500, Fault("Unknown request " & request.LocalName & "."))
        End Select
    End Function

    ''' <summary>A bill (or a tip on a bill): checks it, then a JIR (bill) or the receipt of the tip.</summary>
    Private Function Answer_Racun(ByVal doc As XmlDocument, ByVal request As XmlElement, ByVal isNapojnica As Boolean) As Tuple(Of Integer, String)
        Dim kind As String = If(isNapojnica, "NAPOJNICA", "RACUN")
        Dim odgovor As String = If(isNapojnica, "NapojnicaOdgovor", "RacunOdgovor")
        Dim idPoruke As String = Child_Text(request, "Zaglavlje/IdPoruke")
        Dim racun As XmlElement = Child(request, "Racun")
        Dim brRac As String = Child_Text(racun, "BrRac/BrOznRac") & "/" & Child_Text(racun, "BrRac/OznPosPr") & "/" & Child_Text(racun, "BrRac/OznNapUr")
        Dim oib As String = Child_Text(racun, "Oib")
        Dim iznos As String = Child_Text(racun, "IznosUkupno")
        If isNapojnica Then iznos = Child_Text(racun, "Napojnica/iznosNapojnice")
        Dim line As String = kind & " " & brRac & " oib=" & oib & " iznos=" & iznos & " -> "

        Dim sifra As String = ""
        Dim poruka As String = ""
        Check_Request(doc, request, racun, isNapojnica, sifra, poruka)

        Dim zaglavlje As String = "<tns:Zaglavlje><tns:IdPoruke>" & SecurityElement_Escape(idPoruke) & "</tns:IdPoruke>" &
                                  "<tns:DatumVrijeme>" & Now.ToString("dd.MM.yyyy'T'HH:mm:ss", CultureInfo.InvariantCulture) & "</tns:DatumVrijeme></tns:Zaglavlje>"
        If sifra <> "" Then
            Write_Log(line & "ERROR " & sifra & " " & poruka)
            Return Tuple.Create(500, Envelope("<tns:" & odgovor & " xmlns:tns=""" & NS_TNS & """>" & zaglavlje &
                                              "<tns:Greske><tns:Greska><tns:SifraGreske>" & sifra & "</tns:SifraGreske><tns:PorukaGreske>" &
                                              SecurityElement_Escape(poruka) & "</tns:PorukaGreske></tns:Greska></tns:Greske></tns:" & odgovor & ">"))
        End If

        If isNapojnica Then
            Write_Log(line & "OK")
            Return Tuple.Create(200, Envelope("<tns:" & odgovor & " xmlns:tns=""" & NS_TNS & """>" & zaglavlje & "</tns:" & odgovor & ">"))
        End If
        Dim jir As String = Guid.NewGuid().ToString()
        Write_Log(line & "JIR " & jir)
        Return Tuple.Create(200, Envelope("<tns:" & odgovor & " xmlns:tns=""" & NS_TNS & """>" & zaglavlje & "<tns:Jir>" & jir & "</tns:Jir></tns:" & odgovor & ">"))
    End Function

    ''' <summary>Sets sifra/poruka to the first failed check: signature, required elements, Oib, ZastKod.</summary>
    Private Sub Check_Request(ByVal doc As XmlDocument, ByVal request As XmlElement, ByVal racun As XmlElement, ByVal isNapojnica As Boolean,
                              ByRef sifra As String, ByRef poruka As String)
        Dim signatureError As String = Check_Signature(doc, request)
        If signatureError <> "" Then
            sifra = "s004" : poruka = "Neispravan digitalni potpis: " & signatureError
            Return
        End If

        Dim missing As New List(Of String)
        For Each p In {"Zaglavlje/IdPoruke", "Zaglavlje/DatumVrijeme"}
            If Child(request, p) Is Nothing Then missing.Add(p)
        Next
        If racun Is Nothing Then
            missing.Add("Racun")
        Else
            For Each p In RACUN_REQUIRED.Concat(If(isNapojnica, NAPOJNICA_REQUIRED, New String() {}))
                If Child(racun, p) Is Nothing OrElse (Child_Text(racun, p) = "" AndAlso p <> "ZastKod") Then missing.Add("Racun/" & p)
            Next
        End If
        If missing.Count > 0 Then
            sifra = "s001" : poruka = "Nedostaje obavezni element: " & String.Join(", ", missing)
            Return
        End If

        Dim oib As String = Child_Text(racun, "Oib")
        If Not Text.RegularExpressions.Regex.IsMatch(oib, "^[0-9]{11}$") Then
            sifra = "s002" : poruka = "Neispravan OIB obveznika: '" & oib & "' (11 znamenki)."
            Return
        End If
        Dim zki As String = Child_Text(racun, "ZastKod")
        If Not Text.RegularExpressions.Regex.IsMatch(zki, "^[0-9a-fA-F]{32}$") Then
            sifra = "s003" : poruka = "Neispravan zaštitni kod izdavatelja: '" & zki & "' (32 heksadecimalne znamenke)."
            Return
        End If
    End Sub

    ''' <summary>"" when the request holds an XML signature that the certificate in its KeyInfo verifies.</summary>
    Private Function Check_Signature(ByVal doc As XmlDocument, ByVal request As XmlElement) As String
        Try
            Dim signature As XmlElement = request.GetElementsByTagName("Signature", NS_DSIG).OfType(Of XmlElement)().FirstOrDefault()
            If signature Is Nothing Then Return "nema potpisa"
            Dim signed As New SignedXml(doc)
            signed.LoadXml(signature)
            Dim cert As X509Certificate2 = Nothing
            For Each clause In signed.KeyInfo
                Dim x509 = TryCast(clause, KeyInfoX509Data)
                If x509 IsNot Nothing AndAlso x509.Certificates IsNot Nothing AndAlso x509.Certificates.Count > 0 Then
                    cert = DirectCast(x509.Certificates(0), X509Certificate2)
                    Exit For
                End If
            Next
            If cert Is Nothing Then Return "nema certifikata u KeyInfo"
            ' The reference must be the request itself (its Id), not some other part of the message.
            Dim refUri As String = DirectCast(signed.SignedInfo.References(0), Reference).Uri
            If refUri <> "#" & request.GetAttribute("Id") Then Return "potpis ne pokriva zahtjev (" & refUri & ")"
            If Not signed.CheckSignature(cert, True) Then Return "potpis ne odgovara sadržaju"
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Function Child(ByVal parent As XmlElement, ByVal path As String) As XmlElement
        Dim cur As XmlElement = parent
        For Each name In path.Split("/"c)
            If cur Is Nothing Then Return Nothing
            cur = cur.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = name AndAlso e.NamespaceURI = NS_TNS)
        Next
        Return cur
    End Function

    Private Function Child_Text(ByVal parent As XmlElement, ByVal path As String) As String
        Dim e = Child(parent, path)
        Return If(e Is Nothing, "", e.InnerText.Trim())
    End Function

    Private Function Envelope(ByVal inner As String) As String
        Return "<?xml version=""1.0"" encoding=""UTF-8""?><soap:Envelope xmlns:soap=""" & NS_SOAP & """><soap:Body>" & inner & "</soap:Body></soap:Envelope>"
    End Function

    Private Function Fault(ByVal text As String) As String
        Return Envelope("<soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & SecurityElement_Escape(text) & "</faultstring></soap:Fault>")
    End Function

    Private Function SecurityElement_Escape(ByVal text As String) As String
        Return System.Security.SecurityElement.Escape(text)
    End Function

    Private Sub Write_Log(ByVal line As String)
        Console.WriteLine(line)
        If var_LogFile Is Nothing Then Return
        SyncLock var_LogLock
            File.AppendAllText(var_LogFile, line & Environment.NewLine, New UTF8Encoding(False))
        End SyncLock
    End Sub

End Module
