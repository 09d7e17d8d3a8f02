Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

' Starts stubs/Lanrera (copied beside the tests by its project reference) on a free port of
' 127.0.0.1 with one of the tests' data folders, and stops it again.
Friend Class LanreraStandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly proc As Process

    Private Sub New(port As Integer, proc As Process)
        Me.Port = port
        Me.proc = proc
    End Sub

    Public Shared Function Start(dataFolder As String) As LanreraStandIn
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()

        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lanrera.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """ " & port & " """ & dataFolder & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim stand_in As New LanreraStandIn(port, Process.Start(info))

        ' Ready when it takes a connection (it answers an empty request and closes).
        For attempt As Integer = 1 To 100
            Try
                Using client As New TcpClient()
                    client.Connect("127.0.0.1", port)
                End Using
                Return stand_in
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        stand_in.Dispose()
        Throw New InvalidOperationException("Lanrera stand-in did not start")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not proc.HasExited Then proc.Kill()
        proc.WaitForExit(5000)
        proc.Dispose()
    End Sub

End Class
