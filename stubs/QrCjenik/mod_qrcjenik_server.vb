'=================================================================================================
' STAND-IN FOR THE QR PRICE LIST WEB SERVICE (the .asmx that 003_ZalnoNor's mod_CJENIK_ONLINE
' calls; it can't be had here). An HTTP server on 127.0.0.1 taking SOAP 1.1 POSTs (any path) with
' the two methods the program calls:
'   WS_BPOS_TEST_USER_V7 (in_licence_ID, in_password_ID)
'       -> USER_OK#<folder> | USER_INACTIVE | USER_NOT_EXISTS
'   WS_BPOS_UPDATE_CJENIK_V7 (in_licence_ID, in_password, in_Obj: the business's var_* fields,
'       var_in_Grupe_Full_Text, var_in_Artikli_Full_Text)
'       -> ACTION_OK | USER_INACTIVE | USER_NOT_EXISTS | ERROR_<reason>
' Users: users.txt of the data folder, lines "<licence ID>|<password>|<active 1/0>"; a wrong
' password is an unknown user. A user's folder is <dataFolder>/<licence ID>. The upload is stored
' there as received, with the program's letter substitutions (chrsm_s, CHR_S, CHR_A, ...) turned
' back into their letters: objekt.txt (the var_* fields, name=value), grupe.txt (one group a line,
' fields "|"-separated, from var_in_Grupe_Full_Text split on #MAIN# and #SUB#) and artikli.txt
' (the same from var_in_Artikli_Full_Text); each upload replaces the last.
' The answer is <method>Response/<method>Result in the request's namespace; another method gets a
' SOAP fault (HTTP 500).
' Start: QrCjenik.exe <port> <dataFolder> <logFile>   (every request is one line in the log)
'=================================================================================================
Imports System.Net
Imports System.Xml

