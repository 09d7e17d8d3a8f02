'=============================================================================================
' The texts of the raw material card (cls_sklad_sirovina_info) that the POS keeps in its language
' module (003_ZalnoNor mod_LANGUAGE); this utility speaks Croatian only.
'=============================================================================================
Public Module mod_language

    Public frm_MatKartica_Cls_RACUN As String = "RAČUN"
    Public frm_MatKartica_Cls_DNEVNI_UTROSAK As String = "PRODAJA"
    Public frm_MatKartica_Cls_NABAVA As String = "NABAVA"
    Public frm_MatKartica_Cls_OTPIS As String = "OTPIS"
    Public frm_MatKartica_Cls_IZDATNICA As String = "IZDATNICA"
    Public frm_MatKartica_Cls_INVENTURA As String = "INVENTURA"

End Module
