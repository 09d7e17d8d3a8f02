' Test fixture helper: starts the SQL Server stand-in (stubs/SqlServer, SqlServer.exe) on a free port
' of 127.0.0.1 with a data folder of the test's own, and stops it on Dispose.
' Link into a test project: <Compile Include="../Shared/SqlStandIn.vb" /> and
' <ProjectReference Include="../../stubs/SqlServer/SqlServer.vbproj" /> (copies SqlServer.exe beside the tests).
'   Using sql = SqlStandIn.Start(dataFolder)
'       ... sql.ConnectionString("BluePOS_2025") ... sql.LogLines() ...
'   End Using
Imports System
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public NotInheritable Class SqlStandIn
    Implements IDisposable

    Public ReadOnly Property Port As Integer
    Public ReadOnly Property DataFolder As String
    Public ReadOnly Property LogFile As String
    Private ReadOnly Proc As Process
    ''' <summary>
    ''' Collects the server's stdout and stderr, so start failures can report what the process
    ''' printed.
    ''' </summary>
    Private ReadOnly Output As New StringBuilder()

    ''' <summary>"127.0.0.1,PORT", the server name the parts' settings take.</summary>
    Public ReadOnly Property ServerName As String
        Get
            Return "127.0.0.1," & Port
        End Get
    End Property

    Public Function ConnectionString(ByVal database As String) As String
        ' The login is the same on every call; only the catalog varies, and a catalog the server
        ' lacks fails on open.
        Return "Data Source=" & ServerName & ";Initial Catalog=" & database & ";User ID=sa;Password=x"
    End Function

    ''' <summary>The requests logged so far, one a line.</summary>
    Public Function LogLines() As String()
        ' The log may not exist before the first request, so an empty array stands for no requests
        ' yet.
        If Not File.Exists(LogFile) Then Return New String() {}
        ' Sharing ReadWrite and Delete lets the log be read while the server process still has it
        ' open for writing.
        Using fs As New FileStream(LogFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete)
            Using sr As New StreamReader(fs, Encoding.UTF8)
                Dim lines As New List(Of String)()
                Dim l As String = sr.ReadLine()
                While l IsNot Nothing
                    lines.Add(l)
                    l = sr.ReadLine()
                End While
                Return lines.ToArray()
            End Using
        End Using
    End Function

    Public Shared Function Start(ByVal dataFolder As String) As SqlStandIn
        Return New SqlStandIn(dataFolder)
    End Function

    Private Sub New(ByVal inDataFolder As String)
        DataFolder = Path.GetFullPath(inDataFolder)
        ' Port 0 makes the OS pick a free port. The listener is stopped at once so the server
        ' process can bind that port.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        ' The port and a GUID in the name keep the logs of servers started one after another
        ' apart.
        LogFile = Path.Combine(Path.GetTempPath(), "sqlstandin_" & Port & "_" & Guid.NewGuid().ToString("N") & ".log")

        Dim exe As String = FindExe()
        ' The arguments are the port, the data folder and the log file, with each path quoted so
        ' spaces survive, followed by -stdin.
        Dim args As String = Port & " """ & DataFolder & """ """ & LogFile & """ -stdin"
        Dim psi As ProcessStartInfo
        ' Under Mono the executable is run through mono; elsewhere it is started directly.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            psi = New ProcessStartInfo("mono", """" & exe & """ " & args)
        Else
            psi = New ProcessStartInfo(exe, args)
        End If
        psi.UseShellExecute = False
        psi.RedirectStandardInput = True
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        psi.CreateNoWindow = True
        Proc = Process.Start(psi)
        ' Both streams are read asynchronously into Output, so a full pipe never blocks the
        ' server.
        AddHandler Proc.OutputDataReceived, Sub(s, e) SyncOut(e.Data)
        AddHandler Proc.ErrorDataReceived, Sub(s, e) SyncOut(e.Data)
        Proc.BeginOutputReadLine()
        Proc.BeginErrorReadLine()

        ' Ready when the port takes a connection.
        Dim until As DateTime = DateTime.Now.AddSeconds(30)
        ' Polls every 100 ms for up to 30 seconds. If the process exits first, the loop throws
        ' with its output.
        Do
            If Proc.HasExited Then Throw New InvalidOperationException("SQL Server stand-in stopped: " & Output.ToString())
            Try
                Using c As New TcpClient()
                    c.Connect(IPAddress.Loopback, Port)
                End Using
                Exit Do
            Catch ex As SocketException
                If DateTime.Now > until Then
                    ' The server is killed before the timeout is thrown, because the caller never
                    ' receives an object to dispose.
                    Dispose()
                    Throw New TimeoutException("SQL Server stand-in did not start on port " & Port & ": " & Output.ToString())
                End If
                Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Private Sub SyncOut(ByVal line As String)
        ' Nothing arrives when a stream ends, and that case is ignored.
        If line Is Nothing Then Return
        ' The output and error handlers can run on different threads, so appends are serialized on
        ' Output.
        SyncLock Output
            Output.AppendLine(line)
        End SyncLock
    End Sub

    ' SqlServer.exe beside the test assembly (ProjectReference), else stubs/SqlServer/bin/Debug above it.
    Private Shared Function FindExe() As String
        Dim dir As String = Path.GetDirectoryName(GetType(SqlStandIn).Assembly.Location)
        Dim beside As String = Path.Combine(dir, "SqlServer.exe")
        If File.Exists(beside) Then Return beside
        ' Walks up from the test assembly's folder through every parent, looking for the build
        ' output of the stubs project.
        Dim d As DirectoryInfo = New DirectoryInfo(dir)
        While d IsNot Nothing
            Dim p As String = Path.Combine(d.FullName, "stubs", "SqlServer", "bin", "Debug", "SqlServer.exe")
            If File.Exists(p) Then Return p
            d = d.Parent
        End While
        Throw New FileNotFoundException("SqlServer.exe (stubs/SqlServer) not found; build stubs/SqlServer/SqlServer.vbproj")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Failures in stopping the process are swallowed, so Dispose never throws, including when
        ' called from the constructor.
        Try
            If Not Proc.HasExited Then
                Proc.Kill()
                Proc.WaitForExit(5000)
            End If
        Catch ex As Exception
        End Try
        Try
            ' Pooled connections to this server are dead now.
            System.Data.SqlClient.SqlConnection.ClearAllPools()
        Catch ex As Exception
        End Try
    End Sub
End Class