Public Module mod_qrcjenik_server

    Private var_DataFolder As String
    Private var_LogFile As String
    Private ReadOnly var_Lock As New Object
    Private ReadOnly var_Utf8 As New UTF8Encoding(False)

    Function Main(ByVal args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("Usage: QrCjenik.exe <port> <dataFolder> <logFile>")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        var_DataFolder = Path.GetFullPath(args(1))
        var_LogFile = Path.GetFullPath(args(2))

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("QR price list stand-in listening on 127.0.0.1:" & port & ", data " & var_DataFolder)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Handle_Request(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString)
            End Try
        Loop
    End Function

    Private Sub Handle_Request(ByVal context As HttpListenerContext)
        Dim body As String
        Using reader As New StreamReader(context.Request.InputStream, var_Utf8)
            body = reader.ReadToEnd()
        End Using

        Dim status As Integer = 200
        Dim answer As String
        Dim log_line As String
        Try
            Dim doc As New XmlDocument
            doc.XmlResolver = Nothing
            doc.LoadXml(body)
            Dim soap_body As XmlNode = doc.DocumentElement.ChildNodes.Cast(Of XmlNode).First(Function(n) n.LocalName = "Body")
            Dim call_node As XmlElement = soap_body.ChildNodes.OfType(Of XmlElement).First()
            Dim result As String
            Select Case call_node.LocalName
                Case "WS_BPOS_TEST_USER_V7"
                    result = Test_User(Field(call_node, "in_licence_ID"), Field(call_node, "in_password_ID"))
                Case "WS_BPOS_UPDATE_CJENIK_V7"
                    result = Update_Cjenik(call_node)
                Case Else
                    Throw New InvalidOperationException("Unknown method " & call_node.LocalName)
            End Select
            answer = "<?xml version=""1.0"" encoding=""utf-8""?>" &
                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" &
                "<soap:Body><" & call_node.LocalName & "Response xmlns=""" & call_node.NamespaceURI & """>" &
                "<" & call_node.LocalName & "Result>" & SecurityElement_Escape(result) & "</" & call_node.LocalName & "Result>" &
                "</" & call_node.LocalName & "Response></soap:Body></soap:Envelope>"
            log_line = context.Request.Headers("SOAPAction") & " " & call_node.LocalName & " licence=" & Field(call_node, "in_licence_ID") & " -> " & result
        Catch ex As Exception
            status = 500
            answer = "<?xml version=""1.0"" encoding=""utf-8""?>" &
                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><soap:Fault>" &
                "<faultcode>soap:Client</faultcode><faultstring>" & SecurityElement_Escape(ex.Message) & "</faultstring>" &
                "</soap:Fault></soap:Body></soap:Envelope>"
            log_line = "FAULT " & ex.Message
        End Try

        SyncLock var_Lock
            File.AppendAllText(var_LogFile, context.Request.HttpMethod & " " & context.Request.Url.AbsolutePath & " " & log_line & vbLf, var_Utf8)
        End SyncLock

        Dim bytes As Byte() = Encoding.UTF8.GetBytes(answer)
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.OutputStream.Close()
    End Sub

    ''' <summary>USER_OK#folder, USER_INACTIVE or USER_NOT_EXISTS, from users.txt.</summary>
    Private Function Test_User(ByVal licence_id As String, ByVal password As String) As String
        Dim users As String = Path.Combine(var_DataFolder, "users.txt")
        If File.Exists(users) Then
            For Each line As String In File.ReadAllLines(users, var_Utf8)
                If line.StartsWith("#") OrElse line.Trim = "" Then Continue For
                Dim parts As String() = line.Split("|"c)
                If parts.Length < 3 OrElse parts(0).Trim <> licence_id.Trim OrElse parts(1) <> password Then Continue For
                If parts(2).Trim <> "1" Then Return "USER_INACTIVE"
                Return "USER_OK#" & parts(0).Trim
            Next
        End If
        Return "USER_NOT_EXISTS"
    End Function

    Private Function Update_Cjenik(ByVal call_node As XmlElement) As String
        Dim user As String = Test_User(Field(call_node, "in_licence_ID"), Field(call_node, "in_password"))
        If Not user.StartsWith("USER_OK#") Then Return user
        Dim obj As XmlElement = call_node.ChildNodes.OfType(Of XmlElement).FirstOrDefault(Function(n) n.LocalName = "in_Obj")
        If obj Is Nothing Then Return "ERROR_NO_OBJECT"

        Dim grupe As List(Of String) = Split_Full_Text(Field(obj, "var_in_Grupe_Full_Text"))
        Dim artikli As List(Of String) = Split_Full_Text(Field(obj, "var_in_Artikli_Full_Text"))
        If grupe.Count = 0 Then Return "ERROR_EMPTY_GRUPE"
        If artikli.Count = 0 Then Return "ERROR_EMPTY_ARTIKLI"

        Dim folder As String = Path.Combine(var_DataFolder, user.Substring("USER_OK#".Length))
        Directory.CreateDirectory(folder)
        Dim objekt As New List(Of String)
        For Each n As XmlElement In obj.ChildNodes.OfType(Of XmlElement)
            If n.LocalName.StartsWith("var_in_") Then Continue For
            objekt.Add(n.LocalName & "=" & Decode(n.InnerText))
        Next
        File.WriteAllLines(Path.Combine(folder, "objekt.txt"), objekt, var_Utf8)
        File.WriteAllLines(Path.Combine(folder, "grupe.txt"), grupe, var_Utf8)
        File.WriteAllLines(Path.Combine(folder, "artikli.txt"), artikli, var_Utf8)
        Return "ACTION_OK"
    End Function

    ''' <summary>"a#SUB#b#MAIN#c#SUB#d" -> {"a|b", "c|d"}, letters restored.</summary>
    Private Function Split_Full_Text(ByVal text As String) As List(Of String)
        Dim ret As New List(Of String)
        For Each row As String In text.Split(New String() {"#MAIN#"}, StringSplitOptions.RemoveEmptyEntries)
            ret.Add(String.Join("|", row.Split(New String() {"#SUB#"}, StringSplitOptions.None).Select(Function(v) Decode(v))))
        Next
        Return ret
    End Function

    ''' <summary>Undoes the letter substitutions the program makes before sending.</summary>
    Private Function Decode(ByVal text As String) As String
        Return text.Replace("chrsm_wc", "č").Replace("chrsm_s", "š").Replace("chrsm_d", "đ").Replace("chrsm_c", "ć").Replace("chrsm_z", "ž") _
                   .Replace("CHR_WC", "Č").Replace("CHR_S", "Š").Replace("CHR_D", "Đ").Replace("CHR_C", "Ć").Replace("CHR_Z", "Ž").Replace("CHR_A", "&")
    End Function

    Private Function Field(ByVal parent As XmlElement, ByVal name As String) As String
        Dim n As XmlElement = parent.ChildNodes.OfType(Of XmlElement).FirstOrDefault(Function(x) x.LocalName = name)
        If n Is Nothing Then Return ""
        Return n.InnerText
    End Function

    Private Function SecurityElement_Escape(ByVal text As String) As String
        Return System.Security.SecurityElement.Escape(text)
    End Function

End Module
