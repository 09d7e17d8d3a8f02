Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts one of the HTTP stand-ins beside the tests (stubs/M2Pay M2Pay.exe, stubs/ERacun ERacun.exe) on a free
''' port of 127.0.0.1 with a copy of a data folder of the tests; stops it on Dispose.
''' </summary>
Public NotInheritable Class HttpStandIn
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

    Public Sub New(ByVal exeName As String, ByVal sourceFolder As String)
        DataFolder = Path.Combine(Path.GetTempPath(), Path.GetFileNameWithoutExtension(exeName).ToLowerInvariant() & "_" & Guid.NewGuid().ToString("N"))
        For Each f In Directory.GetFiles(sourceFolder, "*", SearchOption.AllDirectories)
            Dim target = Path.Combine(DataFolder, f.Substring(sourceFolder.Length).TrimStart(Path.DirectorySeparatorChar))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target)
        Next
        Directory.CreateDirectory(DataFolder)
        LogFile = DataFolder & ".log"
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exeName) & """ " & Port & " """ & DataFolder & """ """ & LogFile & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .CreateNoWindow = True}
        Proc = Process.Start(psi)
        Proc.BeginOutputReadLine()
        Proc.BeginErrorReadLine()
        Dim until = Now.AddSeconds(30)
        Do
            If Proc.HasExited Then Throw New InvalidOperationException(exeName & " stopped")
            Try
                Using c As New TcpClient()
                    c.Connect(IPAddress.Loopback, Port)
                End Using
                Exit Do
            Catch ex As SocketException
                If Now > until Then Throw New TimeoutException(exeName & " did not start")
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    ''' <summary>The requests so far, one a line.</summary>
    Public Function LogLines() As List(Of String)
        If Not File.Exists(LogFile) Then Return New List(Of String)
        Using fs As New FileStream(LogFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Using r As New StreamReader(fs)
                Return r.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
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
