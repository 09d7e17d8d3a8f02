Public Module mod_ENUMS


    ''' <summary>
    ''' Members start at 1, so a default zero value matches none.
    ''' </summary>
    Enum Enum_MessageBox

        MSG_INFO = 1
        MSG_ERROR = 2
        MSG_QUESTION = 3

    End Enum


    Enum Enum_DB_Wait

        TEST_DATABASE = 1
        UPDATE_STAVKE_VRIJEME_SPREMNOSTI = 2

    End Enum


    ' Read by mod_INPUT (linked from 003_ZalnoNor); values as 003's mod_CONSTANTS holds them.
    Enum Enum_PROGRAM_TYPE

        PC = 1
        TOUCH = 2

    End Enum


    Enum Enum_InsertNumber

        NR_INTEGER = 1
        NR_DOUBLE = 2

    End Enum


End Module
