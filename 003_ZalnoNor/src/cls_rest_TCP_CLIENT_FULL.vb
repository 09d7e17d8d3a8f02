Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' Serves one accepted TCP connection from a handheld client. The constructor starts an
''' asynchronous read. OnReceive collects one request of the form COMMAND#SERIAL#PARAM and checks
''' the serial against the user list and the business year against the clock. It then hands the
''' parameter to a parser below, which calls the matching RemoteOrder_StartOption_ method on the
''' owner form. In the normal path one reply line is sent and the form is asked to drop the client,
''' so each connection carries one request and one reply.
''' </summary>
Public Class cls_rest_TCP_CLIENT_FULL
    ''' <summary>
    ''' Stream taken from the client in the constructor; all reads and writes in this class go
    ''' through the Socket underneath, not through this stream.
    ''' </summary>
    Dim var_clientStream As NetworkStream
    ''' <summary>
    ''' The accepted connection; SendData writes replies through its Client socket, and OnReceive
    ''' works on the same socket via the StateObject.
    ''' </summary>
    Public var_TCPclient As TcpClient
    ''' <summary>
    ''' Form that owns the list of connections; used for debug output, for DisconnectClient and for
    ''' every business operation a command triggers.
    ''' </summary>
    Public var_owner_form As frm_MAIN
    ''' <summary>
    ''' Remote address and port as text, read once in the constructor; DisconnectClient receives
    ''' this pair to identify the client in most paths, so it must not change after construction.
    ''' </summary>
    Public var_CL_IP As String
    Public var_CL_PORT As String

    ''' <summary>
    ''' Leaves every field Nothing and starts no receive; only the constructor that takes a form and
    ''' a client prepares a working connection.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Stores the owner form and the client, then starts the first asynchronous read; from then on
    ''' OnReceive runs on a thread-pool thread whenever data or a close arrives. Any exception here,
    ''' for example a client that is already gone so RemoteEndPoint cannot be read, is only written
    ''' to the error log and the object stays partly set up.
    ''' </summary>
    Sub New(ByVal parent_form As frm_MAIN, ByVal in_tcpClient As TcpClient)
        Try
            var_owner_form = parent_form
            var_TCPclient = in_tcpClient
            var_clientStream = in_tcpClient.GetStream()
            Dim theSocPkt As New StateObject()
            theSocPkt.workSocket = var_TCPclient.Client
            ' Asks for up to 4096 bytes at offset 0, so the StateObject buffer must be at least
            ' 4096 bytes long; the StateObject travels to OnReceive as the AsyncState of the
            ' IAsyncResult.
            var_TCPclient.Client.BeginReceive(theSocPkt.buffer, 0, 4096, SocketFlags.None, AddressOf OnReceive, theSocPkt)
            ' The endpoint is cast to IPEndPoint to split it into address text and port number
            ' text.
            var_CL_IP = CType(var_TCPclient.Client.RemoteEndPoint, System.Net.IPEndPoint).Address.ToString
            var_CL_PORT = CType(var_TCPclient.Client.RemoteEndPoint, System.Net.IPEndPoint).Port.ToString
        Catch ex As Exception
            ' Constructor failures are logged with the full exception text and are not rethrown to
            ' the code that accepted the client.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4012008060" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Completion callback for every BeginReceive on this connection. It recovers the StateObject
    ''' from ar.AsyncState and ends the read with EndReceive. It then drains any further bytes and
    ''' processes the text as one request. A zero-byte read, a socket error or any other failure
    ''' makes the form drop the client and closes the socket.
    ''' </summary>
    Public Sub OnReceive(ByVal ar As IAsyncResult)
        Try
            Dim so As StateObject = CType(ar.AsyncState, StateObject)
            Dim s As Socket = so.workSocket
            ' When the socket already reports not connected, the form is told using the address
            ' stored at construction, and EndReceive is never called for this read.
            If s.Connected = False Then
                var_owner_form.DisconnectClient(var_CL_IP, var_CL_PORT)
                Exit Sub
            End If
            ' Reads the endpoint again from the socket; these copies name the client in the debug
            ' lines and in the disconnect calls made on a close or an error inside this callback.
            Dim ipEnd As System.Net.IPEndPoint = CType(s.RemoteEndPoint, System.Net.IPEndPoint)
            Dim in_ClientIP2 As String
            Dim in_ClientPort2 As String
            in_ClientIP2 = ipEnd.Address.ToString
            in_ClientPort2 = ipEnd.Port.ToString

            Dim in_CL_IP As String = in_ClientIP2
            Dim in_CL_PORT As String = in_ClientPort2


            If s.Connected Then
                Try
                    ' EndReceive returns the byte count of the first chunk, or throws
                    ' SocketException when the connection failed; that case is handled by the
                    ' first Catch below.
                    Dim read As Integer = s.EndReceive(ar)
                    ' A count of zero means the remote side has shut down its sending side; that
                    ' case is handled in the Else branch.
                    If read > 0 Then
                        ' Clears text left from any earlier read on this StateObject, so the
                        ' message always starts empty.
                        so.sb.Remove(0, so.sb.Length)
                        ' A long order comes in more than one piece (over 4096 bytes, or several TCP segments):
                        ' what the client goes on sending is read into the same message.
                        Dim utf8 As Decoder = Encoding.UTF8.GetDecoder()
                        ' A VB array bound is the upper index, so this holds BufferSize + 1 chars,
                        ' enough for any chunk of at most BufferSize bytes because UTF-8 never
                        ' yields more chars than bytes. The single Decoder keeps an incomplete
                        ' multi-byte sequence from the end of one chunk and completes it with the
                        ' next chunk.
                        Dim chars(StateObject.BufferSize) As Char
                        so.sb.Append(chars, 0, utf8.GetChars(so.buffer, 0, read, chars, 0))
                        ' Poll waits up to 500000 microseconds, half a second, for readable data.
                        ' The loop keeps reading while bytes are queued, so a message ends once
                        ' the client pauses for half a second. Poll also reports a closed
                        ' connection as readable; Available is then 0 and the loop stops.
                        While s.Poll(500000, SelectMode.SelectRead) AndAlso s.Available > 0
                            ' Synchronous read into the same buffer; the previous chunk is already
                            ' decoded into sb, so overwriting the bytes loses nothing.
                            read = s.Receive(so.buffer, 0, StateObject.BufferSize, SocketFlags.None)
                            so.sb.Append(chars, 0, utf8.GetChars(so.buffer, 0, read, chars, 0))
                        End While
                        ' Trim strips surrounding whitespace, including a trailing CR or LF the
                        ' client may send, so the command name compares exactly in the Select
                        ' below.
                        Dim messageText As String = so.sb.ToString().Trim()

                        ' Logged before any check; ManagedThreadId shows which pool thread runs
                        ' this callback.
                        var_owner_form.DebugWindow_InsertText("RECEIVE - IP: " & in_CL_IP & " - PORT: " & in_CL_PORT & " - THREAD ID: " & Thread.CurrentThread.ManagedThreadId & " - MSG: " & messageText)

                        'START NEXT RECEIVE
                        s.BeginReceive(so.buffer, 0, 4096, SocketFlags.None, AddressOf OnReceive, so)

                        ' Reply text; every path below that reaches SendData has set it first.
                        Dim sendText As String = ""
                        'OBRADA PRIMLJENOG STRINGA
                        Dim splitPrimljeni() As String = messageText.Split("#"c)
                        Dim Command As String = ""
                        Dim ANDROID_SERIAL As String = ""
                        Dim CommandParam As String = ""

                        ' Example: "NAR_DET#S1#42" gives Command "NAR_DET", serial "S1" and
                        ' parameter "42". Parts that are missing stay "". Any text after a third
                        ' '#' is dropped, so a parameter cannot contain '#'.
                        If splitPrimljeni.Length > 0 Then Command = splitPrimljeni(0)
                        If splitPrimljeni.Length > 1 Then ANDROID_SERIAL = splitPrimljeni(1)
                        If splitPrimljeni.Length > 2 Then CommandParam = splitPrimljeni(2)


                        'PROVJERA USERA S DATABASE LISTE
                        Dim androidUserRow As DataRow = varConfig_BLUEPOS_SERVER_USERS.Get_Android_User_Row(ANDROID_SERIAL)
                        'ANDROID USER DOES NOT EXIST - SEND DATA AND DISCONECT CLIENT AND EXIT SUB
                        If androidUserRow Is Nothing Then
                            ' For an unknown serial the client gets ERR_UNKNOWN_DEVICE and a LF.
                            ' The callback thread then waits two seconds and the client is
                            ' dropped; no command runs.
                            sendText = "ERR_UNKNOWN_DEVICE"

                            SendData(sendText & vbLf)
                            ' The two-second pause blocks this pool thread; the disconnect request
                            ' follows only after it.
                            Thread.Sleep(2000)
                            var_owner_form.DisconnectClient(var_CL_IP, var_CL_PORT)
                            Exit Sub
                        End If

                        ' Commands run only while the configured business year equals the calendar
                        ' year of the server clock; otherwise the reply is SERVER_ERR and the
                        ' client is dropped the same way as an unknown device.
                        If var_Config_DBASE.CurrentBussinessYear <> Now.Year Then
                            sendText = "SERVER_ERR"

                            SendData(sendText & vbLf)
                            Thread.Sleep(2000)
                            var_owner_form.DisconnectClient(var_CL_IP, var_CL_PORT)
                            Exit Sub
                        End If

                        Try
                            ' Command names match exactly and case-sensitively. Each handler
                            ' parses CommandParam itself and returns the reply text, or SERVER_ERR
                            ' when parsing or the form call throws. OTV_RAC_LIST passes an empty
                            ' parameter whatever the client sent.
                            Select Case Command
                                Case "BPOSTEST"
                                    sendText = Android_ReceiveCommand_TEST(ANDROID_SERIAL)
                                Case "BPOSSYNC"
                                    sendText = Android_ReceiveCommand_SYNC_DATA(ANDROID_SERIAL)
                                Case "MESSAGE"
                                    sendText = Android_ReceiveCommand_PORUKA(ANDROID_SERIAL, CommandParam)
                                Case "FINIZV"
                                    sendText = Android_ReceiveCommand_IZVJESCE_FINANCIJSKO(ANDROID_SERIAL, CommandParam)
                                Case "FINIZV_WEITER"
                                    sendText = Android_ReceiveCommand_IZVJESCE_FINANCIJSKO_KONOBAR(ANDROID_SERIAL, CommandParam)
                                Case "SKLAD"
                                    sendText = Android_ReceiveCommand_IZVJESCE_STANJE_SKLADISTA(ANDROID_SERIAL, CommandParam)
                                Case "ORDER"
                                    sendText = Android_ReceiveCommand_NARUDZBA_CREATE(ANDROID_SERIAL, CommandParam)
                                Case "ORDER_CANCEL"
                                    sendText = Android_ReceiveCommand_NARUDZBA_CANCEL(ANDROID_SERIAL, CommandParam)
                                Case "ORDER_TABLES_INFO"
                                    sendText = Android_ReceiveCommand_NARUDZBA_LISTA_STOLOVA_ZA_NARUDZBU(ANDROID_SERIAL, CommandParam)
                                Case "ORDER_OPEN_TABLES"
                                    sendText = Android_ReceiveCommand_NARUDZBA_LISTA_STOLOVA_ZA_IZDAVANJE_RACUNA(ANDROID_SERIAL, CommandParam)
                                Case "ORDER_BILL_DETAILS"
                                    sendText = Android_ReceiveCommand_NARUDZBA_RACUN_DETALJI(ANDROID_SERIAL, CommandParam)
                                Case "ORDER_BILL_CLOSE"
                                    sendText = Android_ReceiveCommand_NARUDZBA_RACUN_ZAKLJUCAK(ANDROID_SERIAL, CommandParam)
                                Case "BILL_CREATE"
                                    sendText = Android_ReceiveCommand_RACUN_ZAKLJUCAK(ANDROID_SERIAL, CommandParam)
                                Case "NAR_LIST"
                                    sendText = Android_ReceiveCommand_LISTA_NARUDZBE_LISTA(ANDROID_SERIAL, CommandParam)
                                Case "NAR_DET"
                                    sendText = Android_ReceiveCommand_LISTA_NARUDZBE_DETALJI(ANDROID_SERIAL, CommandParam)
                                Case "OTV_RAC_LIST"
                                    sendText = Android_ReceiveCommand_LISTA_OTVORENI_RACUN_LISTA(ANDROID_SERIAL, "")
                                Case "OTV_RAC_DET"
                                    sendText = Android_ReceiveCommand_LISTA_OTVORENI_RACUN_DETALJI(ANDROID_SERIAL, CommandParam)
                                Case "BILL_LIST"
                                    sendText = Android_ReceiveCommand_LISTA_RACUNI_LISTA(ANDROID_SERIAL, CommandParam)
                                Case "BILL_DETAILS"
                                    sendText = Android_ReceiveCommand_LISTA_RACUNI_DETALJI_PRINT_LAYOUT(ANDROID_SERIAL, CommandParam)
                                Case "RES_CREATE"
                                    sendText = Android_ReceiveCommand_REZERVACIJA_INSERT(ANDROID_SERIAL, CommandParam)
                                Case "RES_UPDATE"
                                    sendText = Android_ReceiveCommand_REZERVACIJA_UPDATE(ANDROID_SERIAL, CommandParam)
                                Case "RES_DELETE"
                                    sendText = Android_ReceiveCommand_REZERVACIJA_DELETE(ANDROID_SERIAL, CommandParam)
                                Case "RES_DETAILS"
                                    sendText = Android_ReceiveCommand_REZERVACIJA_DETALJI(ANDROID_SERIAL, CommandParam)
                                Case "RES_KONOBAR_DAY"
                                    sendText = Android_ReceiveCommand_REZERVACIJE_LISTA_DNEVNA_ZA_KONOBARA(ANDROID_SERIAL, CommandParam)
                                Case "RES_DAY"
                                    sendText = Android_ReceiveCommand_REZERVACIJE_LISTA_DNEVNA(ANDROID_SERIAL, CommandParam)
                                Case "RES_FREE_TABLES_DAY"
                                    sendText = Android_ReceiveCommand_REZERVACIJE_LISTA_SLOBODNI_STOLOVI(ANDROID_SERIAL, CommandParam)
                                ' An unknown command name still gets a SERVER_ERR line before the
                                ' client is dropped.
                                Case Else
                                    sendText = "SERVER_ERR"
                            End Select

                        Catch ex As System.Exception
                            ' Catches anything a handler lets escape, so a reply line is still
                            ' sent.
                            sendText = "SERVER_ERR"
                        End Try

                        ' The pauses before and after sending hold this pool thread about 1.6
                        ' seconds per request; the disconnect request comes right after the second
                        ' pause.
                        Thread.Sleep(800)
                        SendData(sendText & vbLf)
                        Thread.Sleep(800)
                        ' Disconnects by the address captured in the constructor, so each
                        ' connection ends after its first request.
                        var_owner_form.DisconnectClient(var_CL_IP, var_CL_PORT)
                    Else
                        ' When the client closes, the form drops it using the address read in this
                        ' callback, and the socket is closed here as well.
                        var_owner_form.DisconnectClient(in_CL_IP, in_CL_PORT)
                        s.Close()
                    End If
                Catch socketException As SocketException
                    ' The condition holds for every error code except 10004 and 10053. For those
                    ' two codes the socket is left open, and no new receive is started from this
                    ' callback.
                    If (socketException.ErrorCode = 10054) Or ((socketException.ErrorCode <> 10004) And (socketException.ErrorCode <> 10053)) Then
                        var_owner_form.DisconnectClient(in_CL_IP, in_CL_PORT)
                        var_owner_form.DebugWindow_InsertText("ON RECEIVE ERROR SERVER IS CLOSING CONNECTION - IP: " & in_CL_IP & " - PORT: " & in_CL_PORT & " - THREAD ID: " & Thread.CurrentThread.ManagedThreadId)
                        s.Close()
                        s = Nothing
                    End If
                Catch ex As Exception
                    ' Any other failure while reading or processing is logged with the exception
                    ' text; the client is dropped and the socket closed, as in the socket-error
                    ' path.
                    mod_LOG_ERRORS.mod_log_ErrorFileWrite("4012008040" & vbCrLf & ex.ToString)
                    var_owner_form.DisconnectClient(in_CL_IP, in_CL_PORT)
                    var_owner_form.DebugWindow_InsertText("ON RECEIVE ERROR SERVER IS CLOSING CONNECTION - IP: " & in_CL_IP & " - PORT: " & in_CL_PORT & " - THREAD ID: " & Thread.CurrentThread.ManagedThreadId)
                    s.Close()
                    s = Nothing

                End Try

            End If
        Catch ex As Exception
            ' Last resort for failures outside the inner Try, such as reading RemoteEndPoint of a
            ' disposed socket; these are only logged.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4012008050" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the text in one blocking Send on the client socket and echoes it to the debug window.
    ''' Callers append LF as the reply terminator. On failure the form is asked to drop the client,
    ''' and the exception is not passed on to the caller.
    ''' </summary>
    Public Sub SendData(ByVal send_text As String)
        Try
            ' Encoding.ASCII turns every character outside ASCII into '?', so a reply reaches the
            ' client unchanged only when it is plain ASCII.
            Dim sendBytes() As Byte = Encoding.ASCII.GetBytes(send_text)
            var_TCPclient.Client.Send(sendBytes)
            var_owner_form.DebugWindow_InsertText("SERVER SENDS DATA: - IP: " & var_CL_IP & " - PORT: " & var_CL_PORT & " - THREAD ID: " & Thread.CurrentThread.ManagedThreadId & " - MSG: " & send_text)
        Catch ex As Exception
            var_owner_form.DisconnectClient(var_CL_IP, var_CL_PORT)
            var_owner_form.DebugWindow_InsertText("SERVER SENDS ERROR, CLOSING CONNECTION - IP: " & var_CL_IP & " - PORT: " & var_CL_PORT & " - THREAD ID: " & Thread.CurrentThread.ManagedThreadId)
        End Try
    End Sub

