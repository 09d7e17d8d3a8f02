''' <summary>
''' Serializable settings record of public fields: distributor data, licence identity and dates,
''' program type and feature switches, and object, company and contact texts. Every field has an
''' initializer, so a new instance starts with Enum_Lic_Type.NEREGISTRIRANO, TOUCH and BLAGAJNA,
''' each enum paired with its matching text constant; nothing in the class keeps those pairs in step
''' later.
''' </summary>
<Serializable()> _
Public Class cls_settings_licence
    Public v_ID As Integer = 0
    Public var_Distributer_ID As Integer = 0
    Public var_Distributer_Osoba As String = ""
    Public var_Distributer_Tvrtka As String = ""
    Public var_Distributer_OIB As String = ""
    Public var_Distributer_Password As String = ""
    Public var_MAIN_HW_ID_CALCULATED As String = ""
    Public var_MAIN_ACTIVATION_CODE As String = ""
    ''' <summary>
    ''' Assigning Nothing to a Date gives Date.MinValue rather than null, so an unset date here and
    ''' in the two licence dates below equals that value.
    ''' </summary>
    Public var_MAIN_REGISTRATION_DATE As Date = Nothing
    Public var_MAIN_PROGRAM_TEXT As String = ""
    Public var_LIC_SOURCE As String = str_USER
    Public var_LIC_TYPE_ENUM As Enum_Lic_Type = Enum_Lic_Type.NEREGISTRIRANO
    Public var_LIC_TYPE_TEXT As String = str_NEREGISTRIRANO
    Public var_LIC_DATE_START As Date = Nothing
    Public var_LIC_DATE_END As Date = Nothing
    Public var_ADD_DEMO As Boolean = False
    ''' <summary>
    ''' Previous and next licence IDs default to -1, while v_ID and var_Distributer_ID default to 0.
    ''' </summary>
    Public var_LIC_ID_PREVIOUS As Integer = -1
    Public var_LIC_ID_NEXT As Integer = -1

    Public var_PROGRAM_TYPE_ENUM As Enum_PROGRAM_TYPE = Enum_PROGRAM_TYPE.TOUCH
    Public var_PROGRAM_TYPE_TEXT As String = str_TOUCH
    Public var_PROGRAM_KORISNIK_TYPE_ENUM As Enum_KORISNIK_INDEX = Enum_KORISNIK_INDEX.BLAGAJNA
    Public var_PROGRAM_KORISNIK_TYPE_TEXT As String = str_BLAGAJNA

    ''' <summary>
    ''' A plain Integer rather than an enum, starting at 0 with empty text.
    ''' </summary>
    Public var_PROGRAM_STATUS_ENUM As Integer = 0
    Public var_PROGRAM_STATUS_TEXT As String = ""
    Public var_PROGRAM_VERZIJA_TEXT As String = ""
    Public var_PROGRAM_INCLUDE_TEXT As String = ""
    ''' <summary>
    ''' Switch defaults: tables and Android server off, narudzba and skladiste on.
    ''' </summary>
    Public var_PROGRAM_USE_TABLES As Boolean = False
    Public var_PROGRAM_USE_NARUDZBA As Boolean = True
    Public var_PROGRAM_USE_SKLADISTE As Boolean = True
    Public var_PROGRAM_USE_ANDROID_SERVER As Boolean = False

    Public str_CONFIG_ObjectType As String = ""
    Public str_CONFIG_ObjectName As String = ""
    Public str_CONFIG_ObjectAddress_Name As String = ""
    Public str_CONFIG_ObjectAddress_Broj As String = ""
    Public str_CONFIG_ObjectPlace_Name As String = ""
    Public str_CONFIG_ObjectPlace_PostanskiBroj As String = ""
    Public str_CONFIG_CompanyName As String = ""
    Public str_CONFIG_CompanyAddress_Name As String = ""
    Public str_CONFIG_CompanyAddress_Broj As String = ""
    Public str_CONFIG_CompanyPlace_Name As String = ""
    Public str_CONFIG_CompanyPlace_PostanskiBroj As String = ""
    Public str_CONFIG_CompanyDirector As String = ""
    Public str_CONFIG_CompanyOIB As String = ""
    Public str_CONFIG_CompanyIBAN As String = ""
    Public str_CONFIG_CompanyTel As String = ""
    Public str_CONFIG_CompanyFax As String = ""

    Public str_CONFIG_Kontakt_Name As String = ""
    Public str_CONFIG_Kontakt_Mob As String = ""
    Public str_CONFIG_Kontakt_Email As String = ""

    Public str_CONFIG_Napomena As String = ""


End Class
