''' <summary>
''' &lt;Serializable&gt; lets binary serialization store every field by its name, so renaming,
''' retyping or removing a field can stop previously saved settings from loading.
''' </summary>
<Serializable>
Public Class cls_settings_touch_grupe_artikli_fonts_standard
    ''' <summary>
    ''' Each layout prefix has three fields: size, bold flag and font name. None has an initializer,
    ''' so a new instance holds 0, False and Nothing until assigned. A name left as Nothing is saved
    ''' and restored as Nothing.
    ''' </summary>
    Public Articlematrix_04_X_02_FontSize As Integer
    Public Articlematrix_04_X_02_FontBold As Boolean
    Public Articlematrix_04_X_02_FontName As String

    ''' <summary>
    ''' This triple repeats the layout of the one above with only the prefix changed, and every
    ''' later triple follows the same pattern.
    ''' </summary>
    Public Articlematrix_04_X_03_FontSize As Integer
    Public Articlematrix_04_X_03_FontBold As Boolean
    Public Articlematrix_04_X_03_FontName As String

    Public Articlematrix_05_X_03_FontSize As Integer
    Public Articlematrix_05_X_03_FontBold As Boolean
    Public Articlematrix_05_X_03_FontName As String

    Public Articlematrix_06_X_03_FontSize As Integer
    Public Articlematrix_06_X_03_FontBold As Boolean
    Public Articlematrix_06_X_03_FontName As String

    Public Articlematrix_07_X_03_FontSize As Integer
    Public Articlematrix_07_X_03_FontBold As Boolean
    Public Articlematrix_07_X_03_FontName As String

    Public Articlematrix_08_X_03_FontSize As Integer
    Public Articlematrix_08_X_03_FontBold As Boolean
    Public Articlematrix_08_X_03_FontName As String

    Public Articlematrix_09_X_03_FontSize As Integer
    Public Articlematrix_09_X_03_FontBold As Boolean
    Public Articlematrix_09_X_03_FontName As String

    Public Articlematrix_10_X_03_FontSize As Integer
    Public Articlematrix_10_X_03_FontBold As Boolean
    Public Articlematrix_10_X_03_FontName As String

    ''' <summary>
    ''' From here the second number in the prefix moves to 04 and the first restarts at 08, so
    ''' prefixes are grouped by that second number, not sorted by the first.
    ''' </summary>
    Public Articlematrix_08_X_04_FontSize As Integer
    Public Articlematrix_08_X_04_FontBold As Boolean
    Public Articlematrix_08_X_04_FontName As String

    Public Articlematrix_09_X_04_FontSize As Integer
    Public Articlematrix_09_X_04_FontBold As Boolean
    Public Articlematrix_09_X_04_FontName As String

    Public Articlematrix_10_X_04_FontSize As Integer
    Public Articlematrix_10_X_04_FontBold As Boolean
    Public Articlematrix_10_X_04_FontName As String

    Public Articlematrix_11_X_04_FontSize As Integer
    Public Articlematrix_11_X_04_FontBold As Boolean
    Public Articlematrix_11_X_04_FontName As String

    Public Articlematrix_12_X_04_FontSize As Integer
    Public Articlematrix_12_X_04_FontBold As Boolean
    Public Articlematrix_12_X_04_FontName As String

    ''' <summary>
    ''' The second number moves to 05, and the first restarts at 10.
    ''' </summary>
    Public Articlematrix_10_X_05_FontSize As Integer
    Public Articlematrix_10_X_05_FontBold As Boolean
    Public Articlematrix_10_X_05_FontName As String

    Public Articlematrix_11_X_05_FontSize As Integer
    Public Articlematrix_11_X_05_FontBold As Boolean
    Public Articlematrix_11_X_05_FontName As String

    ''' <summary>
    ''' A triple added after this one is also a new serialized field. Unless it is marked
    ''' OptionalField, older saved settings that lack it can fail to load.
    ''' </summary>
    Public Articlematrix_12_X_05_FontSize As Integer
    Public Articlematrix_12_X_05_FontBold As Boolean
    Public Articlematrix_12_X_05_FontName As String

End Class
