''' <summary>
''' Serializable set of five Boolean switches, one per CONFIG_Printer_KONZUMACIJA setting listed
''' below, for printing KONZUMACIJA output. All five are False on a new instance.
''' </summary>
<Serializable()> _
Public Class cls_settings_print_izgled_konzumacije

    'CONFIG_Printer_KONZUMACIJA_ISPIS_NA_PRINTER, CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS, CONFIG_Printer_KONZUMACIJA_DUPLI_ISPIS, CONFIG_Printer_KONZUMACIJA_PRIKAZ_OSOBE1, CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA
    Public var_CONFIG_Printer_KONZUMACIJA_ISPIS_NA_PRINTER As Boolean
    Public var_CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS As Boolean
    Public var_CONFIG_Printer_KONZUMACIJA_DUPLI_ISPIS As Boolean
    Public var_CONFIG_Printer_KONZUMACIJA_PRIKAZ_OSOBE1 As Boolean
    Public var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA As Boolean

End Class
