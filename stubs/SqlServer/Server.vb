' Stand-in for Microsoft SQL Server: a plain TDS 7.4 server on 127.0.0.1 that takes any SQL login,
' answers stored procedures and table reads from the files of its data folder, keeps a databases
' list, writes backup files, and logs every request as one line. Also answers the SQL Browser's
' instance query on UDP 127.0.0.1:1434.
' Start: mono SqlServer.exe <port> <dataFolder> <logFile> [-stdin]
'   -stdin: stop when standard input closes (used by the test fixture, so no server outlives its tests).

'==========================================================================================
Public Module mod_startup
    '==========================================================================================
    Public LogFile As String
    Public Port As Integer
    Private ReadOnly LogLock As New Object()

    Public Function Main(ByVal args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe <port> <dataFolder> <logFile> [-stdin]")
            Return 2
        End If
        Port = Integer.Parse(args(0), CultureInfo.InvariantCulture)
        DataFolder = Path.GetFullPath(args(1))
        LogFile = Path.GetFullPath(args(2))
        Directory.CreateDirectory(DataFolder)
        Dim logDir As String = Path.GetDirectoryName(LogFile)
        If logDir <> "" Then Directory.CreateDirectory(logDir)

        Dim listener As New TcpListener(IPAddress.Loopback, Port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in: tcp 127.0.0.1," & Port & "; data " & DataFolder & "; log " & LogFile)

        Dim browser As New Thread(AddressOf RunBrowser)
        browser.IsBackground = True
        browser.Start()
        If args.Contains("-stdin") Then
            Dim watch As New Thread(Sub()
                                        Try
                                            While Console.In.Read() >= 0
                                            End While
                                        Catch
                                        End Try
                                        Environment.Exit(0)
                                    End Sub)
            watch.IsBackground = True
            watch.Start()
        End If

        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim conn As New TdsConnection(client)
            Dim t As New Thread(AddressOf conn.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Function

    ' One request, one line.
    Public Sub LogRequest(ByVal text As String)
        Dim line As String = Regex.Replace(text, "\s*[\r\n]+\s*", " ").Trim()
        SyncLock LogLock
            File.AppendAllText(LogFile, line & Environment.NewLine, New UTF8Encoding(False))
        End SyncLock
    End Sub

    '==========================================================================================
    ' SQL Browser (SSRP): CLNT_UCAST_INST / CLNT_UCAST_EX / CLNT_BCAST_EX get SVR_RESP with the
    ' TCP port of this server, whatever instance is asked for.
    '==========================================================================================
    Private Sub RunBrowser()
        Dim udp As UdpClient
        Try
            udp = New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
        Catch ex As SocketException
            Console.WriteLine("SQL Browser: UDP 127.0.0.1:1434 is taken (" & ex.Message & "); going on without it.")
            Return
        End Try
        Do
            Try
                Dim remote As New IPEndPoint(IPAddress.Any, 0)
                Dim req As Byte() = udp.Receive(remote)
                If req.Length = 0 OrElse req(0) < 2 OrElse req(0) > 4 Then Continue Do
                Dim instance As String = "MSSQLSERVER"
                ' The requested name is echoed back as if that instance existed, unlike the real
                ' SQL Browser, which does not answer for an instance it does not have.
                If req(0) = 4 AndAlso req.Length > 1 Then instance = Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0))
                Dim text As String = "ServerName;" & Environment.MachineName & ";InstanceName;" & instance &
                                     ";IsClustered;No;Version;15.0.2000.5;tcp;" & Port & ";;"
                Dim body As Byte() = Encoding.ASCII.GetBytes(text)
                Dim resp(body.Length + 2) As Byte
                resp(0) = 5
                resp(1) = CByte(body.Length And &HFF)
                resp(2) = CByte(body.Length >> 8)
                Array.Copy(body, 0, resp, 3, body.Length)
                udp.Send(resp, resp.Length, remote)
            Catch ex As Exception
                Console.WriteLine("SQL Browser: " & ex.Message)
            End Try
        Loop
    End Sub
End Module

'==========================================================================================
' A message of the server: an error (class above 10) or an informational message.
'==========================================================================================
Public Class SqlMessage
    Public Number As Integer
    Public State As Integer
    Public Severity As Integer
    Public Text As String

    Public Sub New(ByVal inNumber As Integer, ByVal inState As Integer, ByVal inSeverity As Integer, ByVal inText As String)
        Number = inNumber : State = inState : Severity = inSeverity : Text = inText
    End Sub
End Class

'==========================================================================================
' What one statement or procedure gives back.
'==========================================================================================
Public Class Outcome
    Public Sets As New List(Of ResultSet)
    Public Messages As New List(Of SqlMessage)
    Public NewDatabase As String
    Public RowCount As Long = -1
    Public ReturnValue As Integer = 0
    Public Outputs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public ReadOnly Property HasError As Boolean
        Get
            Return Messages.Any(Function(m) m.Severity > 10)
        End Get
    End Property

    Public Function Fail(ByVal number As Integer, ByVal state As Integer, ByVal severity As Integer, ByVal text As String) As Outcome
        Messages.Add(New SqlMessage(number, state, severity, text))
        Return Me
    End Function
End Class

'==========================================================================================
' One client connection.
'==========================================================================================
Public Class TdsConnection
    Private ReadOnly Client As TcpClient
    Private ReadOnly Stream As NetworkStream
    Private PacketSize As Integer = 4096
    Private LoginDatabase As String = "master"
    Public Database As String = "master"
    Private UserName As String = ""
    Private PacketNo As Integer = 1
    Private TransactionId As Long = 0
    Public LastIdentity As Long? = Nothing
    Public LastRowCount As Integer = 0

    Public Sub New(ByVal inClient As TcpClient)
        Client = inClient
        Stream = inClient.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Integer
                Dim status As Integer
                Dim msg As Byte() = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                Dim w As New TdsWriter()
                ' RESETCONNECTION / RESETCONNECTIONSKIPTRAN: a pooled connection taken again.
                If (status And &H18) <> 0 Then
                    ' Only the current database goes back to the login one here; a real server's
                    ' connection reset also drops the session's temporary tables and restores its
                    ' SET options.
                    EnvChangeBytes(w, 18, New Byte() {}, New Byte() {})
                    If Database <> LoginDatabase Then
                        EnvChangeString(w, 1, LoginDatabase, Database)
                        Database = LoginDatabase
                    End If
                End If
                Select Case type
                    Case 18 : w = PreLogin()
                    Case 16
                        Login(msg, w)
                        Continue Do
                    Case 1 : SqlBatch(msg, w)
                    Case 3 : Rpc(msg, w)
                    Case 14 : TransactionRequest(msg, w)
                    Case 6
                        ' Attention: the request was already answered in full; acknowledge it.
                        Done(w, &HFD, &H20, 0)
                    Case Else
                        WriteMessage(w, New SqlMessage(4002, 1, 16, "The incoming tabular data stream (TDS) protocol stream is incorrect. The stream ended unexpectedly."))
                        Done(w, &HFD, 2, 0)
                End Select
                Send(w.ToArray())
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.WriteLine("connection: " & ex.ToString())
        Finally
            Client.Close()
        End Try
    End Sub

    '---------------------------------------------------------------------------------------------
    ' Packets: an 8-byte header (type, status, big-endian length, spid, packet id, window).
    '---------------------------------------------------------------------------------------------
    Private Function ReadExact(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim k As Integer = Stream.Read(b, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream()
        Dim first As Boolean = True
        Do
            Dim h As Byte() = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If first Then
                type = h(0)
                status = h(1)
                first = False
            End If
            Dim len As Integer = (CInt(h(2)) << 8) Or h(3)
            If len > 8 Then
                Dim body As Byte() = ReadExact(len - 8)
                If body Is Nothing Then Return Nothing
                ms.Write(body, 0, body.Length)
            End If
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Sub Send(ByVal data As Byte())
        Dim max As Integer = PacketSize - 8
        Dim off As Integer = 0
        Do
            Dim n As Integer = Math.Min(max, data.Length - off)
            Dim last As Boolean = off + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4
            p(1) = CByte(If(last, 1, 0))
            p(2) = CByte((n + 8) >> 8)
            p(3) = CByte((n + 8) And &HFF)
            ' The SPID field is fixed at 51 in every packet, so all connections report the same
            ' one, whereas a real server writes each session's own SPID.
            p(4) = 0 : p(5) = 51
            p(6) = CByte(PacketNo And &HFF)
            p(7) = 0
            PacketNo += 1
            Array.Copy(data, off, p, 8, n)
            Stream.Write(p, 0, p.Length)
            off += n
            If last Then Exit Do
        Loop
        Stream.Flush()
    End Sub

    '---------------------------------------------------------------------------------------------
    ' Tokens.
    '---------------------------------------------------------------------------------------------
    ' curCmd: 0xC1 after a SELECT, 0xC3 (INSERT) after statements that change rows.
    Private Shared Sub Done(ByVal w As TdsWriter, ByVal token As Integer, ByVal status As Integer, ByVal count As Long, Optional ByVal curCmd As Integer = &HC1)
        w.WriteByte(token)
        w.WriteUInt16(status)
        w.WriteUInt16(curCmd)
        w.WriteInt64(count)
    End Sub

    Private Shared Sub EnvChangeString(ByVal w As TdsWriter, ByVal type As Integer, ByVal newValue As String, ByVal oldValue As String)
        w.WriteByte(&HE3)
        w.WriteUInt16(3 + 2 * newValue.Length + 2 * oldValue.Length)
        w.WriteByte(type)
        w.WriteBVarChar(newValue)
        w.WriteBVarChar(oldValue)
    End Sub

    Private Shared Sub EnvChangeBytes(ByVal w As TdsWriter, ByVal type As Integer, ByVal newValue As Byte(), ByVal oldValue As Byte())
        w.WriteByte(&HE3)
        w.WriteUInt16(3 + newValue.Length + oldValue.Length)
        w.WriteByte(type)
        w.WriteByte(newValue.Length) : w.WriteBytes(newValue)
        w.WriteByte(oldValue.Length) : w.WriteBytes(oldValue)
    End Sub

    Private Shared Sub WriteMessage(ByVal w As TdsWriter, ByVal m As SqlMessage, Optional ByVal procName As String = "")
        Dim server As String = Environment.MachineName
        w.WriteByte(If(m.Severity > 10, &HAA, &HAB))
        w.WriteUInt16(4 + 1 + 1 + 2 + 2 * m.Text.Length + 1 + 2 * server.Length + 1 + 2 * procName.Length + 4)
        w.WriteInt32(m.Number)
        w.WriteByte(m.State)
        w.WriteByte(m.Severity)
        w.WriteUsVarChar(m.Text)
        w.WriteBVarChar(server)
        w.WriteBVarChar(procName)
        w.WriteInt32(1)
    End Sub

    Private Shared Sub WriteResultSet(ByVal w As TdsWriter, ByVal rs As ResultSet)
        w.WriteByte(&H81)
        w.WriteUInt16(rs.Columns.Count)
        For Each c As TdsColumn In rs.Columns
            w.WriteInt32(0)
            ' Every column is sent nullable, with the same flags and user type 0, whatever its
            ' data, where a real server reports each column's own nullability and updatability.
            w.WriteUInt16(&H9)
            WriteTypeInfo(w, c.Type)
            w.WriteBVarChar(c.Name)
        Next
        For Each row As Object() In rs.Rows
            w.WriteByte(&HD1)
            For i As Integer = 0 To rs.Columns.Count - 1
                WriteValue(w, rs.Columns(i).Type, If(i < row.Length, row(i), DBNull.Value))
            Next
        Next
    End Sub

    '---------------------------------------------------------------------------------------------
    ' PRELOGIN: version 15.0.2000, encryption not supported, instance OK, no MARS.
    '---------------------------------------------------------------------------------------------
    Private Function PreLogin() As TdsWriter
        Dim w As New TdsWriter()
        Dim opts As Integer()() = {New Integer() {0, 6}, New Integer() {1, 1}, New Integer() {2, 1}, New Integer() {4, 1}}
        Dim off As Integer = opts.Length * 5 + 1
        For Each o As Integer() In opts
            w.WriteByte(o(0))
            w.WriteByte(off >> 8) : w.WriteByte(off And &HFF)
            w.WriteByte(o(1) >> 8) : w.WriteByte(o(1) And &HFF)
            off += o(1)
        Next
        w.WriteByte(&HFF)
        w.WriteBytes(New Byte() {15, 0, &H7, &HD0, 0, 0})
        w.WriteByte(2)
        w.WriteByte(0)
        w.WriteByte(0)
        Return w
    End Function

    '---------------------------------------------------------------------------------------------
    ' LOGIN7: any user and password are taken; the database named in it becomes the current one.
    '---------------------------------------------------------------------------------------------
    Private Sub Login(ByVal msg As Byte(), ByVal w As TdsWriter)
        Dim field As Func(Of Integer, String) = Function(o As Integer)
                                                    Dim ofs As Integer = BitConverter.ToUInt16(msg, o)
                                                    Dim n As Integer = BitConverter.ToUInt16(msg, o + 2)
                                                    Return Encoding.Unicode.GetString(msg, ofs, n * 2)
                                                End Function
        Dim requested As Integer = BitConverter.ToInt32(msg, 8)
        ' Neither the user name nor the password is checked. A real SQL Server rejects bad
        ' credentials with error 18456, which here is sent only after an unknown database.
        UserName = field(40)
        Dim db As String = field(68)
        If db = "" Then db = "master"
        If Not DatabaseExists(db) Then
            WriteMessage(w, New SqlMessage(4060, 1, 11, "Cannot open database """ & db & """ requested by the login. The login failed."))
            WriteMessage(w, New SqlMessage(18456, 1, 14, "Login failed for user '" & UserName & "'."))
            Done(w, &HFD, 2, 0)
            Send(w.ToArray())
            Return
        End If
        Database = GetDatabases().FirstOrDefault(Function(d) String.Equals(d, db, StringComparison.OrdinalIgnoreCase))
        If Database Is Nothing Then Database = db
        LoginDatabase = Database
        EnvChangeString(w, 1, Database, "master")
        WriteMessage(w, New SqlMessage(5701, 2, 0, "Changed database context to '" & Database & "'."))
        EnvChangeBytes(w, 7, TdsType.DefaultCollation, New Byte() {})
        EnvChangeString(w, 2, "us_english", "")
        ' LOGINACK: interface T-SQL, TDS 7.4, program name, version 15.0.2000.
        Dim prog As String = "Microsoft SQL Server"
        w.WriteByte(&HAD)
        w.WriteUInt16(1 + 4 + 1 + 2 * prog.Length + 4)
        w.WriteByte(1)
        w.WriteBytes(New Byte() {&H74, 0, 0, 4})
        w.WriteBVarChar(prog)
        w.WriteBytes(New Byte() {15, 0, &H7, &HD0})
        Dim newSize As Integer = If(requested >= 512 AndAlso requested <= 32767, requested, 4096)
        EnvChangeString(w, 4, newSize.ToString(CultureInfo.InvariantCulture), "4096")
        Done(w, &HFD, 0, 0)
        ' The login answer still goes out in 4096-byte packets; later answers use the new size.
        Send(w.ToArray())
        PacketSize = newSize
    End Sub

    '---------------------------------------------------------------------------------------------
    ' Requests start with ALL_HEADERS (TDS 7.2 and later): skip them.
    '---------------------------------------------------------------------------------------------
    Private Shared Function SkipHeaders(ByVal msg As Byte()) As TdsReader
        Dim r As New TdsReader(msg)
        If msg.Length >= 4 Then
            Dim total As Integer = BitConverter.ToInt32(msg, 0)
            If total >= 4 AndAlso total <= msg.Length AndAlso total < 1024 Then r.Pos = total
        End If
        Return r
    End Function

    Private Sub SqlBatch(ByVal msg As Byte(), ByVal w As TdsWriter)
        Dim r As TdsReader = SkipHeaders(msg)
        Dim text As String = Encoding.Unicode.GetString(msg, r.Pos, msg.Length - r.Pos)
        LogRequest(text)
        Dim o As Outcome = New SqlText(Me, Nothing).Run(text)
        WriteOutcome(w, o, False, True)
    End Sub

    Private Sub TransactionRequest(ByVal msg As Byte(), ByVal w As TdsWriter)
        Dim r As TdsReader = SkipHeaders(msg)
        Dim kind As Integer = r.ReadUInt16()
        Select Case kind
            Case 5
                LogRequest("BEGIN TRANSACTION")
                TransactionId += 1
                EnvChangeBytes(w, 8, BitConverter.GetBytes(TransactionId), New Byte() {})
            Case 7, 8
                LogRequest(If(kind = 7, "COMMIT TRANSACTION", "ROLLBACK TRANSACTION"))
                EnvChangeBytes(w, If(kind = 7, 9, 10), New Byte() {}, BitConverter.GetBytes(TransactionId))
            Case Else
                LogRequest("TRANSACTION REQUEST " & kind)
        End Select
        Done(w, &HFD, 0, 0)
    End Sub

    ' Writes an outcome: messages, result sets, then DONE (batch) or RETURNSTATUS, RETURNVALUEs
    ' and DONEPROC (procedure call).
    Private Sub WriteOutcome(ByVal w As TdsWriter, ByVal o As Outcome, ByVal isProc As Boolean, ByVal isLast As Boolean,
                             Optional ByVal procName As String = "", Optional ByVal params As List(Of RpcParam) = Nothing)
        If o.NewDatabase IsNot Nothing AndAlso o.NewDatabase <> Database Then
            EnvChangeString(w, 1, o.NewDatabase, Database)
            Database = o.NewDatabase
        End If
        For Each m As SqlMessage In o.Messages
            WriteMessage(w, m, procName)
        Next
        Dim more As Integer = If(isLast, 0, 1)
        Dim errFlag As Integer = If(o.HasError, 2, 0)
        For i As Integer = 0 To o.Sets.Count - 1
            WriteResultSet(w, o.Sets(i))
            If isProc Then
                Done(w, &HFF, &H11, o.Sets(i).Rows.Count)
            Else
                Done(w, &HFD, &H10 Or If(i < o.Sets.Count - 1, 1, more) Or errFlag, o.Sets(i).Rows.Count)
            End If
        Next
        If isProc Then
            If o.RowCount >= 0 Then Done(w, &HFF, &H11, o.RowCount, &HC3)
            w.WriteByte(&H79)
            w.WriteInt32(o.ReturnValue)
            If params IsNot Nothing Then
                Dim ordinal As Integer = 0
                For Each p As RpcParam In params
                    ordinal += 1
                    If Not p.IsOutput Then Continue For
                    Dim v As Object = p.Value
                    Dim key As String = p.Name.TrimStart("@"c)
                    If o.Outputs.ContainsKey(key) Then v = If(o.Outputs(key), CObj(DBNull.Value))
                    w.WriteByte(&HAC)
                    w.WriteUInt16(ordinal)
                    w.WriteBVarChar(p.Name)
                    w.WriteByte(1)
                    w.WriteInt32(0)
                    w.WriteUInt16(&H9)
                    WriteTypeInfo(w, p.Type)
                    WriteValue(w, p.Type, v)
                Next
            End If
            Done(w, &HFE, more Or errFlag, 0)
        ElseIf o.Sets.Count = 0 Then
            Done(w, &HFD, more Or errFlag Or If(o.RowCount >= 0, &H10, 0), Math.Max(0, o.RowCount), &HC3)
        End If
    End Sub

    '---------------------------------------------------------------------------------------------
    ' RPC: stored procedures by name, and sp_executesql (parameterized SQL text).
    '---------------------------------------------------------------------------------------------
    Public Class RpcParam
        Public Name As String
        Public IsOutput As Boolean
        Public Type As TdsType
        Public Value As Object
    End Class

    Private Sub Rpc(ByVal msg As Byte(), ByVal w As TdsWriter)
        Dim r As TdsReader = SkipHeaders(msg)
        While Not r.AtEnd
            Dim nameLen As Integer = r.ReadUInt16()
            Dim name As String
            If nameLen = &HFFFF Then
                Dim id As Integer = r.ReadUInt16()
                ' Only ProcID 10 is known. A real server also runs the other well-known IDs, such
                ' as sp_prepare and sp_execute, which here become a name that, without a matching
                ' data file, answers with no rows and return value 0.
                name = If(id = 10, "sp_executesql", "sp_procid_" & id)
            Else
                name = r.ReadUnicode(nameLen)
            End If
            r.ReadUInt16()
            Dim params As New List(Of RpcParam)()
            While Not r.AtEnd AndAlso r.Data(r.Pos) <> &HFF AndAlso r.Data(r.Pos) <> &H80
                Dim p As New RpcParam()
                p.Name = r.ReadBVarChar()
                p.IsOutput = (r.ReadByte() And 1) <> 0
                p.Type = ReadTypeInfo(r)
                p.Value = ReadValue(r, p.Type)
                params.Add(p)
            End While
            If Not r.AtEnd Then r.ReadByte()
            Dim isLast As Boolean = r.AtEnd
            If name.ToLowerInvariant() = "sp_executesql" AndAlso params.Count > 0 Then
                Dim stmt As String = FormatValue(params(0).Value)
                Dim rest As List(Of RpcParam) = params.Skip(2).ToList()
                LogRequest(stmt & If(rest.Count > 0, " -- " & FormatParams(rest), ""))
                Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                For Each p As RpcParam In rest
                    values(p.Name.TrimStart("@"c)) = p.Value
                Next
                WriteOutcome(w, New SqlText(Me, values).Run(stmt), True, isLast, "", rest)
            Else
                Dim proc As String = ProcedureName(name)
                LogRequest("EXEC " & proc & If(params.Count > 0, " " & FormatParams(params), ""))
                WriteOutcome(w, RunProcedure(proc, params), True, isLast, proc, params)
            End If
        End While
    End Sub

    Private Shared Function FormatParams(ByVal params As List(Of RpcParam)) As String
        Return String.Join(", ", params.Select(Function(p) p.Name & "=" & FormatValue(p.Value)))
    End Function

    ' "[dbo].[Proc]", "db.dbo.Proc" and "Proc" all name Proc.
    Public Shared Function ProcedureName(ByVal name As String) As String
        Dim parts As String() = Regex.Split(name.Trim(), "\.(?![^\[]*\])")
        Return parts(parts.Length - 1).Trim().Trim("["c, "]"c)
    End Function

    ' The answer of a procedure from its data file; without a file: no rows, return value 0.
    ' A file "<proc>@<param>=<value>.txt" answers the calls that send that parameter with that
    ' value (as logged), before "<proc>.txt".
    Public Shared Function RunProcedure(ByVal proc As String, Optional ByVal params As List(Of RpcParam) = Nothing) As Outcome
        Dim o As New Outcome()
        Dim f As String = Nothing
        For Each p As RpcParam In If(params, New List(Of RpcParam)())
            Dim name As String = proc & p.Name & "=" & FormatValue(p.Value)
            If f Is Nothing AndAlso name.IndexOfAny(Path.GetInvalidFileNameChars()) < 0 Then f = FindFile(name)
        Next
        f = If(f, FindFile(proc))
        ' A real server answers a procedure it does not know with error 2812; here a missing data
        ' file gives an empty answer that reports no error.
        If f Is Nothing Then Return o
        Try
            Dim a As AnswerFile = AnswerFile.Load(f)
            o.Sets.AddRange(a.ResultSets)
            o.ReturnValue = a.ReturnValue
            For Each kv As KeyValuePair(Of String, String) In a.Outputs
                o.Outputs(kv.Key) = kv.Value
            Next
        Catch ex As Exception
            o.Fail(50000, 1, 16, "SQL Server stand-in: " & ex.Message)
        End Try
        Return o
    End Function
End Class
