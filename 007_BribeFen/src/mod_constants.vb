''' <summary>
''' Declares three public enumerations numbered from 1, so a default zero value matches none of
''' their members.
''' </summary>
Public Module mod_constants

  Public Enum Enum_DB_WAIT
    SQL_SCRIPT = 1
    TEST_DATABASE = 2
    BRISANJE_SVIH_TABLICA = 3
    BRISANJE_ODABRANIH_TABLICA = 4
  End Enum

  Public Enum Enum_Program_Version_Compare
    NEW_EQUAL_OLD = 1
    NEW_LOWER_THEN_OLD = 2
    NEW_BIGGER_THEN_OLD = 3
  End Enum

  Public Enum Enum_DB_Wait_With_Progress
    STANJE_SKLADISTA = 1
  End Enum


End Module