#Region "ANDROID COMMANDS"
    ''' <summary>
    ''' Handlers for the commands dispatched in OnReceive. Each one parses its parameter text, calls
    ''' one method on the owner form and returns that method's string. A parse failure (a missing
    ''' field, non-numeric text or an impossible date) or any exception from the form becomes
    ''' SERVER_ERR, and none of them reaches OnReceive.
    ''' </summary>
    Function Android_ReceiveCommand_TEST(ByVal in_AndroidSerial As String) As String
        Try
            Dim output As String = var_owner_form.RemoteOrder_StartOption_TEST(in_AndroidSerial)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Takes only the serial; whatever parameter came with BPOSSYNC is not used.
    ''' </summary>
    Function Android_ReceiveCommand_SYNC_DATA(ByVal in_AndroidSerial As String) As String
        Try
            Dim output As String = var_owner_form.RemoteOrder_StartOption_SYNC_DATA(in_AndroidSerial)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' The MESSAGE parameter is passed to the form unchanged, apart from the trimming done on the
    ''' whole request.
    ''' </summary>
    Function Android_ReceiveCommand_PORUKA(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim output As String = var_owner_form.RemoteOrder_StartOption_PORUKA(in_AndroidSerial, InText)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Parameter "tariff;start-end", where each date is written year.month.day. A missing ';' or
    ''' '-' leaves an index out of range, which ends as SERVER_ERR.
    ''' </summary>
    Function Android_ReceiveCommand_IZVJESCE_FINANCIJSKO(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split(";"c)

            Dim x_TARIFA_ID As Integer = CInt(z_String(0))
            Dim dates() As String
            ' Splitting on '-' means the date parts themselves cannot contain '-'.
            dates = z_String(1).Split("-"c)
            Dim x_Date_Start() As String = dates(0).Split("."c)
            Dim x_Date_End() As String = dates(1).Split("."c)

            ' Parts are taken as year, month and day in that order; a month above 12 or a day past
            ' the month's end makes the Date constructor throw.
            Dim START_DATE As New Date(CInt(x_Date_Start(0)), CInt(x_Date_Start(1)), CInt(x_Date_Start(2)))
            Dim END_DATE As New Date(CInt(x_Date_End(0)), CInt(x_Date_End(1)), CInt(x_Date_End(2)))

            Dim output As String = var_owner_form.RemoteOrder_StartOption_IZVJESCE_FINANCIJSKO(in_AndroidSerial, START_DATE, END_DATE)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Same "tariff;start-end" format and year.month.day order as FINIZV, but here the tariff
    ''' number is passed on to the form together with both dates.
    ''' </summary>
    Function Android_ReceiveCommand_IZVJESCE_FINANCIJSKO_KONOBAR(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split(";"c)

            Dim x_TARIFA_ID As Integer = CInt(z_String(0))
            Dim dates() As String
            dates = z_String(1).Split("-"c)
            Dim x_Date_Start() As String = dates(0).Split("."c)
            Dim x_Date_End() As String = dates(1).Split("."c)

            Dim START_DATE As New Date(CInt(x_Date_Start(0)), CInt(x_Date_Start(1)), CInt(x_Date_Start(2)))
            Dim END_DATE As New Date(CInt(x_Date_End(0)), CInt(x_Date_End(1)), CInt(x_Date_End(2)))

            Dim output As String = var_owner_form.RemoteOrder_StartOption_IZVJESCE_FINANCIJSKO_KONOBAR(in_AndroidSerial, x_TARIFA_ID, START_DATE, END_DATE)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Parameter has eight ';' fields: x_TARIFA_ID, x_KONOBAR_ID and x_ARTIKAL_ID, then year,
    ''' month, day, hour and minute of the date; seconds are always 0.
    ''' </summary>
    Function Android_ReceiveCommand_IZVJESCE_STANJE_SKLADISTA(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split(";"c)

            Dim x_TARIFA_ID As Integer = CInt(z_String(0))
            Dim x_KONOBAR_ID As Integer = CInt(z_String(1))
            Dim x_ARTIKAL_ID As Integer = CInt(z_String(2))
            Dim x_Date As New Date(CInt(z_String(3)), CInt(z_String(4)), CInt(z_String(5)), CInt(z_String(6)), CInt(z_String(7)), 0)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_IZVJESCE_STANJE_SKLADISTA(in_AndroidSerial, x_Date, x_TARIFA_ID, x_KONOBAR_ID, x_ARTIKAL_ID)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Parameter is a header "table;bill" followed by one '='-separated segment per ordered line,
    ''' "article;quantity;price;options". Example "5;12=101;2,00;3,50;X" gives table 5, bill 12 and
    ''' one item: article 101, quantity 2.0, price text "3,50" and options "X".
    ''' </summary>
    Function Android_ReceiveCommand_NARUDZBA_CREATE(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            'STOL ; RACUN ID=ARTIKAL; KOLICINA; CJENA; OPCIJE

            Dim zStringPrimljeni() As String = InText.Split("="c)

            Dim x_STOL_ID As Integer
            Dim x_RACUN_ID As Integer

            ' The upper bound Length - 2 gives Length - 1 elements, one per item segment, filled
            ' at index y - 1; a header with no items yields empty arrays.
            Dim zARTIKAL_ID_Niz(zStringPrimljeni.Length - 2) As Integer
            Dim zKOLICINA_Niz(zStringPrimljeni.Length - 2) As Double
            Dim zCIJENA_Niz(zStringPrimljeni.Length - 2) As String
            Dim zOPCIJE_Niz(zStringPrimljeni.Length - 2) As String

            Dim zStringItemsSplit() As String

            Dim y As Integer
            For y = 0 To zStringPrimljeni.Length - 1
                zStringItemsSplit = zStringPrimljeni(y).Split(";"c)

                If y = 0 Then
                    'PRVI ITEM U LISTI SADRZI ID STOLA I ID RACUNA
                    x_STOL_ID = CInt(zStringItemsSplit(0))
                    x_RACUN_ID = CInt(zStringItemsSplit(1))
                Else
                    'SVI OSTALI ITEMI SADRZE ID ARTIKLA, KOLICINU I CIJENU
                    zARTIKAL_ID_Niz(y - 1) = CInt(zStringItemsSplit(0))
                    ' Quantity uses the "whole,fraction" form read by API_GetDoubleFromString;
                    ' price and options are passed on as text.
                    zKOLICINA_Niz(y - 1) = API_GetDoubleFromString(zStringItemsSplit(1))
                    zCIJENA_Niz(y - 1) = zStringItemsSplit(2)
                    ' An item with fewer than four fields throws here. A trailing '=' leaves an
                    ' empty last segment whose CInt fails, so the whole order is answered with
                    ' SERVER_ERR.
                    zOPCIJE_Niz(y - 1) = zStringItemsSplit(3)

                End If
            Next

            Dim output As String = var_owner_form.RemoteOrder_StartOption_NARUDZBA_CREATE(in_AndroidSerial, x_STOL_ID, x_RACUN_ID, zARTIKAL_ID_Niz, zKOLICINA_Niz, zCIJENA_Niz, zOPCIJE_Niz)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Header "table;bill", then items "code;quantity". Each code is looked up as an article sifra
    ''' and becomes one row of ar_id_pk, ar_sifra and ar_Kolicina in the table handed to the form.
    ''' </summary>
    Function Android_ReceiveCommand_NARUDZBA_CANCEL(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            'STOL ; RACUN ID=ARTIKALID; KOLICINA

            Dim zStringPrimljeni() As String = InText.Split("="c)

            Dim x_STOL_ID As Integer
            Dim x_RACUN_ID As Integer

            Dim zStringItemsSplit() As String
            Dim x_ITEM_SIFRA As Integer
            Dim x_ITEM_ARTIKAL_ID As Integer
            Dim x_ITEM_KOLICINA As Double
            Dim x_ITEM_KOLICINA_string As String

            Dim tt_IZ_ANDROID As New DataTable
            tt_IZ_ANDROID.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
            tt_IZ_ANDROID.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            tt_IZ_ANDROID.Columns.Add("ar_Kolicina", Type.GetType("System.Double"))

            Dim rowARTIKAL As DataRow

            Dim y As Integer
            For y = 0 To zStringPrimljeni.Length - 1
                zStringItemsSplit = zStringPrimljeni(y).Split(";"c)

                If y = 0 Then
                    'PRVI ITEM U LISTI SADRZI ID STOLA I ID RACUNA
                    x_STOL_ID = CInt(zStringItemsSplit(0))
                    x_RACUN_ID = CInt(zStringItemsSplit(1))
                Else
                    x_ITEM_SIFRA = CInt(zStringItemsSplit(0))

                    rowARTIKAL = modKonobar_Get_ARTIKAL_BySifra_Row(x_ITEM_SIFRA)
                    ' A code with no matching article is still added, with -1 in ar_id_pk, so the
                    ' form receives every line the client sent.
                    If rowARTIKAL IsNot Nothing Then
                        x_ITEM_ARTIKAL_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(rowARTIKAL.Item("ar_id_pk")))
                    Else
                        x_ITEM_ARTIKAL_ID = -1
                    End If

                    x_ITEM_KOLICINA_string = zStringItemsSplit(1)
                    x_ITEM_KOLICINA = API_GetDoubleFromString(x_ITEM_KOLICINA_string)

                    tt_IZ_ANDROID.Rows.Add(x_ITEM_ARTIKAL_ID, x_ITEM_SIFRA, x_ITEM_KOLICINA)

                End If
            Next

            Dim output As String = var_owner_form.RemoteOrder_StartOption_NARUDZBA_CANCEL(in_AndroidSerial, x_STOL_ID, x_RACUN_ID, tt_IZ_ANDROID)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    Function Android_ReceiveCommand_NARUDZBA_LISTA_STOLOVA_ZA_NARUDZBU(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim x_TARIFA_ID As Integer = CInt(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_NARUDZBA_LISTA_STOLOVA_ZA_NARUDZBU(in_AndroidSerial, x_TARIFA_ID)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    Function Android_ReceiveCommand_NARUDZBA_LISTA_STOLOVA_ZA_IZDAVANJE_RACUNA(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim x_TARIFA_ID As Integer = CInt(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_NARUDZBA_LISTA_STOLOVA_ZA_IZDAVANJE_RACUNA(in_AndroidSerial, x_TARIFA_ID)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    Function Android_ReceiveCommand_NARUDZBA_RACUN_DETALJI(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split(";"c)

            Dim x_TARIFA_ID As Integer = CInt(z_String(0))
            Dim x_ID_RACUN As Integer = CInt(z_String(1))

            Dim output As String = var_owner_form.RemoteOrder_StartOption_NARUDZBA_RACUN_DETALJI(in_AndroidSerial, x_TARIFA_ID, x_ID_RACUN)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    Function Android_ReceiveCommand_NARUDZBA_RACUN_ZAKLJUCAK(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split(";"c)

            Dim x_TARIFA_ID As Integer = CInt(z_String(0))
            Dim x_ID_RACUN As Integer = CInt(z_String(1))
            Dim x_RACUN_NAPLACEN As String = z_String(2)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_NARUDZBA_RACUN_ZAKLJUCAK(in_AndroidSerial, x_TARIFA_ID, x_ID_RACUN, x_RACUN_NAPLACEN)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Header "table;bill;x_NAPLACENO", where the third field stays text, then items
    ''' "article;quantity". Unlike ORDER, items carry no price or options.
    ''' </summary>
    Function Android_ReceiveCommand_RACUN_ZAKLJUCAK(ByVal AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim zStringPrimljeni() As String = InText.Split("="c)

            Dim x_STOL_ID As Integer
            Dim x_RACUN_ID As Integer
            Dim x_NAPLACENO As String = ""

            Dim zARTIKAL_ID_Niz(zStringPrimljeni.Length - 2) As Integer
            Dim zKOLICINA_Niz(zStringPrimljeni.Length - 2) As Double

            Dim zStringItemsSplit() As String

            Dim y As Integer
            For y = 0 To zStringPrimljeni.Length - 1
                zStringItemsSplit = zStringPrimljeni(y).Split(";"c)

                If y = 0 Then
                    'PRVI ITEM U LISTI SADRZI ID STOLA I ID RACUNA
                    x_STOL_ID = CInt(zStringItemsSplit(0))
                    x_RACUN_ID = CInt(zStringItemsSplit(1))
                    x_NAPLACENO = zStringItemsSplit(2)
                Else
                    zARTIKAL_ID_Niz(y - 1) = CInt(zStringItemsSplit(0))
                    zKOLICINA_Niz(y - 1) = API_GetDoubleFromString(zStringItemsSplit(1))

                End If
            Next

            Dim output As String = var_owner_form.RemoteOrder_StartOption_RACUN_ZAKLJUCAK(AndroidSerial, x_STOL_ID, x_RACUN_ID, x_NAPLACENO, zARTIKAL_ID_Niz, zKOLICINA_Niz)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Parameter "start-end" with each date written day.month.year; the indexes 2, 1, 0 reverse it
    ''' into the Date constructor, the opposite order to the FINIZV parameter.
    ''' </summary>
    Function Android_ReceiveCommand_LISTA_NARUDZBE_LISTA(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split("-"c)
            Dim x_Date_Start() As String = z_String(0).Split("."c)
            Dim x_Date_End() As String = z_String(1).Split("."c)

            Dim START_DATE As New Date(CInt(x_Date_Start(2)), CInt(x_Date_Start(1)), CInt(x_Date_Start(0)))
            Dim END_DATE As New Date(CInt(x_Date_End(2)), CInt(x_Date_End(1)), CInt(x_Date_End(0)))

            Dim output As String = var_owner_form.RemoteOrder_StartOption_LISTA_NARUDZBE_LISTA(in_AndroidSerial, START_DATE, END_DATE)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' The whole parameter must be the numeric order id, for example "42".
    ''' </summary>
    Function Android_ReceiveCommand_LISTA_NARUDZBE_DETALJI(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim x_ID_NARUDZBE As Integer = CInt(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_LISTA_NARUDZBE_DETALJI(in_AndroidSerial, x_ID_NARUDZBE)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' inText is not read; OnReceive always passes "".
    ''' </summary>
    Function Android_ReceiveCommand_LISTA_OTVORENI_RACUN_LISTA(ByVal in_AndroidSerial As String, ByVal inText As String) As String
        Try
            Dim output As String = var_owner_form.RemoteOrder_StartOption_LISTA_OTVORENI_RACUN_LISTA(in_AndroidSerial)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' The whole parameter must be the numeric bill id.
    ''' </summary>
    Function Android_ReceiveCommand_LISTA_OTVORENI_RACUN_DETALJI(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim x_ID_RACUNA As Integer = CInt(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_LISTA_OTVORENI_RACUN_DETALJI(in_AndroidSerial, x_ID_RACUNA)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' The whole parameter is the tariff number.
    ''' </summary>
    Function Android_ReceiveCommand_LISTA_RACUNI_LISTA(ByVal AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim x_TARIFA_ID As Integer = CInt(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_LISTA_RACUNI_LISTA(AndroidSerial, x_TARIFA_ID)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Parameter "bill;tariff": the bill id comes first here, while ORDER_BILL_DETAILS expects the
    ''' tariff first.
    ''' </summary>
    Function Android_ReceiveCommand_LISTA_RACUNI_DETALJI_PRINT_LAYOUT(ByVal AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split(";"c)

            Dim x_ID_RACUN As Integer = CInt(z_String(0))
            Dim x_TARIFA_ID As Integer = CInt(z_String(1))

            Dim output As String = var_owner_form.RemoteOrder_StartOption_LISTA_RACUNI_DETALJI_PRINT_LAYOUT(AndroidSerial, x_ID_RACUN, x_TARIFA_ID)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Header of seven ';' fields: tariff, KONOBAR id, date, name, phones, x_rez_CekaSe and avans,
    ''' followed by '='-separated items "table;quantity;description". CDate and CDbl read the date
    ''' and the avans in the server's current culture, while item quantities use the fixed comma
    ''' format of API_GetDoubleFromString.
    ''' </summary>
    Function Android_ReceiveCommand_REZERVACIJA_INSERT(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            'rez_tarifa_br; konobar_id; DATUM; NAZIV REZ; TELEFONI; CEKA SE; AVAN; ID STOL I CIJENA
            Dim zStringPrimljeni() As String = InText.Split("="c)

            Dim x_id_tarifa As Integer
            Dim x_id_konobar As Integer
            Dim x_rez_Datum As Date
            Dim x_rez_Naziv As String = ""
            Dim x_rez_Telefoni As String = ""
            Dim x_rez_CekaSe As String = ""
            Dim x_rez_Avans As Double = 0

            Dim zID_stola_niz(zStringPrimljeni.Length - 2) As Integer
            Dim zKOLICINA_Niz(zStringPrimljeni.Length - 2) As Double
            Dim zOpis_Niz(zStringPrimljeni.Length - 2) As String

            Dim zStringItemsSplit() As String

            Dim y As Integer
            For y = 0 To zStringPrimljeni.Length - 1
                zStringItemsSplit = zStringPrimljeni(y).Split(";"c)

                If y = 0 Then
                    x_id_tarifa = CInt(zStringItemsSplit(0))
                    x_id_konobar = CInt(zStringItemsSplit(1))
                    x_rez_Datum = CDate(zStringItemsSplit(2))
                    x_rez_Naziv = zStringItemsSplit(3)
                    x_rez_Telefoni = zStringItemsSplit(4)
                    x_rez_CekaSe = zStringItemsSplit(5)
                    ' For example, "50" converts to 50 under any culture, but a decimal separator
                    ' that does not match the server culture fails or is misread.
                    x_rez_Avans = CDbl(zStringItemsSplit(6))
                Else
                    zID_stola_niz(y - 1) = CInt(zStringItemsSplit(0))
                    zKOLICINA_Niz(y - 1) = API_GetDoubleFromString(zStringItemsSplit(1))
                    zOpis_Niz(y - 1) = zStringItemsSplit(2)

                End If
            Next

            Dim output As String = var_owner_form.RemoteOrder_StartOption_REZERVACIJA_INSERT(in_AndroidSerial, x_id_tarifa, x_id_konobar, x_rez_Datum, x_rez_Naziv, x_rez_Telefoni, x_rez_CekaSe, x_rez_Avans, zID_stola_niz, zKOLICINA_Niz, zOpis_Niz)
            Return output

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Same layout as RES_CREATE, with the reservation id inserted as the second header field, so
    ''' every later header field moves one index up.
    ''' </summary>
    Function Android_ReceiveCommand_REZERVACIJA_UPDATE(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            'rez_tarifa_br; rez_id; konobar_id; DATUM; NAZIV REZ; TELEFONI; CEKA SE; AVAN; ID STOL I CIJENA
            Dim zStringPrimljeni() As String = InText.Split("="c)

            Dim x_id_tarifa As Integer
            Dim x_rez_id As Integer
            Dim x_id_konobar As Integer
            Dim x_rez_Datum As Date
            Dim x_rez_Naziv As String = ""
            Dim x_rez_Telefoni As String = ""
            Dim x_rez_CekaSe As String = ""
            Dim x_rez_Avans As Double = 0

            Dim zID_stola_niz(zStringPrimljeni.Length - 2) As Integer
            Dim zKOLICINA_Niz(zStringPrimljeni.Length - 2) As Double
            Dim zOpis_Niz(zStringPrimljeni.Length - 2) As String

            Dim zStringItemsSplit() As String

            Dim y As Integer
            For y = 0 To zStringPrimljeni.Length - 1
                zStringItemsSplit = zStringPrimljeni(y).Split(";"c)

                If y = 0 Then
                    x_id_tarifa = CInt(zStringItemsSplit(0))
                    x_rez_id = CInt(zStringItemsSplit(1))
                    x_id_konobar = CInt(zStringItemsSplit(2))
                    x_rez_Datum = CDate(zStringItemsSplit(3))
                    x_rez_Naziv = zStringItemsSplit(4)
                    x_rez_Telefoni = zStringItemsSplit(5)
                    x_rez_CekaSe = zStringItemsSplit(6)
                    x_rez_Avans = CDbl(zStringItemsSplit(7))
                Else
                    zID_stola_niz(y - 1) = CInt(zStringItemsSplit(0))
                    zKOLICINA_Niz(y - 1) = API_GetDoubleFromString(zStringItemsSplit(1))
                    zOpis_Niz(y - 1) = zStringItemsSplit(2)

                End If
            Next

            Dim output As String = var_owner_form.RemoteOrder_StartOption_REZERVACIJA_UPDATE(in_AndroidSerial, x_id_tarifa, x_rez_id, x_id_konobar, x_rez_Datum, x_rez_Naziv, x_rez_Telefoni, x_rez_CekaSe, x_rez_Avans, zID_stola_niz, zKOLICINA_Niz, zOpis_Niz)
            Return output

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' The whole parameter must be the numeric reservation id.
    ''' </summary>
    Function Android_ReceiveCommand_REZERVACIJA_DELETE(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim x_rezervacija_ID As Integer = CInt(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_REZERVACIJA_DELETE(in_AndroidSerial, x_rezervacija_ID)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    Function Android_ReceiveCommand_REZERVACIJA_DETALJI(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split(";"c)

            ' The whole parameter is converted, so it must be only the id; a value such as "7;1"
            ' makes CInt throw and the reply is SERVER_ERR.
            Dim x_ID_REZERVACIJE As Integer = CInt(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_REZERVACIJA_DETALJI(in_AndroidSerial, x_ID_REZERVACIJE)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Parameter "tariff;date", with the date read by CDate in the server culture.
    ''' </summary>
    Function Android_ReceiveCommand_REZERVACIJE_LISTA_DNEVNA_ZA_KONOBARA(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim z_String() As String = InText.Split(";"c)

            Dim x_TARIFA_ID As Integer = CInt(z_String(0))
            Dim x_Date As Date = CDate(z_String(1))
            Dim output As String = var_owner_form.RemoteOrder_StartOption_REZERVACIJE_LISTA_DNEVNA_ZA_KONOBARA(in_AndroidSerial, x_TARIFA_ID, x_Date)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' The whole parameter is one date in a form CDate accepts under the server culture.
    ''' </summary>
    Function Android_ReceiveCommand_REZERVACIJE_LISTA_DNEVNA(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim x_Date As New Date
            x_Date = CDate(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_REZERVACIJE_LISTA_DNEVNA(in_AndroidSerial, x_Date)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Same single-date parameter as RES_DAY.
    ''' </summary>
    Function Android_ReceiveCommand_REZERVACIJE_LISTA_SLOBODNI_STOLOVI(ByVal in_AndroidSerial As String, ByVal InText As String) As String
        Try
            Dim x_Date As New Date
            x_Date = CDate(InText)

            Dim output As String = var_owner_form.RemoteOrder_StartOption_REZERVACIJE_LISTA_SLOBODNI_STOLOVI(in_AndroidSerial, x_Date)
            Return output
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function

    ''' <summary>
    ''' Removes every '.' as a thousands mark, splits on ',' and returns whole + fraction / 100.
    ''' Example: "1.234,75" becomes "1234,75", then 1234 + 75 / 100 = 1234.75. The fraction is
    ''' always read as hundredths, so "2,5" gives 2.05. Text without a ',' has no second part; like
    ''' any non-numeric text, it is logged and yields 0 instead of throwing.
    ''' </summary>
    Public Function API_GetDoubleFromString(ByVal inString As String) As Double
        Try
            Dim replaceString As String = inString.Replace(".", "")
            Dim outDouble As Double
            Dim stringSplit() As String = replaceString.Split(","c)
            Dim x_cijeli_broj As Integer = CInt(stringSplit(0))
            Dim x_decimalni_broj As Integer = CInt(stringSplit(1))

            ' VB '/' divides as Double, so 75 / 100 is 0.75 and not truncated to 0.
            outDouble = x_cijeli_broj + (CDbl(x_decimalni_broj / 100))
            Return outDouble
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("342532443309" & vbCrLf & ex.ToString)
            Return 0
        End Try

    End Function
#End Region

End Class
