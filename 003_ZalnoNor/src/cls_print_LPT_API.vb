Imports System.IO

' =====================================================================================================
' cls_print_LPT_API: the parallel (LPT) port of the POS printer, which cls_print_PRINTER_POS opens as
' New cls_print_LPT_API("LPT" & port), then Open, Write(text) and Close. The tree held the caller but
' not the class. The port is opened as the system's device file (LPT1 = /dev/lp0, LPT2 = /dev/lp1, ...
' on Linux; \\.\LPTn on Windows) and the text goes to it in code page 852, as the COM port sends it.
' =====================================================================================================
Public Class cls_print_LPT_API

    Private var_PortName As String
    Private var_Stream As FileStream = Nothing
    Private var_Encoding As System.Text.Encoding

    Public Sub New(ByVal in_PortName As String)
        var_PortName = in_PortName
        Try
            var_Encoding = System.Text.Encoding.GetEncoding(852)
        Catch ex As Exception
            var_Encoding = System.Text.Encoding.GetEncoding(28592)
        End Try
    End Sub

    ''' <summary>The device file of the port: LPTn is /dev/lp(n-1) on Linux, \\.\LPTn on Windows.</summary>
    Public ReadOnly Property DevicePath As String
        Get
            Dim nr As Integer = 1
            Integer.TryParse(var_PortName.ToUpper.Replace("LPT", ""), nr)
            If Path.DirectorySeparatorChar = "/"c Then Return "/dev/lp" & Math.Max(0, nr - 1).ToString
            Return "\\.\" & var_PortName
        End Get
    End Property

    Public Sub Open()
        var_Stream = New FileStream(DevicePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite)
    End Sub

    Public Sub Write(ByVal in_Text As String)
        If var_Stream Is Nothing OrElse in_Text Is Nothing Then Exit Sub
        Dim data As Byte() = var_Encoding.GetBytes(in_Text)
        var_Stream.Write(data, 0, data.Length)
        var_Stream.Flush()
    End Sub

    Public Sub Close()
        If var_Stream Is Nothing Then Exit Sub
        var_Stream.Close()
        var_Stream = Nothing
    End Sub

End Class
