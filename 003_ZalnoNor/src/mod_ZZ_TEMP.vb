Public Module mod_ZZ_TEMP

    'This file contains all sorts of temporary variables that must be 
    'cleared asap. Idea is to quickly revert quick fixes into this file
    'and remove them when the code base is clean
    Public tmp_Var_NARUDZBA_SHOW_CIJENA As Boolean = False
    ''' <summary>
    ''' Both flags start False until some code assigns them.
    ''' </summary>
    Public tmp_Var_KONZUMACIJA_SHOW_CIJENA As Boolean = False
End Module
