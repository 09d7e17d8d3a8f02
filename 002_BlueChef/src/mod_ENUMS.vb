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


End Module
