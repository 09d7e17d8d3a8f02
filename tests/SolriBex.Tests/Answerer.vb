' Test helper: while a job runs on the test thread, answers each message box it shows (Yes, or the
' answer given; any answer closes an OK box) and keeps the texts, so a job's confirmations and results can be
' read instead of blocking the run.
Public NotInheritable Class Answerer
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Tick As New Timer With {.Interval = 150}

    Private ReadOnly Answer As DialogResult

    Public Sub New(Optional answer As DialogResult = DialogResult.Yes)
        Me.Answer = answer
        AddHandler Tick.Tick, AddressOf OnTick
        Tick.Start()
    End Sub

    Private Sub OnTick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(If(fld Is Nothing, f.Text, CStr(fld.GetValue(f))))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Stop()
        Tick.Dispose()
    End Sub
End Class
