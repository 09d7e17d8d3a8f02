''' <summary>
''' mod_INPUT (linked from 003_ZalnoNor) picks its input dialogs by the working licence's program
''' type (varConfig_LICENCE_WORK). This program's licence (cls_LICENCA) holds no such type: the
''' kitchen display runs on a touch screen (on-screen keyboard keys in mod_GUI_FORMS, order board
''' dragged by the finger), so its working licence is always of the touch type.
''' </summary>
Public Class cls_LICENCE_WORK

    Public var_PROGRAM_TYPE_ENUM As Enum_PROGRAM_TYPE = Enum_PROGRAM_TYPE.TOUCH

End Class
