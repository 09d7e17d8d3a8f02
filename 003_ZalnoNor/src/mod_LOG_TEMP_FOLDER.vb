' Keeps a working folder under app_directory. At start-up the folder is created if needed and
' emptied. A recursive routine deletes its files and subfolders. Separate subfolders are created
' with names built from the current time, and their paths are returned.
Imports System.IO

Public Module mod_LOG_TEMP_FOLDER

    ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '                                   START TEMP FOLDER

    Public str_CONFIG_FILE_NAME_TempFolder As String = "log_tmp\"

    ''' <summary>
    ''' Any error, such as a locked file, is swallowed, so start-up continues even when the folder
    ''' could not be created or fully emptied.
    ''' </summary>
    Public Sub mod_filesystem_temp_folder_INIT_TEMP_FOLDER()
        Try
            If Not Directory.Exists(app_directory & "\" & str_CONFIG_FILE_NAME_TempFolder) Then
                Directory.CreateDirectory(app_directory & "\" & str_CONFIG_FILE_NAME_TempFolder)
            End If
            '----------------------------------------------------------------------------------------------
            '       START TEMP FOLDER
            '    - kreiraj ga ako ne postoji
            '    - izbrisi file-ove ako ima unutar
            '----------------------------------------------------------------------------------------------

            mod_filesystem_temp_folder_DELETE_ALL_INSIDE_DIRECTORY(app_directory & "\" & str_CONFIG_FILE_NAME_TempFolder, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Files are deleted first. Each subfolder is then emptied by a recursive call with True, which
    ''' also removes it, because DirectoryInfo.Delete without arguments fails on a folder that is
    ''' not empty. The first exception ends the whole walk silently.
    ''' </summary>
    Public Sub mod_filesystem_temp_folder_DELETE_ALL_INSIDE_DIRECTORY(in_Path As String, in_delete_Parent As Boolean)
        Dim tmp_file As FileInfo
        Try
            If Directory.Exists(in_Path) Then
                Dim oDir As New DirectoryInfo(in_Path)
                For Each tmp_file In oDir.GetFiles
                    tmp_file.Delete()
                Next
                Dim item As DirectoryInfo
                For Each item In oDir.GetDirectories
                    mod_filesystem_temp_folder_DELETE_ALL_INSIDE_DIRECTORY(item.FullName, True)
                Next
                If in_delete_Parent = True Then
                    oDir.Delete()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Function mod_filesystem_temp_folder_CREATE_CURRENT_TEMP_DIRECTORY() As String
        Dim tmp_dir_name As String = ""
        ' Time parts are appended without zero padding, so hour 9 and minute 5 add "95".
        tmp_dir_name = tmp_dir_name & Now.Year.ToString
        tmp_dir_name = tmp_dir_name & Now.Month.ToString
        tmp_dir_name = tmp_dir_name & Now.Day.ToString
        tmp_dir_name = tmp_dir_name & Now.Hour.ToString
        tmp_dir_name = tmp_dir_name & Now.Minute.ToString
        tmp_dir_name = tmp_dir_name & Now.Second.ToString
        Dim tmp_dir As String = app_directory & "\" & str_CONFIG_FILE_NAME_TempFolder & tmp_dir_name & "\"
        ' CreateDirectory does not fail if the folder already exists, so two calls within the same
        ' second return the same path. The path ends in a backslash, so callers can append a file
        ' name directly.
        Directory.CreateDirectory(tmp_dir)
        Return tmp_dir
    End Function

    '                                   END TEMP FOLDER
    ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

End Module
