''' <summary>
''' Serializable settings with a font size, bold flag and font name for each article matrix layout,
''' one group of three fields per layout. The fields carry no initializers, so an unset group holds
''' 0, False and Nothing.
''' </summary>
<Serializable()>
Public Class cls_settings_touch_grupe_artikli_fonts_prosirena

#Region " DEFINITION OF SETTINGS for SERIALIZING N DESERIALIZING !!! " '*

    ''' <summary>
    ''' A parameterless constructor lets a serializer create the object before it fills in the
    ''' fields.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region " PROSIRENI DIO "

    ''' <summary>
    ''' Each layout is named by two two-digit dimensions joined by "_X_". A new layout needs all
    ''' three fields under the same name pattern.
    ''' </summary>
    Public Articlematrix_04_X_04_FontSize As Integer ' Prosirena
    Public Articlematrix_04_X_04_FontBold As Boolean ' Prosirena
    Public Articlematrix_04_X_04_FontName As String ' Prosirena

    Public Articlematrix_04_X_05_FontSize As Integer
    Public Articlematrix_04_X_05_FontBold As Boolean
    Public Articlematrix_04_X_05_FontName As String

    Public Articlematrix_05_X_05_FontSize As Integer
    Public Articlematrix_05_X_05_FontBold As Boolean
    Public Articlematrix_05_X_05_FontName As String

    Public Articlematrix_05_X_06_FontSize As Integer
    Public Articlematrix_05_X_06_FontBold As Boolean
    Public Articlematrix_05_X_06_FontName As String

    Public Articlematrix_05_X_07_FontSize As Integer
    Public Articlematrix_05_X_07_FontBold As Boolean
    Public Articlematrix_05_X_07_FontName As String

    Public Articlematrix_06_X_07_FontSize As Integer
    Public Articlematrix_06_X_07_FontBold As Boolean
    Public Articlematrix_06_X_07_FontName As String

    Public Articlematrix_06_X_08_FontSize As Integer
    Public Articlematrix_06_X_08_FontBold As Boolean
    Public Articlematrix_06_X_08_FontName As String

    Public Articlematrix_07_X_08_FontSize As Integer ' Prosirena
    Public Articlematrix_07_X_08_FontBold As Boolean ' Prosirena
    Public Articlematrix_07_X_08_FontName As String ' Prosirena

    Public Articlematrix_08_X_08_FontSize As Integer ' Prosirena
    Public Articlematrix_08_X_08_FontBold As Boolean ' Prosirena
    Public Articlematrix_08_X_08_FontName As String ' Prosirena

    Public Articlematrix_08_X_09_FontSize As Integer
    Public Articlematrix_08_X_09_FontBold As Boolean
    Public Articlematrix_08_X_09_FontName As String

    Public Articlematrix_09_X_09_FontSize As Integer
    Public Articlematrix_09_X_09_FontBold As Boolean
    Public Articlematrix_09_X_09_FontName As String

    Public Articlematrix_09_X_10_FontSize As Integer
    Public Articlematrix_09_X_10_FontBold As Boolean
    Public Articlematrix_09_X_10_FontName As String

    ''' <summary>
    ''' This is the largest layout in the class.
    ''' </summary>
    Public Articlematrix_10_X_10_FontSize As Integer
    Public Articlematrix_10_X_10_FontBold As Boolean
    Public Articlematrix_10_X_10_FontName As String

#End Region

End Class
