''' <summary>
''' Holds a three-part version number, built either from three integers or from dotted text, and
''' writes it back as text.
''' </summary>
Public Class cls_service_version_info

    Public version_number_1 As Integer
    Public version_number_2 As Integer
    Public version_number_3 As Integer

    Public Sub New(ByVal in_nr_1 As Integer, ByVal in_nr_2 As Integer, ByVal in_nr_3 As Integer)
        Me.version_number_1 = in_nr_1
        Me.version_number_2 = in_nr_2
        Me.version_number_3 = in_nr_3
    End Sub

    Public Sub New(ByVal in_Version_Text As String)
        Dim VerText As String = in_Version_Text
        ' The text must have at least three dot-separated parts that CInt can read, or this
        ' throws; parts after the third are ignored.
        Dim VerTextArray() As String = VerText.Split(".")

        Me.version_number_1 = CInt(VerTextArray(0))
        Me.version_number_2 = CInt(VerTextArray(1))
        Me.version_number_3 = CInt(VerTextArray(2))

    End Sub

    Public Function Get_Version_String() As String
        Dim ResultString As String

        ' A dot follows every part, so 1, 2, 3 gives "1.2.3."; the text constructor still reads
        ' that back, because the empty fourth part is ignored.
        ResultString = Me.version_number_1.ToString + "." + _
                       Me.version_number_2.ToString + "." + _
                       Me.version_number_3.ToString + "."

        Return (ResultString)

    End Function

End Class
