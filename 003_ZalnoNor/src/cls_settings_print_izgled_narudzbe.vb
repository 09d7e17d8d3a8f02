''' <summary>
''' Serializable holder for order printing options. It holds on/off flags, integer choices, a copy
''' count and a group of UKUPNA options, plus a specific table number with its own top text and
''' font. None of the fields has an initialiser, so until values are loaded the booleans are False,
''' the integers 0 and the text Nothing.
''' </summary>
<Serializable()> _
Public Class cls_settings_print_izgled_narudzbe
    Public var_CONFIG_Print_NARUDZBA_HEADER_NORMAL As Boolean

    Public var_CONFIG_Print_NARUDZBA_NASLOV_BOLD As Boolean
    Public var_CONFIG_Print_NARUDZBA_SHOW_BROJ_DNEVNI As Boolean
    Public var_CONFIG_Print_NARUDZBA_SHOW_BROJ_UKUPNI As Boolean
    ''' <summary>
    ''' These SHOW options are Integer rather than Boolean, so each one holds a numeric choice
    ''' instead of a simple on/off flag.
    ''' </summary>
    Public var_CONFIG_Print_NARUDZBA_SHOW_LOKACIJA_ISPORUKE As Integer
    Public var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA As Integer
    Public var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME As Integer
    Public var_CONFIG_Print_NARUDZBA_SHOW_STOL As Integer


    Public var_CONFIG_Print_NARUDZBA_SHOW_CIJENA As Boolean
    Public var_CONFIG_Print_NARUDZBA_EXTRA_SPACE_ON_BOTTOM As Boolean
    Public var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA As Boolean
    Public var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA As Boolean

    ''' <summary>
    ''' Starts at 0 when never set, so readers of the copy count must allow for zero.
    ''' </summary>
    Public var_CONFIG_Print_NARUDZBA_BROJ_KOPIJA As Integer

    Public var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA As Boolean

    Public var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA_PREKO_ANDROIDA As Boolean

    Public var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA As Integer
    Public var_CONFIG_Print_NARUDZBA_FONT_STAVKI As Integer
    Public var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE As Integer

    ' UKUPNA
    Public var_CONFIG_Print_NARUDZBA_UKUPNA_GRUPIRANJE_STAVKI As Boolean
    Public var_CONFIG_Print_NARUDZBA_UKUPNA_PROSTOR_ZA_POTPIS As Boolean
    Public var_CONFIG_Print_NARUDZBA_UKUPNA_EXTRA_SPACE_ON_BOTTOM As Boolean
    Public var_CONFIG_Print_NARUDZBA_UKUPNA_NAPOMENA As Boolean
    Public var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKA_NAPOMENA As Boolean
    Public var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA As Boolean
    Public var_CONFIG_Print_NARUDZBA_UKUPNA_NASLOV_KONTROLNI_ISPIS As Boolean
    Public var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA As Boolean

    ''' <summary>
    ''' These three fields apply their own top text and font only to the table whose number matches.
    ''' </summary>
    Public var_CONFIG_Print_STOL_SPECIFICNI_BROJ As Integer
    Public var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT As String
    Public var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT_FONT As Integer


End Class
