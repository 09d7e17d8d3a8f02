' Stores a three-part version number, built from three integers or from dot-separated text, and
' turns it back into text.
Option Explicit On
Option Strict On



Public Class cls_service_version_info

#Region "VARIABELS"


    Public version_number_1 As Integer
    Public version_number_2 As Integer
    Public version_number_3 As Integer


#End Region

#Region "CONSTRUCTOR"


    Public Sub New(ByVal in_nr_1 As Integer, ByVal in_nr_2 As Integer, ByVal in_nr_3 As Integer)

        Me.version_number_1 = in_nr_1
        Me.version_number_2 = in_nr_2
        Me.version_number_3 = in_nr_3

    End Sub

    ''' <summary>
    ''' Splits on "." and converts the first three parts with CInt, so "2.10.7" gives 2, 10 and 7.
    ''' Fewer than three parts throws IndexOutOfRangeException, a non-numeric part throws, and any
    ''' parts after the third are ignored.
    ''' </summary>
    Public Sub New(ByVal in_Version_Text As String)

        Dim delimited_version_string() As String

        delimited_version_string = in_Version_Text.Split(CType(".", Char))

        Me.version_number_1 = CInt(delimited_version_string(0))
        Me.version_number_2 = CInt(delimited_version_string(1))
        Me.version_number_3 = CInt(delimited_version_string(2))

    End Sub

#End Region

#Region "FUNCTIONS"

    Public Function Get_Version_String() As String

        Dim version_string As String

        ' The result ends with a dot, so 2, 10, 7 gives "2.10.7.", which the string constructor
        ' reads back as the same three numbers.
        version_string = Me.version_number_1.ToString & "." & Me.version_number_2.ToString & "." & Me.version_number_3.ToString & "."

        Return version_string

    End Function

#End Region

End Class
