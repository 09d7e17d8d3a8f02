''' <summary>
''' Holds application-wide state as public module fields that other modules read and write: a
''' licence object, the working directory captured when the module initialises, a database
''' connection string that starts empty, a business year, supplier identity values copied into
''' imported receipts, a spacing value and TCP server settings.
''' </summary>
Public Module mod_config


    Public PubVar_varConfig_LICENCE_WORK As cls_settings_licence

    Public PubVar_app_directory As String = System.Environment.CurrentDirectory
    Public PubVar_DB_CONNECTION_STRING As String = ""
    Public PubVar_POSLOVNA_GODINA As Integer
    Public PubVar_Dobavljac_LANRERA_Source As String
    Public PubVar_Dobavljac_LANRERA_Naziv As String
    Public PubVar_Dobavljac_LANRERA_Adresa As String
    Public PubVar_Dobavljac_LANRERA_Mjesto As String
    Public PubVar_Dobavljac_LANRERA_OIB As String
    Public PubVar_Dobavljac_LANRERA_IBAN As String

    'TCP
    Public PubVar_RazmakIzmedjuBotuna As Integer = 6
    Public PubVar_TCP_SERVER_HOST As String
    Public PubVar_TCP_SERVER_PORT As Integer
    Public PubVar_TCP_SERVER_USER As String
    Public PubVar_TCP_SERVER_SIFRA As String

End Module
