'=================================================================================================
' STAND-IN FOR THE E-INVOICE INTERMEDIARIES that 003_ZalnoNor sends and receives e-invoices (UBL 2.1)
' through (they can't be had here): ePoslovanje (REST v2, mod_eracun_eposlovanje_1) and moj-eRacun
' (mod_ERACUN_MOJ_E_RACUN). HTTP on 127.0.0.1 with the routes the program calls:
'  ePoslovanje, header Authorization = the API key of settings.txt:
'   GET  /api/v2/ping                          {"status":"OK","message":...}
'   GET  /api/v2/document/incoming?insertedFrom=&insertedTo=   JSON array of the incoming invoices
'   GET  /api/v2/document/outgoing?insertedFrom=&insertedTo=   JSON array of the invoices sent here
'        (each: id, insertedOn, modifiedOn, documentId, documentType, issuedOn, amount, currency,
'         supplierPartyName, supplierPartyVATId, customerPartyName, customerPartyVATId, status)
'   GET  /api/v2/document/status/<id>          the same fields and statusHistory[]
'   GET  /api/v2/document/get/<id>             {"document":"<UBL>"}
'   POST /api/v2/document/send                 {"softwareId","document":"<UBL>"} -> {id, insertedOn, message}
'   a wrong key: 401 {"status":"ERROR","message":...}; a document that is no UBL Invoice with an
'   ID: 400 {"status":"ERROR","message":...}; an unknown id: 404
'  moj-eRacun:
'   POST /apis/v2/send  {Username, Password, CompanyId, SoftwareId, File} -> {"ElectronicId":n,...};
'   user / password against settings.txt, CompanyId given, File a UBL Invoice with an ID; else 400
'   {"<Field>":{"Value":...,"Messages":[...]}}
' Invoices sent are stored in the data folder as outgoing/<id>.xml (the document) and
' outgoing/<id>.json (provider, times, status history); incoming invoices are the UBL files
' incoming/<id>.xml placed in the data folder (inserted on the file's time).
'   settings.txt: API_KEY=<ePoslovanje key>, MER_USERNAME=, MER_PASSWORD=
' Start: ERacun.exe <port> <dataFolder> [logFile]   (every request is one line in the log)
'=================================================================================================
Imports System.Net
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Module mod_eracun_server

    Private var_DataFolder As String
    Private var_LogFile As String
    Private ReadOnly var_Lock As New Object
    Private ReadOnly INV As CultureInfo = CultureInfo.InvariantCulture
    Private Const DATE_FORMAT As String = "yyyy-MM-ddTHH:mm:ss"

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("Usage: ERacun.exe <port> <dataFolder> [logFile]")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        var_DataFolder = Path.GetFullPath(args(1))
        If args.Length > 2 Then var_LogFile = Path.GetFullPath(args(2))
        Directory.CreateDirectory(Path.Combine(var_DataFolder, "outgoing"))
        Directory.CreateDirectory(Path.Combine(var_DataFolder, "incoming"))

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("e-invoice intermediaries stand-in listening on 127.0.0.1:" & port & ", data " & var_DataFolder)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim worker As New Thread(Sub() Handle(ctx)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

    Private Sub Handle(ByVal ctx As HttpListenerContext)
        Dim status As Integer = 200
        Dim answer As String = ""
        Dim body As String = ""
        Dim route As String = ctx.Request.Url.AbsolutePath.TrimEnd("/"c)
        Dim method As String = ctx.Request.HttpMethod
        Try
            Using r As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                body = r.ReadToEnd()
            End Using
            SyncLock var_Lock
                Dim settings = Read_Settings()
                If route.StartsWith("/api/v2/") Then
                    Dim key As String = If(ctx.Request.Headers("Authorization"), "")
                    If key = "" OrElse key <> Value(settings, "API_KEY") Then
                        status = 401 : answer = EPos_Error("Neispravan API ključ (Authorization).")
                    Else
                        answer = EPoslovanje(method, route.Substring(8), ctx.Request.QueryString, body, status)
                    End If
                ElseIf method = "POST" AndAlso route = "/apis/v2/send" Then
                    answer = MojERacun_Send(body, settings, status)
                Else
                    status = 404 : answer = EPos_Error("Unknown route " & method & " " & route)
                End If
            End SyncLock
        Catch ex As Exception
            status = 500 : answer = EPos_Error(ex.Message)
        End Try
        Dim shown As String = body.Replace(vbCr, "").Replace(vbLf, "")
        If shown.Length > 300 Then shown = shown.Substring(0, 300) & "..."
        Dim shownAnswer As String = If(answer.Length > 300, answer.Substring(0, 300) & "...", answer)
        Log(method & " " & ctx.Request.Url.PathAndQuery & " auth=" & ctx.Request.Headers("Authorization") & " " & shown & " -> " & status & " " & shownAnswer)
        Try
            Dim data As Byte() = Encoding.UTF8.GetBytes(answer)
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "application/json; charset=utf-8"
            ctx.Response.ContentLength64 = data.Length
            ctx.Response.OutputStream.Write(data, 0, data.Length)
            ctx.Response.Close()
        Catch
        End Try
    End Sub

    '=============================================================================================
    ' ePoslovanje
    '=============================================================================================
    Private Function EPoslovanje(ByVal method As String, ByVal route As String, ByVal query As Specialized.NameValueCollection, ByVal body As String, ByRef status As Integer) As String
        If method = "GET" AndAlso route = "ping" Then
            Return New JObject From {{"status", "OK"}, {"message", "ePoslovanje " & Now.ToString(DATE_FORMAT, INV)}}.ToString(Formatting.None)
        ElseIf method = "GET" AndAlso (route = "document/incoming" OrElse route = "document/outgoing") Then
            Dim fromDate, toDate As DateTime
            If Not DateTime.TryParseExact(query("insertedFrom"), DATE_FORMAT, INV, DateTimeStyles.None, fromDate) OrElse
               Not DateTime.TryParseExact(query("insertedTo"), DATE_FORMAT, INV, DateTimeStyles.None, toDate) Then
                status = 400 : Return EPos_Error("insertedFrom / insertedTo: " & DATE_FORMAT)
            End If
            Dim arr As New JArray
            For Each d In If(route = "document/incoming", Incoming(), Outgoing("E-POSLOVANJE"))
                Dim inserted As DateTime = DateTime.ParseExact(CStr(d("insertedOn")), DATE_FORMAT, INV)
                d.Remove("file") : d.Remove("provider") : d.Remove("statusHistory")
                If inserted >= fromDate AndAlso inserted <= toDate Then arr.Add(d)
            Next
            Return arr.ToString(Formatting.None)
        ElseIf method = "GET" AndAlso (route.StartsWith("document/status/") OrElse route.StartsWith("document/get/")) Then
            Dim id As String = route.Substring(route.LastIndexOf("/"c) + 1)
            Dim doc As JObject = Incoming().Concat(Outgoing(Nothing)).FirstOrDefault(Function(d) CStr(d("id")) = id)
            If doc Is Nothing Then
                status = 404 : Return EPos_Error("Dokument " & id & " ne postoji.")
            End If
            If route.StartsWith("document/get/") Then
                Return New JObject From {{"document", File.ReadAllText(CStr(doc("file")), Encoding.UTF8)}}.ToString(Formatting.None)
            End If
            doc.Remove("file") : doc.Remove("provider")
            If doc("statusHistory") Is Nothing Then doc("statusHistory") = New JArray(New JObject From {{"createdOn", doc("insertedOn")}, {"status", doc("status")}, {"statusText", Status_Text(CStr(doc("status")))}, {"note", ""}, {"partialPaymentAmount", ""}})
            Return doc.ToString(Formatting.None)
        ElseIf method = "POST" AndAlso route = "document/send" Then
            Dim req As JObject
            Try
                req = JObject.Parse(body)
            Catch ex As Exception
                status = 400 : Return EPos_Error("Neispravan JSON: " & ex.Message)
            End Try
            Dim err As String = Nothing
            Dim fields As JObject = Read_Ubl(CStr(req("document")), err)
            If fields Is Nothing Then
                status = 400 : Return EPos_Error(err)
            End If
            Dim stored As JObject = Store("E-POSLOVANJE", CStr(req("softwareId")), CStr(req("document")), fields)
            Return New JObject From {{"id", CInt(stored("id"))}, {"insertedOn", stored("insertedOn")}, {"message", "Dokument " & CStr(fields("documentId")) & " zaprimljen."}}.ToString(Formatting.None)
        End If
        status = 404
        Return EPos_Error("Unknown route " & method & " /api/v2/" & route)
    End Function

    Private Function EPos_Error(ByVal message As String) As String
        Return New JObject From {{"status", "ERROR"}, {"message", message}}.ToString(Formatting.None)
    End Function

    '=============================================================================================
    ' moj-eRacun
    '=============================================================================================
    Private Function MojERacun_Send(ByVal body As String, ByVal settings As Dictionary(Of String, String), ByRef status As Integer) As String
        Dim req As JObject
        Try
            req = JObject.Parse(body)
        Catch ex As Exception
            status = 400 : Return Mer_Error("Request", Nothing, "Neispravan JSON: " & ex.Message)
        End Try
        If CStr(req("Username")) <> Value(settings, "MER_USERNAME") OrElse CStr(req("Password")) <> Value(settings, "MER_PASSWORD") OrElse CStr(req("Username")) = "" Then
            status = 400 : Return Mer_Error("Username", CStr(req("Username")), "Neispravno korisničko ime ili lozinka.")
        End If
        If String.IsNullOrEmpty(CStr(req("CompanyId"))) Then
            status = 400 : Return Mer_Error("CompanyId", "", "CompanyId je obavezan.")
        End If
        Dim err As String = Nothing
        Dim fields As JObject = Read_Ubl(CStr(req("File")), err)
        If fields Is Nothing Then
            status = 400 : Return Mer_Error("File", Nothing, err)
        End If
        Dim stored As JObject = Store("MER", CStr(req("SoftwareId")), CStr(req("File")), fields)
        Return New JObject From {
            {"ElectronicId", CInt(stored("id"))}, {"DocumentNr", fields("documentId")}, {"DocumentTypeId", 1},
            {"DocumentTypeName", "Račun"}, {"StatusId", 30}, {"StatusName", "Poslan"},
            {"RecipientBusinessNumber", fields("customerPartyVATId")}, {"RecipientBusinessUnit", ""},
            {"RecipientBusinessName", fields("customerPartyName")}, {"Created", stored("insertedOn")},
            {"Sent", stored("insertedOn")}, {"Modified", stored("insertedOn")}, {"Delivered", Nothing}}.ToString(Formatting.None)
    End Function

    Private Function Mer_Error(ByVal field As String, ByVal value As String, ByVal message As String) As String
        Return New JObject From {{field, New JObject From {{"Value", value}, {"Messages", New JArray(message)}}}}.ToString(Formatting.None)
    End Function

    '=============================================================================================
    ' Stored documents
    '=============================================================================================
    ''' <summary>Stores a sent invoice under the next free id: received (1), then validated and waiting for delivery (2).</summary>
    Private Function Store(ByVal provider As String, ByVal softwareId As String, ByVal xml As String, ByVal fields As JObject) As JObject
        Dim ids = Incoming().Concat(Outgoing(Nothing)).Select(Function(d) CInt(d("id")))
        Dim id As Integer = If(ids.Any(), Math.Max(ids.Max(), 1000), 1000) + 1
        Dim now As String = DateTime.Now.ToString(DATE_FORMAT, INV)
        Dim meta As JObject = CType(fields.DeepClone(), JObject)
        meta("id") = id
        meta("insertedOn") = now
        meta("modifiedOn") = now
        ' Every sent invoice is stored at status 2, and nothing here ever moves it on or delivers
        ' it to the customer, so it stays waiting for delivery. A real intermediary forwards the
        ' invoice and advances its status.
        meta("status") = "2"
        meta("provider") = provider
        meta("softwareId") = If(softwareId, "")
        meta("statusHistory") = New JArray(
            New JObject From {{"createdOn", now}, {"status", "1"}, {"statusText", Status_Text("1")}, {"note", ""}, {"partialPaymentAmount", ""}},
            New JObject From {{"createdOn", now}, {"status", "2"}, {"statusText", Status_Text("2")}, {"note", "UBL dokument ispravan."}, {"partialPaymentAmount", ""}})
        File.WriteAllText(Path.Combine(var_DataFolder, "outgoing", id & ".xml"), xml, New UTF8Encoding(False))
        File.WriteAllText(Path.Combine(var_DataFolder, "outgoing", id & ".json"), meta.ToString())
        Return meta
    End Function

    Private Function Outgoing(ByVal provider As String) As List(Of JObject)
        Dim ret As New List(Of JObject)
        For Each f In Directory.GetFiles(Path.Combine(var_DataFolder, "outgoing"), "*.json")
            Dim d As JObject
            Using r As New JsonTextReader(New StringReader(File.ReadAllText(f))) With {.DateParseHandling = DateParseHandling.None}
                d = JObject.Load(r)
            End Using
            If provider IsNot Nothing AndAlso CStr(d("provider")) <> provider Then Continue For
            d("file") = Path.ChangeExtension(f, ".xml")
            d.Remove("softwareId")
            ret.Add(d)
        Next
        Return ret.OrderBy(Function(d) CInt(d("id"))).ToList()
    End Function

    ''' <summary>The incoming invoices: incoming/<id>.xml, inserted at the file's time, delivered (4).</summary>
    Private Function Incoming() As List(Of JObject)
        Dim ret As New List(Of JObject)
        For Each f In Directory.GetFiles(Path.Combine(var_DataFolder, "incoming"), "*.xml")
            Dim id As Integer
            If Not Integer.TryParse(Path.GetFileNameWithoutExtension(f), id) Then Continue For
            Dim err As String = Nothing
            Dim d As JObject = Read_Ubl(File.ReadAllText(f, Encoding.UTF8), err)
            If d Is Nothing Then Continue For
            Dim t As String = File.GetLastWriteTime(f).ToString(DATE_FORMAT, INV)
            d("id") = id
            d("insertedOn") = t
            d("modifiedOn") = t
            d("status") = "4"
            d("file") = f
            ret.Add(d)
        Next
        Return ret.OrderBy(Function(d) CInt(d("id"))).ToList()
    End Function

    ''' <summary>The list fields of a UBL 2.1 Invoice; Nothing (and the reason) when the text is none.</summary>
    Private Function Read_Ubl(ByVal xml As String, ByRef err As String) As JObject
        Dim doc As New XmlDocument()
        Try
            doc.LoadXml(If(xml, ""))
        Catch ex As Exception
            err = "Dokument nije ispravan XML: " & ex.Message
            Return Nothing
        End Try
        Dim root As XmlElement = doc.DocumentElement
        ' Only the root element and a non-empty cbc:ID are checked before an invoice is accepted.
        ' Nothing here validates it against the UBL schema or any business rules, which a real
        ' e-invoice intermediary does before it takes the invoice.
        If root Is Nothing OrElse root.LocalName <> "Invoice" OrElse root.NamespaceURI <> "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2" Then
            err = "Dokument nije UBL 2.1 račun (Invoice)."
            Return Nothing
        End If
        Dim id As String = Text(root, "cbc:ID")
        If id = "" Then
            err = "UBL račun nema oznaku (cbc:ID)."
            Return Nothing
        End If
        Dim issued As String = Text(root, "cbc:IssueDate")
        Dim time As String = Text(root, "cbc:IssueTime")
        Return New JObject From {
            {"documentId", id}, {"documentType", "INVOICE"},
            {"issuedOn", issued & "T" & If(time = "", "00:00:00", time.Substring(0, Math.Min(8, time.Length)))},
            {"amount", Text(root, "cac:LegalMonetaryTotal/cbc:PayableAmount")},
            {"currency", Text(root, "cbc:DocumentCurrencyCode")},
            {"supplierPartyName", Party_Name(root, "cac:AccountingSupplierParty")},
            {"supplierPartyVATId", Text(root, "cac:AccountingSupplierParty/cac:Party/cac:PartyTaxScheme/cbc:CompanyID")},
            {"customerPartyName", Party_Name(root, "cac:AccountingCustomerParty")},
            {"customerPartyVATId", Text(root, "cac:AccountingCustomerParty/cac:Party/cac:PartyTaxScheme/cbc:CompanyID")}}
    End Function

    Private Function Party_Name(ByVal root As XmlElement, ByVal party As String) As String
        Dim n As String = Text(root, party & "/cac:Party/cac:PartyLegalEntity/cbc:RegistrationName")
        If n = "" Then n = Text(root, party & "/cac:Party/cac:PartyName/cbc:Name")
        Return n
    End Function

    Private Function Text(ByVal root As XmlElement, ByVal xpath As String) As String
        Dim ns As New XmlNamespaceManager(root.OwnerDocument.NameTable)
        ns.AddNamespace("cbc", "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")
        ns.AddNamespace("cac", "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")
        Dim n As XmlNode = root.SelectSingleNode(xpath, ns)
        Return If(n Is Nothing, "", n.InnerText.Trim())
    End Function

    Private Function Status_Text(ByVal s As String) As String
        Select Case s
            Case "1" : Return "Zaprimljen"
            Case "2" : Return "Potpisan, čeka slanje"
            Case "4" : Return "Isporučen"
        End Select
        Return ""
    End Function

    Private Function Read_Settings() As Dictionary(Of String, String)
        Dim ret As New Dictionary(Of String, String)
        Dim f As String = Path.Combine(var_DataFolder, "settings.txt")
        If Not File.Exists(f) Then Return ret
        For Each l In File.ReadAllLines(f)
            Dim i As Integer = l.IndexOf("="c)
            If i > 0 Then ret(l.Substring(0, i).Trim()) = l.Substring(i + 1).Trim()
        Next
        Return ret
    End Function

    Private Function Value(ByVal settings As Dictionary(Of String, String), ByVal key As String) As String
        Return If(settings.ContainsKey(key), settings(key), "")
    End Function

    Private Sub Log(ByVal line As String)
        Console.WriteLine(line)
        If var_LogFile Is Nothing Then Return
        SyncLock var_Lock
            File.AppendAllText(var_LogFile, line & vbLf)
        End SyncLock
    End Sub

End Module
