''' <summary>
''' Holds query parameters only: a start and end time, an action name, and ID and name pairs for a
''' category, a group, a Konobar, a Stol and a Kasa.
''' </summary>
Public Class cls_man_NARUDZBA_Utrosak_Sirovina_Query

    Public var_UseTime_Start As Date
    Public var_UseTime_end As Date

    Public var_Akcija_Name As String

    Public var_Sirovina_Kategorija_ID As Integer
    Public var_Sirovina_Kategorija_Name As String

    Public var_Sirovina_Grupa_ID As Integer
    Public var_Sirovina_Grupa_Name As String

    ''' <summary>
    ''' The three Use ID fields start at -1, while the category and group IDs start at the Integer
    ''' default of 0.
    ''' </summary>
    Public var_UseKonobar_ID As Integer = -1
    Public var_UseKonobar_Name As String

    Public var_UseStol_ID As Integer = -1
    Public var_UseStol_Name As String

    Public var_UseKasa_ID As Integer = -1
    Public var_UseKasa_Name As String

End Class
