Imports System.Diagnostics

''' <summary>
''' A job that ends the program's process (`End`) runs in a child run of this test dll: the parent starts the same
''' runner on one ChildFact method with the child's folder in ZALNONOR_CHILD_RUN (its HOME too); the child writes what
''' the parent checks to child.txt there before the program ends it.
''' </summary>
Public NotInheritable Class ChildRun
    Public Const Variable As String = "ZALNONOR_CHILD_RUN"

    ''' <summary>In the child: the file the parent reads.</summary>
    Public Shared ReadOnly Property Answer As String
        Get
            Return Path.Combine(Environment.GetEnvironmentVariable(Variable), "child.txt")
        End Get
    End Property

    ''' <summary>
    ''' Runs child.method with the environment variables given (name, value, ...), waits for its end (3 minutes at most),
    ''' asserts it wrote its answer and returns the answer's text; output is what the child's runner printed.
    ''' </summary>
    Public Shared Function Run(ByVal child As Type, ByVal method As String, ByRef output As String, ByVal ParamArray env As String()) As String
        Dim folder = Path.Combine(Path.GetTempPath(), "zalnonor_child_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim q = Function(x As String) ChrW(34) & x & ChrW(34)
        ' The same runner (this process's program) on this test dll, the child's one method only.
        Dim psi As New ProcessStartInfo("mono", String.Join(" ", {q(Environment.GetCommandLineArgs()(0)), q(child.Assembly.Location), "-noshadow -parallel none -method", child.FullName & "." & method})) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables(Variable) = folder
        psi.EnvironmentVariables("HOME") = folder
        For i = 0 To env.Length - 2 Step 2
            psi.EnvironmentVariables(env(i)) = env(i + 1)
        Next
        Dim file = Path.Combine(folder, "child.txt")
        Using p = Process.Start(psi)
            Dim read = p.StandardOutput.ReadToEndAsync()
            If Not p.WaitForExit(180000) Then p.Kill()
            output = read.Result
            Assert.True(p.HasExited AndAlso IO.File.Exists(file), output)
        End Using
        Return IO.File.ReadAllText(file)
    End Function
End Class

''' <summary>A Fact discovered only in a child run (its variable set): no test in other runs.</summary>
<Xunit.Sdk.XunitTestCaseDiscoverer("ZalnoNor.Tests.ChildFactDiscoverer", "ZalnoNor.Tests")>
Public Class ChildFactAttribute
    Inherits FactAttribute
End Class

Public Class ChildFactDiscoverer
    Inherits Xunit.Sdk.FactDiscoverer
    Public Sub New(ByVal sink As Xunit.Abstractions.IMessageSink)
        MyBase.New(sink)
    End Sub
    Public Overrides Function Discover(ByVal options As Xunit.Abstractions.ITestFrameworkDiscoveryOptions, ByVal method As Xunit.Abstractions.ITestMethod, ByVal attribute As Xunit.Abstractions.IAttributeInfo) As IEnumerable(Of Xunit.Sdk.IXunitTestCase)
        If Environment.GetEnvironmentVariable(ChildRun.Variable) Is Nothing Then Return Enumerable.Empty(Of Xunit.Sdk.IXunitTestCase)()
        Return MyBase.Discover(options, method, attribute)
    End Function
End Class
