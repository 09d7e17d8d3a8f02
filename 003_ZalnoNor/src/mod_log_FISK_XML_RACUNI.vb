' When the fiscalization XML setting is on, saves a bill's request and response XML documents to
' disk. One procedure serves bills (RN) and the other serves napojnice (NP). They differ only in
' base folder and file-name suffix. Files go under the application directory, in a folder for the
' year and then a folder named by the day in yyyyMMdd form, both taken from Nadnevak_Dan. Errors
' are written to the error file with a tag for each procedure and are not thrown.
Imports System.Data.SqlClient
Imports System.IO
Module mod_LOG_FISK_XML_RACUNI
    Public str_CONFIG_FILE_NAME_Fisk_RN_Log As String = "\log_fisk_rn\"
    Public str_CONFIG_FILE_NAME_Fisk_NP_Log As String = "\log_fisk_np\"

    'SAVE XML REQUEST AND RESPONSE
    Public Sub mod_log_fiskalizacija_xml_racuni_SAVE_REQUEST_RESPONSE(inRacun As cls_main_RACUN)
        Try
            If mod_CONFIGURATION.varConfig_RAD_RACUNI.varConfig_FISKALIZACIJA_SAVE_XML = True Then

                Dim LogDir_Folder As String = mod_STARTUP.app_directory + mod_LOG_FISK_XML_RACUNI.str_CONFIG_FILE_NAME_Fisk_RN_Log

                ' The folder comes from the bill's date, not from the current date, so a bill
                ' saved after midnight still lands in its own day's folder.
                Dim yearDir_Folder As String = LogDir_Folder + "\" + inRacun.Nadnevak_Dan.Year.ToString + "\"
                Dim currentDayDir_Folder As String = yearDir_Folder + "\" & inRacun.Nadnevak_Dan.ToString("yyyyMMdd") & "\"

                ' Creating the day folder also creates the log and year folders above it when they
                ' are missing.
                If System.IO.Directory.Exists(currentDayDir_Folder) = False Then
                    System.IO.Directory.CreateDirectory(currentDayDir_Folder)
                End If

                ' Both file names start with the bill's own file name, so the request and response
                ' pair can be matched by that prefix.
                Dim xmlRequestFileName_Format As String = inRacun.Get_racun_FileName() + "_RN_REQ.xml"
                Dim xmlResponseFileName_Format As String = inRacun.Get_racun_FileName() + "_RN_RES.xml"

                Dim xmlReq_FullPathFormat As String = currentDayDir_Folder & xmlRequestFileName_Format
                Dim xmlRes_FullPathFormat As String = currentDayDir_Folder & xmlResponseFileName_Format

                ' Each document is saved only if it exists, so a request that got no response
                ' still leaves its request file on disk.
                If inRacun.XML_zahtjev IsNot Nothing Then
                    inRacun.XML_zahtjev.Save(xmlReq_FullPathFormat)
                End If
                If inRacun.XML_result IsNot Nothing Then
                    inRacun.XML_result.Save(xmlRes_FullPathFormat)
                End If
            End If
        Catch ex As Exception
            ' Any failure, from folder creation to saving, is only logged, so the fiscalization
            ' flow that called this goes on.
            mod_log_ErrorFileWrite("105400555000" + vbNewLine + ex.ToString)
        End Try
    End Sub

    'SAVE XML REQUEST AND RESPONSE
    Public Sub mod_log_fiskalizacija_xml_napojnice_SAVE_REQUEST_RESPONSE(inRacun As cls_main_RACUN)
        Try
            If mod_CONFIGURATION.varConfig_RAD_RACUNI.varConfig_FISKALIZACIJA_SAVE_XML = True Then

                Dim LogDir_Folder As String = mod_STARTUP.app_directory + mod_LOG_FISK_XML_RACUNI.str_CONFIG_FILE_NAME_Fisk_NP_Log

                Dim yearDir_Folder As String = LogDir_Folder + "\" + inRacun.Nadnevak_Dan.Year.ToString + "\"
                Dim currentDayDir_Folder As String = yearDir_Folder + "\" & inRacun.Nadnevak_Dan.ToString("yyyyMMdd") & "\"

                If System.IO.Directory.Exists(currentDayDir_Folder) = False Then
                    System.IO.Directory.CreateDirectory(currentDayDir_Folder)
                End If

                ' The NP suffixes keep these files apart from the RN files of the same bill, even
                ' though the folder layout is the same.
                Dim xmlRequestFileName_Format As String = inRacun.Get_racun_FileName() + "_NP_REQ.xml"
                Dim xmlResponseFileName_Format As String = inRacun.Get_racun_FileName() + "_NP_RES.xml"

                Dim xmlReq_FullPathFormat As String = currentDayDir_Folder & xmlRequestFileName_Format
                Dim xmlRes_FullPathFormat As String = currentDayDir_Folder & xmlResponseFileName_Format

                If inRacun.XML_zahtjev IsNot Nothing Then
                    inRacun.XML_zahtjev.Save(xmlReq_FullPathFormat)
                End If
                If inRacun.XML_result IsNot Nothing Then
                    inRacun.XML_result.Save(xmlRes_FullPathFormat)
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10540055455" + vbNewLine + ex.ToString)
        End Try
    End Sub


End Module
