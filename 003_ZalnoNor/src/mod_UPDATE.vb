Imports System
Imports System.ComponentModel
Imports Ionic.Zip

Module mod_UPDATE


#Region "CONFIG DATA"


    ''' <summary>
    ''' Program version, turned into text by Get_Version_String and compared with the available
    ''' version parsed from the description text.
    ''' </summary>
    Public varConfig_Version_PROGRAM As New cls_ser_VERSION_Info(05, 03, 01)
    Public varConfig_Version_DATABASE As cls_ser_VERSION_Info

    Public str_CONFIG_FILE_NAME_Errors As String = "log\bcerr_v_5_3_1.txt"

#End Region


#Region "UPDATE GLOBAL VARIABLES"
    Public str_Version_PACKAGE_NAME As String = "BluePOS_Web_UGO.zip"
    Public str_Version_PACKAGE_SUBFOLDER_NAME As String = "update"

    Public str_Version_WebPath_PACKAGE_NAME As String = "http://version.vendor.example/BluePOS_Web_UGO.zip"
    Public str_Version_WebPath_DESCRIPTION_TXT As String = "http://version.vendor.example/bpos_version_UGO_readme.txt"

    ''' <summary>
    ''' Module-level references to the two download forms. The background one stays alive after
    ''' mod_version_update_START_DOWNLOAD returns, so a later foreground download can find and
    ''' cancel it.
    ''' </summary>
    Public Frm_Download_NORMAL As frm_Service_Info_AZURIRANJE_Download
    Public Frm_Download_BACKGROUND As frm_Service_Info_AZURIRANJE_Download

    Public var_NEW_VERSION_DOWNLOAD_IN_PROGRESS As Boolean = False

#End Region

#Region "UPDATE VERSION FUNCTIONS"
    ''' <summary>
    ''' A BACKGROUND request starts the download on a form that is never shown, relying on the
    ''' form's timeout timer. Any other type first tears down a running background download, then
    ''' shows a modal download form and blocks until it closes.
    ''' </summary>
    Public Sub mod_version_update_START_DOWNLOAD(ByVal in_Enum_Info_VERSION_DOWNLOAD_TYPE As Enum_Info_VERSION_DOWNLOAD_TYPE)

        Dim iFileName_WEBPATH As String = mod_service_Get_WEB_ADDRESS(str_Version_WebPath_PACKAGE_NAME, str_UPDATE_SETTING_WEB_ADDRESS)
        Dim iFileName_SAVE As String = str_Version_PACKAGE_NAME
        Dim iFileName_PATHWORK As String = app_directory & "\" & str_Version_PACKAGE_SUBFOLDER_NAME & "\" & str_Version_PACKAGE_NAME
        Dim iStr_OverWriteExisitng As String = False

        ' The update subfolder must exist before the download form saves the package into it.
        mod_FILESYSTEM.modFile_DirectoryCreate(app_directory & "\" & str_Version_PACKAGE_SUBFOLDER_NAME)

        If in_Enum_Info_VERSION_DOWNLOAD_TYPE = Enum_Info_VERSION_DOWNLOAD_TYPE.BACKGROUND Then
            Frm_Download_BACKGROUND = New frm_Service_Info_AZURIRANJE_Download
            Frm_Download_BACKGROUND.var_Enum_Info_VERSION_DOWNLOAD_TYPE = in_Enum_Info_VERSION_DOWNLOAD_TYPE
            Frm_Download_BACKGROUND.SetData(iFileName_WEBPATH, iFileName_PATHWORK, iFileName_SAVE, iStr_OverWriteExisitng)
            Frm_Download_BACKGROUND.Timer_Timeout.Enabled = True
            Frm_Download_BACKGROUND.Start_DOWNLOAD()
        Else
            Try
                ' If the background client is still busy, its transfer is cancelled and the
                ' partial package deleted, so a later check for the package file does not mistake
                ' a partial file for a completed download. If it is idle, only the client is
                ' disposed.
                If Frm_Download_BACKGROUND Is Nothing = False Then
                    If Frm_Download_BACKGROUND.cur_WebClient.IsBusy Then
                        Frm_Download_BACKGROUND.cur_WebClient.CancelAsync()

                        Dim temppath As String = app_directory & "\" & str_Version_PACKAGE_SUBFOLDER_NAME & "\" & str_Version_PACKAGE_NAME
                        Dim iBln_file_Exists As Boolean = mod_FILESYSTEM.modFile_FileExist(temppath)
                        If iBln_file_Exists Then mod_FILESYSTEM.modFile_FileDelete(temppath)
                    Else
                        Frm_Download_BACKGROUND.cur_WebClient.Dispose()
                    End If
                    Frm_Download_BACKGROUND.Dispose()
                    Frm_Download_BACKGROUND = Nothing
                    var_NEW_VERSION_DOWNLOAD_IN_PROGRESS = False
                End If
            Catch ex As Exception
                ' Any exception during teardown is swallowed and only the in-progress flag is
                ' cleared, so the foreground download still starts.
                var_NEW_VERSION_DOWNLOAD_IN_PROGRESS = False
            End Try

            Frm_Download_NORMAL = New frm_Service_Info_AZURIRANJE_Download
            Frm_Download_NORMAL.var_Enum_Info_VERSION_DOWNLOAD_TYPE = in_Enum_Info_VERSION_DOWNLOAD_TYPE
            Frm_Download_NORMAL.SetData(iFileName_WEBPATH, iFileName_PATHWORK, iFileName_SAVE, iStr_OverWriteExisitng)
            Frm_Download_NORMAL.ShowDialog()
            Frm_Download_NORMAL.Dispose()
            Frm_Download_NORMAL = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Receives the outcome of a download. Success means no error text, no timeout and no
    ''' cancellation. Success clears the master update index to -1 and the update date to
    ''' Date.MinValue and saves the master config. A foreground success then ends the process; a
    ''' background success re-enables the main form's update timer.
    ''' </summary>
    Public Sub mod_version_update_DONE_ALL(ByVal in_Enum_Info_VERSION_DOWNLOAD_TYPE As Enum_Info_VERSION_DOWNLOAD_TYPE, ByVal in_ErrMess As String, ByVal in_Timeout As Boolean, ByVal in_Canceled As Boolean)

        If in_ErrMess = "" And in_Timeout = False And in_Canceled = False Then

            varConfig_MASTER.v_master_Index_UPDATE = -1
            varConfig_MASTER.v_master_Var_DATE_UPDATE = Date.MinValue
            mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)


            ' On foreground success, End terminates the process after the message, so the failure
            ' handling below is never reached for that case.
            If in_Enum_Info_VERSION_DOWNLOAD_TYPE <> Enum_Info_VERSION_DOWNLOAD_TYPE.BACKGROUND Then

                Dim frmMESSAGEBOX_END As New frm_Pub_MESSAGEBOX_TIMER_END(str_DownloadVersion_MsgBox_Download_Done, Enum_MessageBox.MSG_INFO, mod_PUBLIC_FUNCTIONS.Enum_FormClosingAction.DIALOG_RESULT_OK)
                frmMESSAGEBOX_END.ShowDialog()
                End

            Else

                mod_STARTUP.memfrm_frmMain.Timer_Update.Enabled = True

            End If

        End If

        ' Failures are handled only for foreground downloads; a failed background download does
        ' nothing here. The checks run in order (error text, then timeout, then cancel), and the
        ' first match deletes the package, shows its message and either ends the process
        ' (OBAVEZNO) or returns.
        If in_Enum_Info_VERSION_DOWNLOAD_TYPE <> Enum_Info_VERSION_DOWNLOAD_TYPE.BACKGROUND Then

            If in_ErrMess <> "" Then

                mod_FILESYSTEM.modFile_DeleteFile(app_directory & "\" & str_Version_PACKAGE_SUBFOLDER_NAME & "\" & str_Version_PACKAGE_NAME)

                Dim frmMESSAGEBOX_END As New frm_Pub_MESSAGEBOX_TIMER_END(str_DownloadVersion_MsgBox_Download_Error & vbNewLine & in_ErrMess, Enum_MessageBox.MSG_ERROR, mod_PUBLIC_FUNCTIONS.Enum_FormClosingAction.DIALOG_RESULT_OK)
                frmMESSAGEBOX_END.ShowDialog()
                If in_Enum_Info_VERSION_DOWNLOAD_TYPE = Enum_Info_VERSION_DOWNLOAD_TYPE.OBAVEZNO Then
                    End
                Else
                    Exit Sub
                End If

            End If

            If in_Timeout = True Then

                mod_FILESYSTEM.modFile_DeleteFile(app_directory & "\" & str_Version_PACKAGE_SUBFOLDER_NAME & "\" & str_Version_PACKAGE_NAME)

                Dim frmMESSAGEBOX_END As New frm_Pub_MESSAGEBOX_TIMER_END(str_DownloadVersion_MsgBox_Startup_Download_Timeout, Enum_MessageBox.MSG_ERROR, mod_PUBLIC_FUNCTIONS.Enum_FormClosingAction.DIALOG_RESULT_OK)
                frmMESSAGEBOX_END.ShowDialog()
                If in_Enum_Info_VERSION_DOWNLOAD_TYPE = Enum_Info_VERSION_DOWNLOAD_TYPE.OBAVEZNO Then
                    End
                Else
                    Exit Sub
                End If

            End If


            If in_Canceled = True Then

                mod_FILESYSTEM.modFile_DeleteFile(app_directory & "\" & str_Version_PACKAGE_SUBFOLDER_NAME & "\" & str_Version_PACKAGE_NAME)

                Dim frmMESSAGEBOX_END As New frm_Pub_MESSAGEBOX_TIMER_END(str_DownloadVersion_MsgBox_Startup_Download_Canceled, Enum_MessageBox.MSG_ERROR, mod_PUBLIC_FUNCTIONS.Enum_FormClosingAction.DIALOG_RESULT_OK)
                frmMESSAGEBOX_END.ShowDialog()
                If in_Enum_Info_VERSION_DOWNLOAD_TYPE = Enum_Info_VERSION_DOWNLOAD_TYPE.OBAVEZNO Then
                    End
                Else
                    Exit Sub
                End If

            End If

        End If


    End Sub


    ''' <summary>
    ''' Parses the version description text. The part before &lt;main_separator&gt; is
    ''' "version&lt;desc&gt;description" for the newest version; the part after it holds older
    ''' entries separated by &lt;sub_separator&gt;, each "version&lt;desc&gt;description". For
    ''' example,
    ''' "5.3.2&lt;desc&gt;Fixes&lt;main_separator&gt;5.3.1&lt;desc&gt;A&lt;sub_separator&gt;5.3.0&lt;desc&gt;B"
    ''' gives current 5.3.2/Fixes and two older items. There is no Try, so text missing either main
    ''' part or either piece of an entry raises an index exception to the caller.
    ''' </summary>
    Public Function mod_version_update_Get_VERSION_FULL_From_TXT(ByVal in_Text As String) As cls_ser_VERSION_Full

        Dim ret As New cls_ser_VERSION_Full

        Dim Main_Separator() As String = New String() {"<main_separator>"}
        Dim Sub_Separator() As String = New String() {"<sub_separator>"}
        Dim Desc_Separator() As String = New String() {"<desc>"}

        Dim iAr_String_Split_Main() As String = in_Text.Split(Main_Separator, StringSplitOptions.RemoveEmptyEntries)

        Dim iStr_CURRENT_VERSION As String = iAr_String_Split_Main(0).Trim
        Dim iStr_OLD_VERSION As String = iAr_String_Split_Main(1).Trim

        Dim iAr_String_Desc_Version As String() = iStr_CURRENT_VERSION.Split(Desc_Separator, StringSplitOptions.RemoveEmptyEntries)

        ret.ObjVersion_CURRENT.Version = iAr_String_Desc_Version(0).Trim
        ret.ObjVersion_CURRENT.Description = iAr_String_Desc_Version(1).Trim


        Dim iAr_String_HASH_TEMP As String() = iStr_OLD_VERSION.Split(Sub_Separator, StringSplitOptions.RemoveEmptyEntries)
        Dim iAr_String_Desc_HASH_TEMP As String()
        Dim temp_Ver_OLD_ITEM As cls_ser_VERSION_Item

        For Each TempHash As String In iAr_String_HASH_TEMP

            temp_Ver_OLD_ITEM = New cls_ser_VERSION_Item

            iAr_String_Desc_HASH_TEMP = TempHash.Split(Desc_Separator, StringSplitOptions.RemoveEmptyEntries)

            temp_Ver_OLD_ITEM.Version = iAr_String_Desc_HASH_TEMP(0).Trim
            temp_Ver_OLD_ITEM.Description = iAr_String_Desc_HASH_TEMP(1).Trim

            ret.ObjVersion_List_OLD.Add(temp_Ver_OLD_ITEM)

        Next

        'FILL Version_PROGRAM
        ret.Version_PROGRAM = varConfig_Version_PROGRAM.Get_Version_String

        'FILL Version_AVAILABLE
        ret.Version_AVAILABLE = ret.ObjVersion_CURRENT.Version

        'FILL Version_UP_TO_DATE
        If ret.Version_PROGRAM = ret.Version_AVAILABLE = True Then
            ret.Version_UP_TO_DATE = True
        Else
            ret.Version_UP_TO_DATE = False
        End If

        ret.Fill_TXT_Version_CURRENT()
        ret.Fill_TXT_Version_OLD()

        Return ret

    End Function

    ''' <summary>
    ''' Reports True when the package file exists at the update path. This includes a file left by a
    ''' background download that finished without being installed.
    ''' </summary>
    Public Function mod_version_update_IS_NEW_VERSION_DOWNLOADED()

        Dim iBln_file_Exists As Boolean = mod_FILESYSTEM.modFile_FileExist(app_directory & "\" & str_Version_PACKAGE_SUBFOLDER_NAME & "\" & str_Version_PACKAGE_NAME)

        Return iBln_file_Exists

    End Function

#End Region

End Module

''' <summary>
''' Holds the input settings for generating a QR code (value, size, colours, correction level, quiet
''' zone, image format) and, in var_image, the resulting image.
''' </summary>
Public Class cls_rest_QRCODE_RACUN

    Public var_value As String
    Public var_size As Integer
    Public var_Color_Fore As System.Drawing.Color
    Public var_Color_Back As System.Drawing.Color
    Public var_Enum_Correction_Level As Enum_QrCode_CORRECTION_LEVEL
    Public var_Enum_QuietZoneModules As Enum_QrCode_QIUET_ZONE_MODULES
    Public var_Enum_ImageFormat As Enum_QrCode_IMAGE_FORMAT
    Public var_image As System.Drawing.Image

End Class
