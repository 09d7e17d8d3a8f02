''' <summary>
''' object used to send info to website: that client PING is last in my PROJEKT
''' </summary>
Public Class cls_master_PING
    'LICENCA
    Public v_ID As Integer
    Public v_distributer_ID As Integer
    Public v_licence_ID As Integer
    Public v_vrijeme_ping As DateTime
    Public v_lic_source As String
    Public v_lic_vrijeme_registracije As DateTime
    Public v_lic_hardware_ID As String
    Public v_lic_activation_code As String
    Public v_lic_type_Enum As Integer
    Public v_lic_type_text As String
    Public v_lic_vrijeme_pocetak As DateTime
    Public v_lic_vrijeme_kraj As DateTime
    Public v_lic_demo As Boolean
    'APP
    Public v_prog_name As String
    Public v_prog_user_type_int As Integer
    Public v_prog_user_type_text As String
    Public v_prog_type_Enum As Integer
    Public v_prog_type_Text As String
    Public v_prog_status As String
    Public v_prog_verzija As String
    Public v_prog_include As String
    'OBJEKT
    Public v_objekt_tip As String
    Public v_objekt_naziv As String
    Public v_objekt_adresa_name As String
    Public v_objekt_adresa_broj As String
    Public v_objekt_mjesto_name As String
    Public v_objekt_mjesto_postanski_broj As String
    'TVRTKA
    Public v_tvrtka_naziv As String
    Public v_tvrtka_adresa_name As String
    Public v_tvrtka_adresa_broj As String
    Public v_tvrtka_mjesto_name As String
    Public v_tvrtka_mjesto_postanski_broj As String
    Public v_tvrtka_vlasnik As String
    Public v_tvrtka_oib As String
    Public v_tvrtka_IBAN As String
    Public v_tvrtka_tel As String
    Public v_tvrtka_fax As String
    'FISKALIZACIJA
    Public v_fisk_posl_prostor As String
    Public v_fisk_nap_uredaj As String
    Public v_fisk_slijednost As String
    Public v_fisk_pdv As String
    'OBJEKTI
    Public v_master_Current_Obj As New cls_settings_master
    ''' <summary>
    ''' Current and New are separate instances, so changing one does not change the other.
    ''' </summary>
    Public v_master_New_Obj As New cls_settings_master
End Class

''' <summary>
''' REZULTAT REGISTRACIJE proizvoda na SERVER
''' </summary>
Public Class cls_master_REGISTRATION_RESULT
    ''' <summary>
    ''' Only fields, no logic; RegError_Enum and RegError_Description sit next to the ActivationCode
    ''' and licence and administrator values.
    ''' </summary>
    Public res_Licence_ID As Integer
    Public res_Administrator_ID As Integer
    Public res_Administrator_Name As String
    Public res_Administrator_OIB As String
    Public res_Administrator_Tvrtka As String
    Public ActivationCode As String
    Public RegError_Enum As Integer
    Public RegError_Description As String
End Class

''' <summary>
''' predstavlja info koji Master server vraca nakon uspjesnog PING-a samog klijenta
''' </summary>
<Serializable()> _
Public Class cls_settings_master
    ''' <summary>
    ''' Serializable lets instances pass through .NET serialization; every index starts at -1, which
    ''' is the value until something assigns one.
    ''' </summary>
    Public v_Ping_ID As Integer = -1
    Public v_master_Index_PING As Integer = -1
    Public v_master_Index_HELENA As Integer = -1
    Public v_master_Index_MESSAGE As Integer = -1
    Public v_master_Index_UPDATE As Integer = -1
    Public v_master_Index_DUGOVANJE As Integer = -1
    Public v_master_Index_LICENCA As Integer = -1
    Public v_master_Var_MESSAGE As String = ""
    ''' <summary>
    ''' Assigning Nothing to a Date gives Date.MinValue, not a null reference, so a test for an
    ''' unset date has to compare with MinValue.
    ''' </summary>
    Public v_master_Var_DATE_UPDATE As Date = Nothing
    Public v_master_Var_DATE_LIC_START As Date = Nothing
    Public v_master_Var_DATE_LIC_END As Date = Nothing
    Public v_master_Var_DATE_DUGOVANJE_EXPIRE As Date = Nothing
    Public v_master_Var_ACTUAL_VERSION As String = ""
    Public v_master_Var_CLIENT_PING_TIME As Date = Nothing
    'added
    Public v_Add_Error As String = ""
End Class
