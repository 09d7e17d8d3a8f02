'=================================================================================================
' STAND-IN FOR THE CUPS PRINT SERVER of this machine. Under Mono, System.Drawing.Printing lists the
' installed printers (PrinterSettings.InstalledPrinters, which 003_ZalnoNor's Windows printer lists
' read: the A4 printer, POS printers on the driver) through libcups, which asks the CUPS server named
' by CUPS_SERVER (or ~/.cups/client.conf ServerName) over IPP on HTTP. This server answers the two
' operations libcups sends for that list:
'   CUPS-Get-Default (0x4001): the first printer of printers.txt
'   CUPS-Get-Printers (0x4002): every printer of printers.txt, with the requested attributes it has
'   Get-Printer-Attributes (0x000B): the printer of the printer-uri sent (client-error-not-found if none)
'   any other operation: server-error-operation-not-supported
' printers.txt in the data folder: one printer a line, "name[|info]" (read at each request).
' One log line per request: <time> <operation> <printers answered>.
' Start: Cups.exe <port> <dataFolder> [logFile] [-stdin]   (-stdin: stop when standard input closes)
'=================================================================================================
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module mod_cups_server

    Private var_Folder As String
    Private var_LogFile As String
    Private ReadOnly var_Lock As New Object
    Private var_Port As Integer

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("Usage: Cups.exe <port> <dataFolder> [logFile] [-stdin]")
            Return 2
        End If
        var_Port = CInt(args(0))
        var_Folder = Path.GetFullPath(args(1))
        If args.Length > 2 AndAlso args(2) <> "-stdin" Then var_LogFile = Path.GetFullPath(args(2))
        If args.Contains("-stdin") Then
            Dim watcher As New Thread(Sub()
                                          While Console.In.ReadLine() IsNot Nothing
                                          End While
                                          Environment.Exit(0)
                                      End Sub) With {.IsBackground = True}
            watcher.Start()
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, var_Port)
        listener.Start()
        Console.WriteLine("CUPS stand-in listening on 127.0.0.1:" & var_Port & ", printers in " & Path.Combine(var_Folder, "printers.txt"))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Handle_Client(client)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

    ''' <summary>HTTP/1.1 requests on one connection: each POST carries an IPP request, answered in kind.</summary>
    Private Sub Handle_Client(ByVal client As TcpClient)
        Try
            Using client
                Dim stream = client.GetStream()
                Do
                    Dim headers = Read_Headers(stream)
                    If headers Is Nothing Then Exit Do
                    Dim length = 0
                    Dim expectContinue = False
                    For Each h In headers.Skip(1)
                        Dim colon = h.IndexOf(":"c)
                        If colon < 0 Then Continue For
                        Dim name = h.Substring(0, colon).Trim().ToLowerInvariant()
                        Dim value = h.Substring(colon + 1).Trim()
                        If name = "content-length" Then length = CInt(value)
                        If name = "expect" AndAlso value.ToLowerInvariant() = "100-continue" Then expectContinue = True
                    Next
                    If expectContinue Then Write_Ascii(stream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                    Dim body(length - 1) As Byte
                    Dim got = 0
                    While got < length
                        Dim n = stream.Read(body, got, length - got)
                        If n <= 0 Then Exit Do
                        got += n
                    End While
                    If Not headers(0).StartsWith("POST ") Then
                        Write_Ascii(stream, "HTTP/1.1 404 Not Found" & vbCrLf & "Content-Length: 0" & vbCrLf & vbCrLf)
                        Continue Do
                    End If
                    Dim answer = Answer_Ipp(body)
                    Write_Ascii(stream, "HTTP/1.1 200 OK" & vbCrLf & "Content-Type: application/ipp" & vbCrLf & "Content-Length: " & answer.Length & vbCrLf & vbCrLf)
                    stream.Write(answer, 0, answer.Length)
                Loop
            End Using
        Catch ex As IOException
        End Try
    End Sub

    Private Function Read_Headers(ByVal stream As Stream) As List(Of String)
        Dim lines As New List(Of String)
        Dim line As New StringBuilder()
        Do
            Dim b = stream.ReadByte()
            If b < 0 Then Return Nothing
            If b = 10 Then
                Dim text = line.ToString().TrimEnd(ChrW(13))
                line.Clear()
                If text = "" Then
                    If lines.Count = 0 Then Continue Do
                    Return lines
                End If
                lines.Add(text)
            Else
                line.Append(ChrW(b))
            End If
        Loop
    End Function

    Private Sub Write_Ascii(ByVal stream As Stream, ByVal text As String)
        Dim bytes = Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>An IPP request (version, operation, request id, attribute groups) answered: status, the operation
    ''' attributes, a printer-attributes group per printer answered.</summary>
    Private Function Answer_Ipp(ByVal request As Byte()) As Byte()
        Dim operation = (CInt(request(2)) << 8) Or request(3)
        Dim requestId = (CInt(request(4)) << 24) Or (CInt(request(5)) << 16) Or (CInt(request(6)) << 8) Or request(7)
        Dim sent = Request_Attributes(request)
        Dim requested = If(sent.ContainsKey("requested-attributes"), sent("requested-attributes"), Nothing)
        Dim host = "127.0.0.1:" & var_Port
        Dim printers As New List(Of String())
        Dim file = Path.Combine(var_Folder, "printers.txt")
        If IO.File.Exists(file) Then
            For Each l In IO.File.ReadAllLines(file)
                If l.Trim() <> "" AndAlso Not l.StartsWith("#") Then printers.Add(l.Split("|"c))
            Next
        End If
        Dim status = 0
        Dim answered As New List(Of String())
        Select Case operation
            Case &H4001 : If printers.Count > 0 Then answered.Add(printers(0)) Else status = &H406
            ' Operation attributes that narrow CUPS-Get-Printers, such as limit,
            ' first-printer-name, printer-type and printer-type-mask, are ignored here, so every
            ' line of printers.txt is returned; a real CUPS server applies them.
            Case &H4002 : answered.AddRange(printers)
            Case &HB
                Dim uri = If(sent.ContainsKey("printer-uri"), sent("printer-uri")(0), "")
                Dim one = printers.FirstOrDefault(Function(p) uri.EndsWith("/printers/" & p(0)))
                If one Is Nothing Then status = &H406 Else answered.Add(one)
            Case Else : status = &H501
        End Select
        Dim out As New MemoryStream()
        out.Write({2, 0, CByte(status >> 8), CByte(status And &HFF), CByte((requestId >> 24) And &HFF), CByte((requestId >> 16) And &HFF), CByte((requestId >> 8) And &HFF), CByte(requestId And &HFF)}, 0, 8)
        out.WriteByte(1)
        Attribute(out, &H47, "attributes-charset", "utf-8")
        Attribute(out, &H48, "attributes-natural-language", "en")
        For Each p In answered
            out.WriteByte(4)
            Dim name = p(0)
            Dim info = If(p.Length > 1, p(1), name)
            Dim all As New List(Of Tuple(Of Integer, String, Byte()))
            all.Add(Tuple.Create(&H42, "printer-name", Encoding.UTF8.GetBytes(name)))
            all.Add(Tuple.Create(&H41, "printer-info", Encoding.UTF8.GetBytes(info)))
            all.Add(Tuple.Create(&H45, "printer-uri-supported", Encoding.UTF8.GetBytes("ipp://" & host & "/printers/" & name)))
            all.Add(Tuple.Create(&H45, "device-uri", Encoding.UTF8.GetBytes("file:///dev/null")))
            all.Add(Tuple.Create(&H23, "printer-state", Int32_Bytes(3)))
            all.Add(Tuple.Create(&H22, "printer-is-accepting-jobs", New Byte() {1}))
            all.Add(Tuple.Create(&H21, "printer-type", Int32_Bytes(&H4 Or &H10 Or &H1000)))
            For Each a In all
                ' Attributes are selected here only by the keyword all or by their exact names. An
                ' IPP group keyword such as printer-description selects none of these attributes,
                ' while a real CUPS server expands it to the attributes of that group.
                If requested Is Nothing OrElse requested.Contains("all") OrElse requested.Contains(a.Item2) Then Attribute(out, a.Item1, a.Item2, a.Item3)
            Next
        Next
        out.WriteByte(3)
        Log(Operation_Name(operation) & " " & String.Join(",", answered.Select(Function(p) p(0))))
        Return out.ToArray()
    End Function

    ''' <summary>The attributes of the request, each name with its values (as text).</summary>
    Private Function Request_Attributes(ByVal request As Byte()) As Dictionary(Of String, List(Of String))
        Dim result As New Dictionary(Of String, List(Of String))
        Dim at = 8
        Dim current = ""
        While at < request.Length
            Dim tag = request(at)
            at += 1
            If tag = 3 Then Exit While
            If tag < &H10 Then Continue While
            Dim nameLength = (CInt(request(at)) << 8) Or request(at + 1)
            at += 2
            If nameLength > 0 Then current = Encoding.UTF8.GetString(request, at, nameLength)
            at += nameLength
            Dim valueLength = (CInt(request(at)) << 8) Or request(at + 1)
            at += 2
            If Not result.ContainsKey(current) Then result(current) = New List(Of String)
            result(current).Add(Encoding.UTF8.GetString(request, at, valueLength))
            at += valueLength
        End While
        Return result
    End Function

    Private Sub Attribute(ByVal out As Stream, ByVal tag As Integer, ByVal name As String, ByVal value As String)
        Attribute(out, tag, name, Encoding.UTF8.GetBytes(value))
    End Sub

    Private Sub Attribute(ByVal out As Stream, ByVal tag As Integer, ByVal name As String, ByVal value As Byte())
        Dim n = Encoding.UTF8.GetBytes(name)
        out.WriteByte(CByte(tag))
        out.Write({CByte(n.Length >> 8), CByte(n.Length And &HFF)}, 0, 2)
        out.Write(n, 0, n.Length)
        out.Write({CByte(value.Length >> 8), CByte(value.Length And &HFF)}, 0, 2)
        out.Write(value, 0, value.Length)
    End Sub

    Private Function Int32_Bytes(ByVal v As Integer) As Byte()
        Return {CByte((v >> 24) And &HFF), CByte((v >> 16) And &HFF), CByte((v >> 8) And &HFF), CByte(v And &HFF)}
    End Function

    Private Function Operation_Name(ByVal operation As Integer) As String
        Select Case operation
            Case &H4001 : Return "CUPS-Get-Default"
            Case &H4002 : Return "CUPS-Get-Printers"
            Case &HB : Return "Get-Printer-Attributes"
            Case Else : Return "0x" & operation.ToString("x4")
        End Select
    End Function

    Private Sub Log(ByVal line As String)
        Dim text = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & line
        Console.WriteLine(text)
        If var_LogFile Is Nothing Then Return
        SyncLock var_Lock
            IO.File.AppendAllText(var_LogFile, text & vbLf)
        End SyncLock
    End Sub
End Module
