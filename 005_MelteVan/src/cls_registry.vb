''' <summary>
''' Holds four strings: a program's registry key, name, path and exe version. The constructor leaves
''' all of them unset.
''' </summary>
Public Class cls_registry
    '-- instance variables                                     
    Public v_Registry_Program_KEY As String
    Public v_Registry_Program_NAME As String
    Public v_Registry_Program_PATH As String
    Public v_Exe_Program_VERSION As String


    '-- konstruktor
    Public Sub New()

    End Sub
End Class
