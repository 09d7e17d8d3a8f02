''' <summary>
''' Holds the settings shared across modules as public globals. The str_ZalnoNor_UGO_* and
''' str_ZalnoNor_MAL_* fields are two fixed profiles. The str_ZalnoNor_Setup_* fields without a
''' profile infix, together with str_RegKey_SOFTWARE_KEY and str_RegVal_SOFTWARE_NAME, start as
''' Nothing until main copies one profile into them, so code that reads them must run after that
''' choice. str_RegKey_MAIN is the HKLM subkey the registry helpers open, and app_directory is the
''' folder of the running executable.
''' </summary>
Public Module mod_variables

    Public app_directory As String = My.Application.Info.DirectoryPath
    Public str_ZalnoNor_Setup_Version As String = "5.3.0."

    Public str_ZalnoNor_Setup_PACKAGE_NAME As String
    Public str_ZalnoNor_Setup_DESTINATION_ROOT_FOLDER As String
    Public str_ZalnoNor_Setup_PROGRAM_EXE As String
    Public str_ZalnoNor_Setup_LAUNCHER_EXE As String
    Public str_ZalnoNor_Setup_SHORCUT_NAME As String

    Public str_RegKey_MAIN As String = "SOFTWARE"
    Public str_RegKey_SOFTWARE_KEY As String
    Public str_RegVal_SOFTWARE_NAME As String
    Public str_ZalnoNor_Setup_FOLDER_NAME As String = "bposdata"

    Public str_ZalnoNor_UGO_Setup_PACKAGE_NAME As String = "ZalnoNor_Data_UGO.zip"
    Public str_ZalnoNor_UGO_Setup_DESTINATION_ROOT_FOLDER As String = "ZalnoNor_UGO"
    Public str_ZalnoNor_UGO_Setup_PROGRAM_EXE As String = "ZalnoNor.exe"
    Public str_ZalnoNor_UGO_Setup_LAUNCHER_EXE As String = "ZalnoNor_UGO_Launcher.exe"
    Public str_ZalnoNor_UGO_Setup_SHORCUT_NAME As String = "ZalnoNor Ugostiteljstvo"
    Public str_RegKey_UGO_SOFTWARE_KEY As String = "ZalnoNor_UGO"
    Public str_RegVal_UGO_SOFTWARE_NAME As String = "ZalnoNor Ugostiteljstvo"

    Public str_ZalnoNor_MAL_Setup_PACKAGE_NAME As String = "ZalnoNor_Data_MAL.zip"
    Public str_ZalnoNor_MAL_Setup_DESTINATION_ROOT_FOLDER As String = "ZalnoNor_MAL"
    Public str_ZalnoNor_MAL_Setup_PROGRAM_EXE As String = "ElveRen.exe"
    Public str_ZalnoNor_MAL_Setup_LAUNCHER_EXE As String = "ZalnoNor_MAL_Launcher.exe"
    Public str_ZalnoNor_MAL_Setup_SHORCUT_NAME As String = "ZalnoNor Maloprodaja"
    Public str_RegKey_MAL_SOFTWARE_KEY As String = "ZalnoNor_MAL"
    Public str_RegVal_MAL_SOFTWARE_NAME As String = "ZalnoNor Maloprodaja"

End Module
