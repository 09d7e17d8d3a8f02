' =====================================================================================================
' mod_CONSTANTS: enumerations that the files read and that no file of the tree declares (docs/003-gaps.md).
' Written from their callers with only the members called; values follow the stored Integer settings
' the callers compare them with (the defaults written in mod_CONFIGURATION), as noted at each one.
' =====================================================================================================
Partial Public Module mod_CONSTANTS

    ' Rights of the waiter / manager part on a stock document (var_CONFIG_Konobar_SKLADISTE_*, Integer):
    ' 0 none, 2 the manager's full rights (the value mod_CONFIGURATION gives the manager part).
    Public Enum Enum_Konobar_Mode
        NONE = 0
        VODITELJSKI = 2
    End Enum

    ' var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO (cls_settings_rad_napojnice): 1 = the waiter's part is
    ' shown for one waiter only, so the tips list is limited to the logged-in waiter.
    Public Enum Enum_Konobar_Napojnice_History_Mode
        KONOBAR = 1
    End Enum

    ' Access to the open bills of all tables (var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA,
    ' Integer; 0 for the waiter part, 1 for the manager part): 0 = locked for good to the waiter who opened it.
    Public Enum Enum_Konobar_RACUN_Pristup
        ZAKLJUCANOST_ZAUVIJEK = 0
    End Enum

    ' cls_settings_email_senders.Email_Settings_Index_Enum (Integer, 1 by default): predefined sender or
    ' the user's own; the files use both spellings of each.
    Public Enum Enum_Email_Settings_Index
        PREDEFINIRANA_SLANJA = 1
        PREDEFINED = 1
        PRILAGODENI_SLANJA = 2
        CUSTOM_USER_DEFINED = 2
    End Enum

    ' cls_settings_email_senders_predefined.Email_Predefined_Index_Enum: 1 = the program's report sender
    ' (str_BLUEPOS_REPORT_PLAVO_ST_HR, the default mod_CONFIGURATION writes).
    Public Enum Enum_Email_Predefined_Index
        PLAVO_ST_REPORT = 1
        Blue_Pos = 1
    End Enum

    ' The licence server's answer to a registration (cls_master_REGISTRATION_RESULT.RegError_Enum), as
    ' frm_MAIN's licence timer reads it. REGISTRATION_OK is Enum_Info_REGISTRATION_RESULT.REGISTRATION_OK;
    ' the other answers have no value in the tree and follow its last one.
    Public Enum REGISTRATION_RESULT
        REGISTRATION_OK = 1
        PROGRAM_ALREADY_ACTIVE = 6
        ACTIVITION_CODE_DOESNT_EXISTS = 7
        ACTIVATION_CODE_ALREADY_ACTIVE = 8
        ACTIVATION_CODE_DELETED = 9
    End Enum

    ' Category of a raw material (si_kategorija_fk) in the raw-material use report, in the order of its
    ' totals (Total_PICE, Total_HRANA, Total_OSTALO, Total_TRGOVINA); the tree holds no other numbering.
    Public Enum Enum_Tip_Artikla
        TA_Pice = 1
        TA_Hrana = 2
        TA_Ostalo = 3
        TA_Trgovina = 4
    End Enum

    ' The choice made in frm_Pub_PRINT_SELECT (its v_Selected_Index: 1 POS printer, 2 A4 printer, 3 PDF,
    ' 4 Excel, 5 e-mail), as the callers that don't compare with the bare numbers name it.
    Public Enum Enum_PrintSelect_Index
        PRINT_POS = 1
        PRINT_A4 = 2
        PRINT_PDF = 3
        PRINT_EXCEL = 4
        PRINT_EMAIL_SEND = 5
    End Enum

    ' The report a background run of UserControl_ADMINISTRATOR works on (its Current_BWindex, an Integer):
    ' the numbers its DoWork / EndOption dispatch (UserControl_ADMINISTRATOR.WorkerDoWork / .WorkerCompletedBaseData) branches on.
    Public Enum Enum_Reports__Internal_BW_Index
        IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE = 63
        IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE__PO_PLACANJU = 64
        IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE__BEZ_PLACANJA = 65
        IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE__SVI_SKLAD_DOKUMENTI = 66
        IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE = 67
        IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA = 68
        IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = 69
        IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI = 70
        IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE = 71
        IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE__PO_PLACANJU = 72
        IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE__BEZ_PLACANJA = 73
        IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE__SVI_SKLAD_DOKUMENTI = 74
        IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE = 75
        IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA = 76
    End Enum

End Module

' =====================================================================================================
' Licence: the version status the splash screen writes into and compares with
' cls_settings_licence.var_PROGRAM_STATUS_ENUM (an Integer holding Enum_Program_Status).
' VERZIJA_NEREGISTRIRANA is the inactive status (saved with the text str_NEAKTIVNO); the program has no
' trial status of its own, so VERZIJA_PROBNA is a value no status takes.
' =====================================================================================================
Public Class Licence

    Public Enum Enum_Status_VERZIJA
        VERZIJA_NEREGISTRIRANA = 0
        VERZIJA_PROBNA = 3
    End Enum

End Class
