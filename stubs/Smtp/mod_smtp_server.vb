'=================================================================================================
' STAND-IN FOR THE SMTP MAIL SERVER that 003_ZalnoNor sends its reports through (cls_ser_EMAIL,
' System.Net.Mail.SmtpClient; the sender's server, port, SSL, user and password come from the
' program's e-mail settings). A plain SMTP server (no TLS) on 127.0.0.1:
'   EHLO/HELO, AUTH PLAIN / AUTH LOGIN (the user is noted), MAIL FROM, RCPT TO, DATA, RSET, NOOP, QUIT
' Each message is saved in the folder as <n>.eml: the envelope (X-Envelope-From / X-Envelope-To)
' followed by the message as sent (headers, body, attachments). One log line per message:
'   <time> MAIL from=<sender> to=<rcpt>[,<rcpt>] user=<user> subject=<decoded subject>
'          attachments=<file names> file=<n>.eml
' Start: Smtp.exe <port> <folder> [logFile] [-stdin]   (-stdin: stop when standard input closes)
'=================================================================================================
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Public Module mod_smtp_server

    Private var_Folder As String
    Private var_LogFile As String
    Private ReadOnly var_Lock As New Object
    Private var_Count As Integer = 0

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("Usage: Smtp.exe <port> <folder> [logFile]")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        var_Folder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(var_Folder)
        If args.Length > 2 AndAlso args(2) <> "-stdin" Then var_LogFile = Path.GetFullPath(args(2))
        var_Count = Directory.GetFiles(var_Folder, "*.eml").Length
        If args.Contains("-stdin") Then
            Dim watcher As New Thread(Sub()
                                          While Console.In.ReadLine() IsNot Nothing
                                          End While
                                          Environment.Exit(0)
                                      End Sub) With {.IsBackground = True}
            watcher.Start()
        End If

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SMTP stand-in listening on 127.0.0.1:" & port & ", messages in " & var_Folder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Handle_Client(client)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

    Private Sub Handle_Client(ByVal client As TcpClient)
        Try
            Using client
                Dim stream = client.GetStream()
                Dim reader As New StreamReader(stream, New UTF8Encoding(False))
                Dim writer As New StreamWriter(stream, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
                Dim from As String = Nothing
                Dim rcpt As New List(Of String)
                Dim user As String = ""
                writer.WriteLine("220 127.0.0.1 SMTP stand-in ready")
                Do
                    Dim line = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim verb = line.Split(" "c)(0).ToUpperInvariant()
                    Select Case verb
                        Case "EHLO"
                            writer.WriteLine("250-127.0.0.1")
                            ' STARTTLS is not offered and gets 502 under Case Else, so a client
                            ' set to use SSL fails here, where a real server would upgrade the
                            ' connection.
                            writer.WriteLine("250-AUTH PLAIN LOGIN")
                            writer.WriteLine("250 8BITMIME")
                        Case "HELO"
                            writer.WriteLine("250 127.0.0.1")
                        Case "AUTH"
                            user = Authenticate(line, reader, writer)
                            If user Is Nothing Then
                                user = ""
                                writer.WriteLine("535 authentication failed")
                            Else
                                writer.WriteLine("235 authenticated")
                            End If
                        ' MAIL is taken with or without a prior AUTH, and AUTH never checks the
                        ' password. Wrong credentials in the sender's settings therefore don't
                        ' stop a message here as they would on a real server.
                        Case "MAIL"
                            from = Address(line)
                            rcpt.Clear()
                            writer.WriteLine("250 OK")
                        Case "RCPT"
                            If from Is Nothing Then
                                writer.WriteLine("503 MAIL first")
                            Else
                                ' Any recipient address is accepted; none is checked or refused.
                                rcpt.Add(Address(line))
                                writer.WriteLine("250 OK")
                            End If
                        Case "DATA"
                            If from Is Nothing OrElse rcpt.Count = 0 Then
                                writer.WriteLine("503 MAIL and RCPT first")
                                Continue Do
                            End If
                            writer.WriteLine("354 end with <CRLF>.<CRLF>")
                            Dim msg As New StringBuilder
                            Do
                                Dim d = reader.ReadLine()
                                ' When the connection closes before the lone dot, the text read so
                                ' far is still saved, whereas a standard server keeps no message
                                ' it has not acknowledged.
                                If d Is Nothing OrElse d = "." Then Exit Do
                                If d.StartsWith("..") Then d = d.Substring(1)
                                msg.Append(d).Append(vbCrLf)
                            Loop
                            Dim name = Save_Message(from, rcpt, user, msg.ToString())
                            writer.WriteLine("250 OK queued as " & name)
                            from = Nothing
                            rcpt.Clear()
                        Case "RSET"
                            from = Nothing
                            rcpt.Clear()
                            writer.WriteLine("250 OK")
                        Case "NOOP"
                            writer.WriteLine("250 OK")
                        Case "QUIT"
                            writer.WriteLine("221 bye")
                            Exit Do
                        Case Else
                            writer.WriteLine("502 command not implemented")
                    End Select
                Loop
            End Using
        Catch ex As Exception
            Write_Log("(connection) ERROR " & ex.Message)
        End Try
    End Sub

    ''' <summary>AUTH PLAIN [initial] or AUTH LOGIN; any password is taken, the user is returned.</summary>
    Private Function Authenticate(ByVal line As String, ByVal reader As StreamReader, ByVal writer As StreamWriter) As String
        Dim parts = line.Split(" "c)
        If parts.Length < 2 Then Return Nothing
        Select Case parts(1).ToUpperInvariant()
            Case "PLAIN"
                Dim data As String
                If parts.Length > 2 Then
                    data = parts(2)
                Else
                    writer.WriteLine("334 ")
                    data = reader.ReadLine()
                End If
                Dim fields = FromBase64(data).Split(ChrW(0))
                Return If(fields.Length >= 3, fields(1), Nothing)
            Case "LOGIN"
                Dim u As String
                If parts.Length > 2 Then
                    u = FromBase64(parts(2))
                Else
                    writer.WriteLine("334 " & Convert.ToBase64String(Encoding.ASCII.GetBytes("Username:")))
                    u = FromBase64(reader.ReadLine())
                End If
                writer.WriteLine("334 " & Convert.ToBase64String(Encoding.ASCII.GetBytes("Password:")))
                reader.ReadLine()
                Return u
        End Select
        Return Nothing
    End Function

    Private Function FromBase64(ByVal s As String) As String
        Try
            Return Encoding.UTF8.GetString(Convert.FromBase64String(If(s, "").Trim()))
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>The address of "MAIL FROM:&lt;a&gt;" or "RCPT TO:&lt;a&gt;".</summary>
    Private Function Address(ByVal line As String) As String
        Dim m = Regex.Match(line, "<([^>]*)>")
        If m.Success Then Return m.Groups(1).Value
        Return line.Substring(line.IndexOf(":"c) + 1).Trim()
    End Function

    Private Function Save_Message(ByVal from As String, ByVal rcpt As List(Of String), ByVal user As String, ByVal message As String) As String
        Dim name As String
        SyncLock var_Lock
            var_Count += 1
            name = var_Count & ".eml"
        End SyncLock
        File.WriteAllText(Path.Combine(var_Folder, name),
                          "X-Envelope-From: " & from & vbCrLf & "X-Envelope-To: " & String.Join(", ", rcpt) & vbCrLf & message,
                          New UTF8Encoding(False))
        Dim subject = Decode_Header(Header(message, "Subject"))
        Dim attachments = Regex.Matches(message, "(?:file)?name\*?=""?([^"";\r\n]+)""?", RegexOptions.IgnoreCase).
            Cast(Of Match)().Select(Function(m) Decode_Header(m.Groups(1).Value)).Distinct().ToArray()
        Write_Log("MAIL from=" & from & " to=" & String.Join(",", rcpt) & " user=" & user & " subject=" & subject &
                  " attachments=" & String.Join(",", attachments) & " file=" & name)
        Return name
    End Function

    ''' <summary>A header's value from the message's head, its folded lines joined.</summary>
    Private Function Header(ByVal message As String, ByVal name As String) As String
        Dim head = message.Split(New String() {vbCrLf & vbCrLf}, 2, StringSplitOptions.None)(0)
        Dim m = Regex.Match(head, "^" & name & ":[ \t]*(.*(?:\r\n[ \t].*)*)", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
        If Not m.Success Then Return ""
        Return Regex.Replace(m.Groups(1).Value, "\r\n[ \t]", " ")
    End Function

    ''' <summary>Decodes RFC 2047 encoded words (=?charset?B|Q?text?=).</summary>
    Public Function Decode_Header(ByVal value As String) As String
        ' Adjacent encoded words are joined without the space between them.
        value = Regex.Replace(value, "\?=\s+=\?", "?==?")
        Dim decoded = Regex.Replace(value, "=\?([^?]+)\?([BbQq])\?([^?]*)\?=",
            Function(m)
                Dim enc = Encoding.GetEncoding(m.Groups(1).Value)
                If m.Groups(2).Value.ToUpperInvariant() = "B" Then Return enc.GetString(Convert.FromBase64String(m.Groups(3).Value))
                Dim bytes As New List(Of Byte)
                Dim t = m.Groups(3).Value.Replace("_", " ")
                Dim i = 0
                While i < t.Length
                    If t(i) = "="c AndAlso i + 2 < t.Length Then
                        bytes.Add(Convert.ToByte(t.Substring(i + 1, 2), 16))
                        i += 3
                    Else
                        bytes.AddRange(enc.GetBytes(t(i).ToString()))
                        i += 1
                    End If
                End While
                Return enc.GetString(bytes.ToArray())
            End Function)
        Return decoded
    End Function

    Private Sub Write_Log(ByVal text As String)
        Dim line = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text
        Console.WriteLine(line)
        If var_LogFile Is Nothing Then Return
        SyncLock var_Lock
            File.AppendAllText(var_LogFile, line & Environment.NewLine, New UTF8Encoding(False))
        End SyncLock
    End Sub

End Module
