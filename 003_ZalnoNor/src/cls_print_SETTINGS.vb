''' <summary>
''' Holds print layout settings as plain public fields with no logic of its own: twenty integers and
''' ten strings. The class is marked serializable, so a whole instance can be saved and restored
''' with a .NET serializer.
''' </summary>
<Serializable>
Public Class cls_print_SETTINGS
    ''' <summary>
    ''' The integer fields start at zero until a caller assigns them. Nothing here checks their
    ''' ranges or how they relate to one another.
    ''' </summary>
    Public var_ChNr_NORMAL_TOTALNUMBER As Integer
    Public var_ChNr_NORMAL_LEFT_STRING As Integer
    Public var_ChNr_NORMAL_RIGHT_STRING As Integer
    Public var_ChNr_NORMAL_COL1_STRING As Integer
    Public var_ChNr_NORMAL_COL2_STRING As Integer
    Public var_ChNr_NORMAL_COL3_STRING As Integer
    Public var_ChNr4_NORMAL_COL1_STRING As Integer
    Public var_ChNr4_NORMAL_COL2_STRING As Integer
    Public var_ChNr4_NORMAL_COL3_STRING As Integer
    Public var_ChNr4_NORMAL_COL4_STRING As Integer
    Public var_ChNr4_NORMAL_RIGHT_COL1_STRING As Integer
    Public var_ChNr4_NORMAL_RIGHT_COL2_STRING As Integer
    Public var_ChNr4_NORMAL_RIGHT_COL3_STRING As Integer
    Public var_ChNr4_NORMAL_RIGHT_COL4_STRING As Integer
    Public var_ChNr_BOLD_1_TOTALNUMBER As Integer
    Public var_ChNr_BOLD_1_LEFT_STRING As Integer
    Public var_ChNr_BOLD_1_RIGHT_STRING As Integer
    Public var_ChNr_BOLD_2_TOTALNUMBER As Integer
    Public var_ChNr_BOLD_2_LEFT_STRING As Integer
    Public var_ChNr_BOLD_2_RIGHT_STRING As Integer

    ''' <summary>
    ''' These start as empty strings rather than Nothing, so code can concatenate or measure them on
    ''' a freshly constructed instance without a null check.
    ''' </summary>
    Public CONTROL_TextNormal As String = ""
    Public CONTROL_TextBold_1 As String = ""
    Public CONTROL_TextBold_2 As String = ""
    Public CONTROL_Ladica As String = ""
    Public CONTROL_Rezac As String = ""

    ''' <summary>
    ''' This second set of five strings matches the fields above one for one by name. The class
    ''' neither copies nor derives one set from the other.
    ''' </summary>
    Public CONTROL_SOURCE_TextNormal As String = ""
    Public CONTROL_SOURCE_TextBold_1 As String = ""
    Public CONTROL_SOURCE_TextBold_2 As String = ""
    Public CONTROL_SOURCE_Ladica As String = ""
    Public CONTROL_SOURCE_Rezac As String = ""

End Class
