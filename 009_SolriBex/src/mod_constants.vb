Option Explicit On
Option Strict On

Public Module mod_constants

    ''' <summary>
    ''' Values start at 1, so a default 0 matches no member of these enums.
    ''' </summary>
    Public Enum Enum_KarticaSirovineRowType
        PRIMKA = 1
        IZDATNICA = 2
        OTPIS = 3
        INVENTURA = 4
        DNEVNI_PROMET = 5
    End Enum
    Public Enum Enum_Program_Version_Compare
        NEW_EQUAL_OLD = 1
        NEW_LOWER_THEN_OLD = 2
        NEW_BIGGER_THEN_OLD = 3
    End Enum
    Public Enum Enum_DB_Wait_With_Progress

        STANJE_SKLADISTA = 1

    End Enum
    Public Enum Enum_DB_WAIT

        SQL_SCRIPT = 1
        TEST_DATABASE = 2
        SVI_RACUNI = 3
        BRISANJE_SVIH_TABLICA = 4
        BRISANJE_ODABRANIH_TABLICA = 5

    End Enum
End Module
