'=================================================================================================
' STAND-IN FOR THE WAITERS' ANDROID APP (not in the tree), a short example client of 003_ZalnoNor's
' TCP server (frm_MAIN's TcpListener -> cls_rest_TCP_CLIENT_FULL). It does the app's part of one
' exchange: connects, sends one ASCII message COMMAND#SERIAL#PARAM, reads the server's answer up to
' its line end and prints it; the server closes the connection after answering.
'   e.g. BPOSTEST#<device serial>   BPOSSYNC#<serial>   ORDER#<serial>#<table>;<bill>=<article>;<qty>;<price>;<options>
' Start: AndroidClient.exe <host> <port> <message>
'=================================================================================================
Imports System.IO
Imports System.Net.Sockets

Public Module mod_android_client

    Function Main(ByVal args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("Usage: AndroidClient.exe <host> <port> <message>")
            Return 2
        End If
        Try
            Using client As New TcpClient(args(0), CInt(args(1)))
                client.ReceiveTimeout = 60000
                Dim stream = client.GetStream()
                Dim data = Encoding.ASCII.GetBytes(args(2))
                stream.Write(data, 0, data.Length)
                Dim answer As New MemoryStream
                Dim b As Integer = stream.ReadByte()
                While b >= 0 AndAlso b <> 10
                    answer.WriteByte(CByte(b))
                    b = stream.ReadByte()
                End While
                Console.WriteLine(Encoding.ASCII.GetString(answer.ToArray()))
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("ERROR " & ex.Message)
            Return 1
        End Try
    End Function

End Module
