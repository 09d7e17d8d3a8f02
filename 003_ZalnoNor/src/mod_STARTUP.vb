' Starts the application through several ordered steps. Outside development mode it refuses to run
' without the expected command-line argument. It then pins the process culture to Croatian number
' and date formats, and clears a leftover update package while rewriting the master config.
' Finally it shows the splash and main forms as modal dialogs. The module also holds global
' references to forms and helper objects shared across the program.
Imports System.Globalization
Imports BluePOS.ENUM_ARTIKAL_VRSTA
Imports BluePOS.ENUM_TRAKA_VRSTA
Imports System.IO

Module mod_STARTUP


#Region "PROPERTIES"

    ' GLOBALs
    Public app_directory As String = My.Application.Info.DirectoryPath

#Region "Ostali MAIN FORMS"

    Public memfrm_frmMain As frm_MAIN

#Region "ADMIN"
    Public memFrm_Artikli As frm_Konobar_LISTA_ARTIKLI
#End Region

#Region "ADMIN - SERVICE"

    Public memFrm_Calculator As frm_Service_Info_KALKULATOR
    Public memFrm_Calendar As frm_Service_Info_KALENDAR

#End Region


#Region "IZVJEŠTAJI"

    Public memFrm_Izvj_SelectDay As frm_Pub_SELECT_DAY   ' FORMA ZA SVE IZVJEŠTAJE PRIKAZANE PREKO DANA

    Public memFrm_Izvj_SelectPeriod As frm_Pub_SELECT_PERIOD ' FORMA ZA SVE IZVJEŠTAJE PRIKAZANE PREKO PERIODA!
    Public memFrm_Izvj_SelectPeriod_WithTime As frm_Pub_SELECT_PERIOD_WITH_TIME ' FORMA ZA SVE IZVJEŠTAJE PRIKAZANE PREKO PERIODA SA VREMENOM!

#End Region

#Region "TOUCH TASTATURA"
    Public memFrm_Touch_Keyboard_NUMBER As frm_Input_NUMBER_Touch

    Public memFrm_Touch_Keyboard_FULL As frm_Input_TEXT_Touch
#End Region


#Region "SERVICE FORMS"

    Public memFrm_BluePOSserver As frm_Service_Pod_And_ANDROID_SERVER_Main

    Public memFrm_Master As frm_Service_Info_MASTER
#End Region


#End Region


    ' EXCEL EXPORT
    Public ExcelExporterObj As cls_rest_EXCEL_EXPORT

    ' CHUNKOVI ZA TOUCH ARTIKLE
    Public Obj_TchArtColors As cls_osn_ARTIKAL_Colors = New cls_osn_ARTIKAL_Colors ' Init OBJ

    ' SKINS
    Public ObjSkin_UC As cls_skins_USER_CONTROLS
    Public ObjSkin_FORMS As cls_skins_FORMS

    ' DB OK?!
    Public var_DBhost_OK As Boolean

#End Region

#Region "STARTUP"

    Sub main()

        Try


#Region "STARTUP VALIDATOR - BEZ OTVORENE POS_Client APP VIŠE NE MOŽE SE POKRENUTI!!!"
            ' Each argument is compared with exact, case-sensitive equality; the first element is
            ' the executable path, so a start with no extra arguments always fails this check.
            If Not var_IS_DEVELOPMENT_MODE Then

                Dim pomBool_IsExeLauncherOK As Boolean = False

                For Each str_get_params As String In System.Environment.GetCommandLineArgs()

                    If str_get_params = var_Config_EXE_STARTUP_PARAM Then
                        pomBool_IsExeLauncherOK = True
                        Exit For
                    End If

                Next


                ' End stops the process at once, so none of the later startup steps run.
                If Not pomBool_IsExeLauncherOK Then

                    MessageBox.Show("Greška u programu! Pokretanje Blue POS-a dozvoljeno je samo preko Launcher EXE programa!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End

                End If

            End If
#End Region

#Region "FORMAT REGIONALNIH POSTAVKI"
            ' DATE/TIME REGIONAL FORMAT
            System.Windows.Forms.Application.CurrentCulture = New System.Globalization.CultureInfo("hr-HR", True)
            ' The culture was created with user overrides enabled, so these lines pin separators
            ' and patterns regardless of Windows settings; for example 12345.6 formatted with N1
            ' shows as 12.345,6.
            System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberDecimalSeparator = ","
            System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberGroupSeparator = "."
            System.Windows.Forms.Application.CurrentCulture.DateTimeFormat.ShortDatePattern = "dd.MM.yyyy"
            System.Windows.Forms.Application.CurrentCulture.DateTimeFormat.LongDatePattern = "dd.MM.yyyy HH:mm:ss"
            ' Copying the culture to the thread defaults makes threads started later format values
            ' the same way as this one.
            CultureInfo.DefaultThreadCurrentCulture = System.Windows.Forms.Application.CurrentCulture
            CultureInfo.DefaultThreadCurrentUICulture = System.Windows.Forms.Application.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = System.Windows.Forms.Application.CurrentCulture
#End Region


#Region "UPDATE PACKAGE FILE - BRISANJE ARHIVE ZA AUTOMATSKI UPDATE"

            ' Provjeriti da li postoji Package arhiva, ako postoji izbrisati je...

            Dim Pom_str_file_full_path As String = app_directory & "\" & str_Version_PACKAGE_SUBFOLDER_NAME & "\" & str_Version_PACKAGE_NAME

            ' The package archive is taken as the sign of an automatic update; only then is it
            ' deleted and the master config reinitialised and saved, so ordinary starts leave the
            ' saved config untouched.
            Dim Pom_file_Package_exist As Boolean = modFile_FileExist(Pom_str_file_full_path)

            If Pom_file_Package_exist = True Then

                modFile_FileDelete(Pom_str_file_full_path)

                ' INITIALIZE CONFIG MASTER
                Init_Config_MASTER()

                ' WRITE CONFIG FILE!!!
                modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)

            End If


#End Region


#Region "SPLASHSCREEN - STARTUP"

            Dim Pub_Frm_SPLASHSCREEN_MAIN As New frm_Pub_SPLASHSCREEN_MAIN

            ' The splash runs to completion first; memfrm_frmMain is not created in this module,
            ' so it must be assigned by then or the next call throws into the catch below.
            Pub_Frm_SPLASHSCREEN_MAIN.ShowDialog()


            memfrm_frmMain.ShowDialog()
            ' CHECK DIALOG RESULT
            If memfrm_frmMain.DialogResult = DialogResult.Abort Then

                ' An Abort result from the main form is treated as an expired licence: the message
                ' is shown, then the process ends.
                Dim New_Msgbox As New frm_Pub_MESSAGEBOX(msgbox_startup_LicExpired, Enum_MessageBox.MSG_ERROR)
                New_Msgbox.ShowDialog()

                End
            End If

#End Region

        Catch ex As Exception
            ' Any startup failure is reported with its message, then the process ends rather than
            ' continuing half-initialised.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try

    End Sub

#End Region

End Module
