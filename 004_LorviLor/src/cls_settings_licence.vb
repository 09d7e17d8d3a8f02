''' <summary>
''' Settings bag that combines licence data (admin identity, calculated hardware ID, activation
''' code, registration, licence type and expiry), program type, version and feature switches,
''' company configuration strings, and add-on flags. By default tables and the Android server are
''' off while narudzba and skladiste are on. var_PROGRAM_TYPE_ENUM1 starts at 2, not at the demo
''' value 0 of enum_program_types. The DateTime fields set to Nothing hold DateTime.MinValue.
''' str_CONFIG_Napomena has no initializer and starts as Nothing, unlike the other strings, which
''' start empty.
''' </summary>
Public Class cls_settings_licence
    Public v_ID As Integer = 0
    Public var_Admin_ID As Integer = 0
    Public var_Admin_OIB As String = ""
    Public var_Admin_Name As String = ""
    Public var_Admin_Password As String = ""
    Public var_LIC_HW_ID_CALCULATED As String = ""
    Public var_LIC_ACTIVATION_CODE As String = ""
    Public var_LIC_REGISTRATION_DATE As DateTime = Nothing
    Public var_LIC_LICENCE_TYPE_ENUM As Integer = 0
    Public var_LIC_LICENCE_TYPE_ENUM_TEXT As String = ""
    Public var_LIC_LICENCE_TYPE_EXPIRE_DATE As DateTime = Nothing
    Public var_LIC_PROGRAM_TEXT As String = ""
    Public var_PROGRAM_TYPE_ENUM1 As Integer = 2
    Public var_PROGRAM_TYPE_TEXT As String = ""
    Public var_PROGRAM_VERZIJA_TEXT As String = ""
    Public var_PROGRAM_INCLUDE_TEXT As String = ""
    Public var_PROGRAM_USE_TABLES As Boolean = False
    Public var_PROGRAM_USE_NARUDZBA As Boolean = True
    Public var_PROGRAM_USE_SKLADISTE As Boolean = True
    Public var_PROGRAM_USE_ANDROID_SERVER As Boolean = False

    Public str_CONFIG_ObjectType As String = ""
    Public str_CONFIG_ObjectName As String = ""
    Public str_CONFIG_ObjectAddress As String = ""
    Public str_CONFIG_ObjectPlace As String = ""
    Public str_CONFIG_CompanyName As String = ""
    Public str_CONFIG_CompanyAddress As String = ""
    Public str_CONFIG_CompanyPlace As String = ""
    Public str_CONFIG_CompanyDirector As String = ""
    Public str_CONFIG_CompanyOIB As String = ""
    Public str_CONFIG_CompanyZiroRacun As String = ""
    Public str_CONFIG_CompanyIBAN As String = ""
    Public str_CONFIG_CompanyMB As String = ""
    Public str_CONFIG_CompanyTel As String = ""
    Public str_CONFIG_CompanyFax As String = ""
    Public str_CONFIG_Napomena As String

    Public v_add_demo_licenca As Boolean = False
    Public v_add_ponovljena_licenca As Boolean = False
    Public v_add_odrzavanje As Boolean = False
    Public v_add_licenca_knjigovodstvo As Boolean = False
    Public v_add_sezonski_rad As Boolean = False
    Public v_add_najam_programa_za_period As Boolean = False

    ''' <summary>
    ''' Program types a start puts in var_PROGRAM_TYPE_ENUM1 besides those of Enum_PROGRAM_TYPE: demo
    ''' is the start's own demo path (no edition of the licence).
    ''' </summary>
    Public Enum enum_program_types
        demo = 0
    End Enum

End Class
