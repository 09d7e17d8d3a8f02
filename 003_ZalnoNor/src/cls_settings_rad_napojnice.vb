''' <summary>
''' Marked serializable; renaming or retyping a field can break loading previously saved settings.
''' </summary>
<Serializable()>
Public Class cls_settings_rad_napojnice
    'LISTA NAPOJNICA
    Public var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO As Integer '0 - Konobarski dio se ne prikazuje, 1 - Prikazuje se dio, ali moze biti samo jedan, 2 - Prikazuje se dio i moze ih biti više, dijele se na konobare koji su tijekom smjene radili na račun (dobivaju % od 100%)
    Public var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO_TOTAL As Boolean
    'AUTOMATSKO PLACANJE NAPOJNICA
    Public var_CONFIG_NAPOJNICA_AUTO_PLACANJE As Boolean
End Class
