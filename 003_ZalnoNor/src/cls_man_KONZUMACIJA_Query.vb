''' <summary>
''' Holds query criteria as public fields: a time window, an ID and name pair for each of five
''' lookups, and a filter index with its description.
''' </summary>
Public Class cls_man_KONZUMACIJA_Query

    ''' <summary>
    ''' The defaults span the year 2000 to the year 2100 rather than being Nothing.
    ''' </summary>
    Public var_UseTime_Start As DateTime = New DateTime(2000, 1, 1)
    Public var_UseTime_End As DateTime = New DateTime(2100, 1, 1)
    ''' <summary>
    ''' Each ID below starts at -1 and its matching name starts as an empty string, so a new
    ''' instance holds no chosen value.
    ''' </summary>
    Public var_UseKonobar_ID As Integer = -1
    Public var_UseKonobar_Name As String = ""
    Public var_UseTvrtka_ID As Integer = -1
    Public var_UseTvrtka_Name As String = ""
    Public var_UseNarucitelj_ID As Integer = -1
    Public var_UseNarucitelj_Name As String = ""
    Public var_UseStol_ID As Integer = -1
    Public var_UseStol_Name As String = ""
    Public var_UseKasa_ID As Integer = -1
    Public var_UseKasa_Name As String = ""

    Public var_Filter_Index As Integer = 0
    Public var_Filter_Description As String = ""

End Class
