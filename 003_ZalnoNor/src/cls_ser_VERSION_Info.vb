''' <summary>
''' Stores a three-part version number, built either from three integers or from dot-separated text.
''' Get_Version_String joins the parts with dots and a trailing dot, so 1, 2, 3 gives "1.2.3.".
''' </summary>
Public Class cls_ser_VERSION_Info

    Public version_number_1 As Integer
    Public version_number_2 As Integer
    Public version_number_3 As Integer

    Public Sub New(ByVal in_nr_1 As Integer, ByVal in_nr_2 As Integer, ByVal in_nr_3 As Integer)
        version_number_1 = in_nr_1
        version_number_2 = in_nr_2
        version_number_3 = in_nr_3
    End Sub

    Public Sub New(ByVal in_Version_Text As String)

        ' The text needs at least three dot-separated parts that CInt accepts, and any further
        ' parts are ignored. "1.2.3." splits into four parts with an empty last one, so the output
        ' of Get_Version_String parses back. Fewer than three parts throws.
        Dim Version_arr() As String = in_Version_Text.Split(".")

        version_number_1 = CInt(Version_arr(0))
        version_number_2 = CInt(Version_arr(1))
        version_number_3 = CInt(Version_arr(2))

    End Sub

    Public Function Get_Version_String() As String
        Return version_number_1.ToString + "." + version_number_2.ToString + "." + version_number_3.ToString + "."
    End Function

End Class
