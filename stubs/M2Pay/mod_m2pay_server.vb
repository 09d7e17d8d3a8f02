'=================================================================================================
' STAND-IN FOR THE M2PAY CARD TERMINAL CLOUD SERVICE, the host that 003_ZalnoNor's mod_Custom_M2PAY
' calls (it can't be had here). HTTP on 127.0.0.1 with the two routes the program uses:
'   POST /transactions                 sale or sale reversal (JSON: operation, amount in cents as
'                                      text, currency, terminal_type, serial_number, optional
'                                      tipConfiguration / originalTransactionId); header x-api-key
'        -> 200 {"statusMessage":"Operation Accepted","transactionResultId":"<id>"}
'   GET  /transactionResults/<id>      the result: an empty answer while the card holder is still at
'                                      the terminal (the first poll), then the outcome
'        -> 200 {"transactionID","statusMessage","finStatus","requestedAmount","tipAmount",
'                "totalAmount","merchantName","mid","tid","type","efttransactionID",...card fields}
'   errors -> 4xx {"error":{"statusCode":n,"name":"...","message":"..."}}
' A request is checked: the API key against settings.txt, the terminal's serial number among its
' TERMINAL lines, a positive amount; a reversal names an authorised sale. Each accepted transaction
' is stored as transactions/<id>.json in the data folder. The customer's answer at the terminal is
' read from outcome.txt when the result is asked for: its first line AUTHORISED authorises (any other
' text cancels), its further lines key=value are the card fields of the answer.
'   settings.txt: API_KEY=<key>, TERMINAL=<type>|<serial>|<tid> (one a terminal), MERCHANT_NAME=,
'                 MERCHANT_ADDRESS=, MID=
' Start: M2Pay.exe <port> <dataFolder> [logFile]   (every request is one line in the log)
'=================================================================================================
Imports System.Net
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Module mod_m2pay_server

    Private var_DataFolder As String
    Private var_LogFile As String
    Private ReadOnly var_Lock As New Object
    Private ReadOnly var_Polls As New Dictionary(Of String, Integer)

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("Usage: M2Pay.exe <port> <dataFolder> [logFile]")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        var_DataFolder = Path.GetFullPath(args(1))
        If args.Length > 2 Then var_LogFile = Path.GetFullPath(args(2))
        Directory.CreateDirectory(Path.Combine(var_DataFolder, "transactions"))

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("M2PAY stand-in listening on 127.0.0.1:" & port & ", data " & var_DataFolder)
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
        Try
            Using r As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                body = r.ReadToEnd()
            End Using
            Dim route As String = ctx.Request.Url.AbsolutePath.TrimEnd("/"c)
            Dim key As String = If(ctx.Request.Headers("x-api-key"), "")
            SyncLock var_Lock
                Dim settings = Read_Settings()
                If key = "" OrElse key <> Value(settings, "API_KEY", "") Then
                    status = 401 : answer = Error_Json(401, "Unauthorized", "No valid key found in header")
                ElseIf ctx.Request.HttpMethod = "POST" AndAlso route = "/transactions" Then
                    answer = Transaction(body, settings, status)
                ElseIf ctx.Request.HttpMethod = "GET" AndAlso route.StartsWith("/transactionResults/") Then
                    answer = Result(Uri.UnescapeDataString(route.Substring("/transactionResults/".Length)), settings, status)
                Else
                    status = 404 : answer = Error_Json(404, "NotFound", "Unknown route " & ctx.Request.HttpMethod & " " & route)
                End If
            End SyncLock
        Catch ex As Exception
            status = 500 : answer = Error_Json(500, "InternalServerError", ex.Message)
        End Try
        Log(ctx.Request.HttpMethod & " " & ctx.Request.Url.PathAndQuery & " key=" & ctx.Request.Headers("x-api-key") & " " & body.Replace(vbCr, "").Replace(vbLf, "") & " -> " & status & " " & answer)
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

    ''' <summary>A sale or a sale reversal: checked, stored, answered with its result id.</summary>
    Private Function Transaction(ByVal body As String, ByVal settings As Dictionary(Of String, String), ByRef status As Integer) As String
        Dim req As JObject
        Try
            req = JObject.Parse(body)
        Catch ex As Exception
            status = 400 : Return Error_Json(400, "BadRequest", "Invalid JSON: " & ex.Message)
        End Try
        Dim serial As String = CStr(req("serial_number"))
        Dim terminal As String() = Terminals(settings).FirstOrDefault(Function(t) t.Length > 1 AndAlso t(1) = serial)
        If terminal Is Nothing Then
            status = 404 : Return Error_Json(404, "NotFound", "Auth not available for terminal " & serial)
        End If
        Dim amount As Long
        If Not Long.TryParse(CStr(req("amount")), NumberStyles.Integer, CultureInfo.InvariantCulture, amount) OrElse amount <= 0 Then
            status = 400 : Return Error_Json(400, "BadRequest", "Invalid amount " & CStr(req("amount")))
        End If
        Dim operation As String = CStr(req("operation"))
        If operation <> "sale" Then
            ' A reversal names the sale it takes back: an authorised sale of the same amount.
            Dim orig As JObject = Load(CStr(req("originalTransactionId")))
            If orig Is Nothing OrElse CStr(orig("finStatus")) <> "AUTHORISED" Then
                status = 404 : Return Error_Json(404, "NotFound", "Original transaction not found: " & CStr(req("originalTransactionId")))
            End If
            If CLng(orig("requestedAmount")) <> amount Then
                status = 400 : Return Error_Json(400, "BadRequest", "Amount differs from the original transaction")
            End If
        End If
        Dim id As String = "TR" & Guid.NewGuid().ToString("N").Substring(0, 16).ToUpperInvariant()
        Dim stored As New JObject From {
            {"transactionResultId", id}, {"operation", operation}, {"requestedAmount", amount},
            {"currency", CStr(req("currency"))}, {"terminal_type", CStr(req("terminal_type"))},
            {"serial_number", serial}, {"tid", terminal(If(terminal.Length > 2, 2, 1))},
            {"originalTransactionId", If(CStr(req("originalTransactionId")), "")},
            {"request", req}, {"finStatus", ""}}
        Save(id, stored)
        Return New JObject From {{"statusMessage", "Operation Accepted"}, {"transactionResultId", id}}.ToString(Formatting.None)
    End Function

    ''' <summary>The transaction's result: "" on the first poll, then the outcome from outcome.txt.</summary>
    Private Function Result(ByVal id As String, ByVal settings As Dictionary(Of String, String), ByRef status As Integer) As String
        Dim t As JObject = Load(id)
        If t Is Nothing Then
            status = 404 : Return Error_Json(404, "NotFound", "Transaction result not found: " & id)
        End If
        If CStr(t("finStatus")) = "" Then
            Dim n As Integer = If(var_Polls.ContainsKey(id), var_Polls(id), 0) + 1
            var_Polls(id) = n
            If n = 1 Then Return ""
            ' The card holder's answer at the terminal.
            Dim lines As String() = If(File.Exists(Path.Combine(var_DataFolder, "outcome.txt")), File.ReadAllLines(Path.Combine(var_DataFolder, "outcome.txt")), New String() {})
            Dim authorised As Boolean = lines.Length > 0 AndAlso lines(0).Trim().ToUpperInvariant() = "AUTHORISED"
            Dim amount As Long = CLng(t("requestedAmount"))
            Dim isSale As Boolean = CStr(t("operation")) = "sale"
            t("finStatus") = If(authorised, "AUTHORISED", "CANCELLED")
            t("statusMessage") = If(authorised, "Transakcija odobrena", "Transakcija je otkazana")
            t("transactionID") = id
            t("efttransactionID") = Guid.NewGuid().ToString()
            t("type") = If(isSale, "SALE", "VOID_SALE")
            t("originalEFTTransactionID") = If(isSale, "", CStr(Load(CStr(t("originalTransactionId")))("efttransactionID")))
            t("tipAmount") = 0
            t("totalAmount") = If(authorised, amount, 0)
            t("merchantName") = Value(settings, "MERCHANT_NAME", "")
            t("merchantAddress") = Value(settings, "MERCHANT_ADDRESS", "")
            t("mid") = Value(settings, "MID", "")
            If authorised Then
                t("authorisationCode") = (Math.Abs(id.GetHashCode()) Mod 1000000).ToString("000000")
                t("rrn") = Now.ToString("yyMMddHHmmss")
                For Each l In lines.Skip(1)
                    Dim i As Integer = l.IndexOf("="c)
                    If i > 0 Then t(l.Substring(0, i).Trim()) = l.Substring(i + 1).Trim()
                Next
            End If
            Save(id, t)
        End If
        Dim ret As JObject = CType(t.DeepClone(), JObject)
        ret.Remove("request") : ret.Remove("operation") : ret.Remove("transactionResultId")
        ret.Remove("serial_number") : ret.Remove("terminal_type") : ret.Remove("originalTransactionId") : ret.Remove("currency")
        Return ret.ToString(Formatting.None)
    End Function

    Private Function Terminals(ByVal settings As Dictionary(Of String, String)) As List(Of String())
        Dim ret As New List(Of String())
        For Each l In File.ReadAllLines(Path.Combine(var_DataFolder, "settings.txt"))
            If l.StartsWith("TERMINAL=") Then ret.Add(l.Substring(9).Split("|"c).Select(Function(s) s.Trim()).ToArray())
        Next
        Return ret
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

    Private Function Value(ByVal settings As Dictionary(Of String, String), ByVal key As String, ByVal fallback As String) As String
        Return If(settings.ContainsKey(key), settings(key), fallback)
    End Function

    Private Function Load(ByVal id As String) As JObject
        If id Is Nothing OrElse id = "" OrElse id.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Return Nothing
        Dim f As String = Path.Combine(var_DataFolder, "transactions", id & ".json")
        If Not File.Exists(f) Then Return Nothing
        Return JObject.Parse(File.ReadAllText(f))
    End Function

    Private Sub Save(ByVal id As String, ByVal t As JObject)
        File.WriteAllText(Path.Combine(var_DataFolder, "transactions", id & ".json"), t.ToString())
    End Sub

    Private Function Error_Json(ByVal code As Integer, ByVal name As String, ByVal message As String) As String
        Return New JObject From {{"error", New JObject From {{"statusCode", code}, {"name", name}, {"message", message}}}}.ToString(Formatting.None)
    End Function

    Private Sub Log(ByVal line As String)
        Console.WriteLine(line)
        If var_LogFile Is Nothing Then Return
        SyncLock var_Lock
            File.AppendAllText(var_LogFile, line & vbLf)
        End SyncLock
    End Sub

End Module
