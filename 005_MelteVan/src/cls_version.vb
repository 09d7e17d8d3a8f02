''' <summary>
''' Holds a three-part version as text and as three integers. The string constructor fills both
''' forms.
''' </summary>
Public Class cls_version
    Public version_number_1 As Integer
    Public version_number_2 As Integer
    Public version_number_3 As Integer
    Public version_text As String

    '-- konstruktor
    Public Sub New()

    End Sub

    '-- konstruktor
    Public Sub New(in_Version_Text As String)
        '-- input
        version_text = in_Version_Text

        '-- raspakuj...
        Dim text_versions() As String = version_text.Split(".")
        ' Each dot-separated part is implicitly converted to Integer, so "1.2.3" gives 1, 2 and 3.
        ' Text with fewer than three parts throws here.
        version_number_1 = text_versions(0)
        version_number_2 = text_versions(1)
        version_number_3 = text_versions(2)
    End Sub
End Class
