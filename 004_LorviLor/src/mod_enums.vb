''' <summary>
''' Holds three enumerations: database wait contexts, message box kinds and program types. Every
''' member has an explicit value, so its number does not depend on declaration order.
''' </summary>
Public Module mod_enums

    Public Enum Enum_DB_Wait
        TEST_SERVER = 1
        PARTNER_DOSTAVNA_MJESTA = 8
        PARTNER_IOS = 9
        PARTNER_FAKTURE = 10
    End Enum

    Public Enum Enum_MessageBox
        MSG_INFO = 1
        MSG_ERROR = 2
        MSG_QUESTION = 3
    End Enum


    Public Enum Enum_PROGRAM_TYPE
        PC = 1
        TOUCH = 2
        XNO = 3
        KNJIGOVODSTVO = 4
    End Enum
End Module
