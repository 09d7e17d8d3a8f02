Imports System.IO

Public Module mod_rest

    ''' <summary>
    ''' Builds a cls_registry for the program registered under SOFTWARE\str_RegKey_SOFTWARE_KEY from
    ''' its Name and Path values and the file version of the program exe in that path. It returns
    ''' Nothing both when the key is absent and when any read throws, and main treats Nothing as no
    ''' existing installation.
    ''' </summary>
    Public Function mod_public_Get_From_Registry_CURRENT_LICENCA_INFO() As cls_registry

        Try

            Dim bol_program_exist = mod_registry_SubKeyMain_EXISTS(str_RegKey_SOFTWARE_KEY)
            If (bol_program_exist) Then
                Dim result As New cls_registry
                result.v_Registry_Program_KEY = str_RegKey_SOFTWARE_KEY
                result.v_Registry_Program_NAME = mod_registry_SubKey_Get_Value(str_RegKey_SOFTWARE_KEY, "Name")
                result.v_Registry_Program_PATH = mod_registry_SubKey_Get_Value(str_RegKey_SOFTWARE_KEY, "Path")
                ' A missing exe gives 0.0.0. from mod_public_Get_EXE_VERSION instead of an
                ' exception, so a partly removed install still comes back as an object.
                result.v_Exe_Program_VERSION = mod_public_Get_EXE_VERSION(Path.Combine(result.v_Registry_Program_PATH, str_ZalnoNor_Setup_PROGRAM_EXE))
                Return result
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Describes the package this setup carries. Key and name come from the selected profile
    ''' globals, the version from str_ZalnoNor_Setup_Version, and the target folder lies under
    ''' Program Files; nothing is read from disk or the registry.
    ''' </summary>
    Public Function mod_public_Get_NEW_LICENCA_INFO() As cls_registry

        Try

            Dim prog_files_str As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFilesX86)
            prog_files_str = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFilesX86)
            ' When the x86 lookup comes back empty, the plain Program Files folder is used
            ' instead, giving for example C:\Program Files plus the destination folder name.
            If (prog_files_str Is Nothing Or prog_files_str = "") Then
                prog_files_str = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
            End If
            Dim result As New cls_registry
            result.v_Registry_Program_KEY = str_RegKey_SOFTWARE_KEY
            result.v_Registry_Program_NAME = str_RegVal_SOFTWARE_NAME
            result.v_Exe_Program_VERSION = str_ZalnoNor_Setup_Version
            result.v_Registry_Program_PATH = Path.Combine(prog_files_str, str_ZalnoNor_Setup_DESTINATION_ROOT_FOLDER)
            Return result
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Values start at 1, so a variable left at its default of 0 matches no member.
    ''' </summary>
    Public Enum Enum_DB_Program_Version_Result
        DB_NEW_EQUAL_OLD = 1
        DB_NEW_LOWER_THEN_OLD = 2
        DB_NEW_BIGGER_THEN_OLD = 3
    End Enum
    ''' <summary>
    ''' Compares the three version parts in order and returns at the first part that differs. For
    ''' example, current 5.2.9 against new 5.3.0 ties on part 1; then 3 &gt; 2 on part 2 gives
    ''' DB_NEW_BIGGER_THEN_OLD, and part 3 is never examined.
    ''' </summary>
    Public Function mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(in_Lic_Current As cls_version, in_Lic_New As cls_version) As Enum_DB_Program_Version_Result

        If (in_Lic_New.version_number_1 < in_Lic_Current.version_number_1) Then
            Return Enum_DB_Program_Version_Result.DB_NEW_LOWER_THEN_OLD
        ElseIf (in_Lic_New.version_number_1 > in_Lic_Current.version_number_1) Then
            Return Enum_DB_Program_Version_Result.DB_NEW_BIGGER_THEN_OLD
        ElseIf (in_Lic_New.version_number_2 < in_Lic_Current.version_number_2) Then
            Return Enum_DB_Program_Version_Result.DB_NEW_LOWER_THEN_OLD
        ElseIf (in_Lic_New.version_number_2 > in_Lic_Current.version_number_2) Then
            Return Enum_DB_Program_Version_Result.DB_NEW_BIGGER_THEN_OLD
        ElseIf (in_Lic_New.version_number_3 < in_Lic_Current.version_number_3) Then
            Return Enum_DB_Program_Version_Result.DB_NEW_LOWER_THEN_OLD
        ElseIf (in_Lic_New.version_number_3 > in_Lic_Current.version_number_3) Then
            Return Enum_DB_Program_Version_Result.DB_NEW_BIGGER_THEN_OLD
        Else
            Return Enum_DB_Program_Version_Result.DB_NEW_EQUAL_OLD
        End If

    End Function

    ''' <summary>
    ''' main passes these values to the constructors of frm_Install_INFO and frm_Install_PROGRESS,
    ''' and it uses all three.
    ''' </summary>
    Public Enum Enum_Installation_type
        INSTALACIJA = 1
        AZURIRANJE = 2
        DEINSTALACIJA = 3
    End Enum

    Public Function mod_public_Get_EXE_VERSION(in_Full_path As String) As String

        Try
            Dim fieVersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(in_Full_path)
            Dim curVersion As Version = Version.Parse(fieVersionInfo.FileVersion)
            Dim outStr As String = curVersion.Major.ToString() & "." & curVersion.Minor.ToString() & "." & curVersion.Build.ToString() & "."
            Return outStr
        Catch ex As Exception
            ' A missing file, an absent FileVersion or text Version.Parse rejects all end here.
            Return "0.0.0."
        End Try

    End Function

End Module
