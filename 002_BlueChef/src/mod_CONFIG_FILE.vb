' Loads the licence and settings objects from files under the application folder into the public
' varConfig_ variables, falling back to built-in default objects when loading fails. Each Init_
' routine tries modFile_GetObject_Deserialized on app_directory joined with a relative file name,
' then calls the matching Init_Config_Default_ function if the result is Nothing. Both variables
' stay Nothing until their Init_ routine has run.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Public Module mod_CONFIG_FILE

    ''' <summary>
    ''' Read once at module initialization; the names below are joined to it with a backslash, so
    ''' for a folder D:\App the licence path becomes D:\App\cnfg\mylic.lic.
    ''' </summary>
    Public app_directory As String = My.Application.Info.DirectoryPath
    Public str_CONFIG_FILE_NAME_Licence As String = "cnfg\mylic.lic"
    Public str_CONFIG_FILE_NAME_Settings As String = "cnfg\settings.bps"


    Public varConfig_SETTINGS As cls_POSTAVKE
    Public varConfig_LICENCE As cls_LICENCA
    ''' <summary>
    ''' Unlike the two variables above, this one is constructed at module initialization and is not
    ''' set by the Init_ routines here.
    ''' </summary>
    Public varConfig_LICENCE_WORK As New cls_LICENCE_WORK


    Sub Init_Config_LICENCE()


        ' Any exception from reading or converting is swallowed, and the variable keeps its
        ' earlier value: Nothing on a first call, or the previously loaded object on a repeat
        ' call.
        Try
            varConfig_LICENCE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Licence)
        Catch ex As Exception
        End Try

        If varConfig_LICENCE Is Nothing Then varConfig_LICENCE = Init_Config_Default_LICENCE()
    End Sub

    Sub Init_Config_SETTINGS()

        Try
            varConfig_SETTINGS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Settings)
        Catch ex As Exception
        End Try

        If varConfig_SETTINGS Is Nothing Then varConfig_SETTINGS = Init_Config_Default_SETTINGS()
    End Sub


    Function Init_Config_Default_LICENCE() As cls_LICENCA
        ' Assigning to the function name sets the return value, and the following lines fill
        ' fields on that same new instance.
        Init_Config_Default_LICENCE = New cls_LICENCA

        Init_Config_Default_LICENCE.var_LIC_ACTIVATION_CODE = ""
        Init_Config_Default_LICENCE.var_LIC_HW_ID_CALCULATED = ""
    End Function

    Function Init_Config_Default_SETTINGS() As cls_POSTAVKE
        Init_Config_Default_SETTINGS = New cls_POSTAVKE


#Region "Postavke GUI"
        ' These values apply only when the settings file yields Nothing or throws; a loaded file
        ' replaces the whole object, not single fields.
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME = "Verdana"

        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_NARUDZBA = 13
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_KONOBAR = 11
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_STOL = 11
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_VRIJEME = 13

        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_KOLICINA = 13
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_VRIJEME_ISPORUKE = 9
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAZIV = 12
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAPOMENA = 8

        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_BTN_DETALJI = 11

        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_Dimension_BTN_DETALJI_Heigth = 24

        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_Is_Ised_ITEM_LINE = True

        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ITEM_Prikaz_SAMO_NEDOVRSENE = False


        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN = 4
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK = 10
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_All_JEDNA_NARUDZBA_PO_KOLONI = False
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_All_PRIKAZ_SAMO_NEDOVRSENIH_NARUDZBI = False
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_All_MAX_BROJ_PRIKAZANIH_NARUDZBI = 50
        Init_Config_Default_SETTINGS.Cnfg_NARUDZBA_ALL_SLIDE_INDEX = 5

#End Region

#Region "Postavke Rada"
        Init_Config_Default_SETTINGS.Cnfg_RAD_INTERVAL_AZURIRANJA_SEC = 30
        Init_Config_Default_SETTINGS.Cnfg_RAD_MJESTO_IZDAVANJA_ID = 1

        ' Database connection defaults, used only when no settings object was loaded.
        Init_Config_Default_SETTINGS.Cnfg_BAZA_HOST = "Localhost\SQLEXPRESS"
        Init_Config_Default_SETTINGS.Cnfg_BAZA_DATABASE = "BluePOS_2020"
        Init_Config_Default_SETTINGS.Cnfg_BAZA_USER = "sa"
        Init_Config_Default_SETTINGS.Cnfg_BAZA_PSWD = "mypswd"


#End Region

    End Function


End Module
