''' <summary>
''' Holds shared launcher settings: the folder the launcher runs from, the update package's file
''' name and subfolder, the executable to start and its argument, plus a file-existence helper.
''' mod_startup combines these into the package path and the executable path.
''' </summary>
Module mod_public


    '===========================================================
    '===========================================================
    Public app_directory As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' The package is looked for as app_directory, then the update subfolder, then this name.
    ''' </summary>
    Public var_BluePOS_Setup_PACKAGE_NAME As String = "BluePOS_Web_MAL.zip"
    Public var_BluePOS_Setup_SUBFOLDER_NAME As String = "update"

    Public var_BluePOS_File_EXE As String = "ElveRen.exe"
    ''' <summary>
    ''' Passed as the command-line argument when the executable is started.
    ''' </summary>
    Public var_BluePOS_Proces_PARAM As String = "BPOS_MAL_START_PARAM"


    '===========================================================
    '===========================================================
    Public Function mod_public_FileExist(ByVal file_path As String) As Boolean
        '=========================================================== 
        Return System.IO.File.Exists(file_path)
        '===========================================================
        '===========================================================
    End Function


End Module
