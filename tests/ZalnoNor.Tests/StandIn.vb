Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A stand-in of an outside service started beside the tests on a port of 127.0.0.1 (a free one unless given) and
''' waited for until it takes connections; stopped on Dispose (its standard input, which the stubs started with -stdin
''' watch, closes with the test process). exe is one of the stubs' programs (name.exe beside the tests, run with mono)
''' or another program (python3's http.server). Its arguments may name {port}, {data} (a data folder of its own: a copy
''' of the source folder when one is given) and {log} (its log file).
''' </summary>
Public NotInheritable Class StandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly DataFolder As String
    Public ReadOnly LogFile As String
    Private ReadOnly Proc As Process

    ''' <summary>"http://127.0.0.1:PORT", the value of the program's address setting.</summary>
    Public ReadOnly Property Address As String
        Get
            Return "http://127.0.0.1:" & Port
        End Get
    End Property

    Public Sub New(ByVal exe As String, ByVal args As String, Optional ByVal source As String = Nothing, Optional ByVal onPort As Integer = 0)
        DataFolder = Path.Combine(Path.GetTempPath(), Path.GetFileNameWithoutExtension(exe).ToLowerInvariant() & "_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(DataFolder)
        If source IsNot Nothing Then
            For Each f In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
                Dim target = Path.Combine(DataFolder, f.Substring(source.Length).TrimStart(Path.DirectorySeparatorChar))
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                File.Copy(f, target)
            Next
        End If
        LogFile = DataFolder & ".log"
        Port = onPort
        If Port = 0 Then
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Port = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
        End If
        args = args.Replace("{port}", Port.ToString()).Replace("{data}", Quote(DataFolder)).Replace("{log}", Quote(LogFile))
        If exe.EndsWith(".exe") Then
            args = Quote(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe)) & " " & args
            exe = "mono"
        End If
        Proc = Process.Start(New ProcessStartInfo(exe, args) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True, .CreateNoWindow = True})
        Proc.BeginOutputReadLine()
        Proc.BeginErrorReadLine()
        Dim until = Now.AddSeconds(30)
        Do
            If Proc.HasExited Then Throw New InvalidOperationException(exe & " " & args & " stopped")
            Try
                Using c As New TcpClient()
                    c.Connect(IPAddress.Loopback, Port)
                End Using
                Exit Do
            Catch ex As SocketException
                If Now > until Then Throw New TimeoutException(exe & " " & args & " did not start")
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Private Shared Function Quote(ByVal s As String) As String
        Return ChrW(34) & s & ChrW(34)
    End Function

    ''' <summary>The requests so far, one a line.</summary>
    Public Function LogLines() As List(Of String)
        If Not File.Exists(LogFile) Then Return New List(Of String)
        Using fs As New FileStream(LogFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Using r As New StreamReader(fs)
                Return r.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.TrimEnd(vbCr(0))).ToList()
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not Proc.HasExited Then Proc.Kill()
            Proc.WaitForExit(5000)
        Catch
        End Try
    End Sub
End Class
