' Prepares the SQL Server database the program runs on at startup. It can start a stopped SQL
' service, tests the host and the database name, and lists the databases through master. On the
' BLAGAJNA path it then creates a first database or opens a new business year on its own; on every
' other path the user picks one from the list. Last, it compares program and database versions and
' may run the update scripts on each listed database. The methods share var_Config_DBASE,
' var_Databases_DTable, var_DatabaseObject and varConfig_Version_DATABASE, and later steps read
' what earlier ones changed.
Imports ZalnoNor.cls_osn_SIROVINA_List
Imports ZalnoNor.cls_osn_KONOBAR


Module mod_DATABASE_YEAR_CURRENT

#Region "config.xml strings"
    ''' <summary>
    ''' Database names are this prefix followed by the four-digit business year. The startup name
    ''' check strips the year and expects exactly this prefix to remain. New databases and newly
    ''' opened years are named the same way.
    ''' </summary>
    Public DBNamePrefix As String = "ZalnoNor_"
    ''' <summary>
    ''' Script paths are relative and are joined to app_directory with a backslash before reading.
    ''' Each file is read whole, using code page 1250.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_SQL_Script_CREATE_TABLES As String = "db_scripts\SQLQuery_CREATE_TABLES.sql"
    Public str_CONFIG_FILE_NAME_SQL_Script_CREATE_DATA_TYPES As String = "db_scripts\SQLQuery_CREATE_DATA_TYPES.sql"
    Public str_CONFIG_FILE_NAME_SQL_Script_UPDATE_ALL As String = "db_scripts\SQLQuery_UPDATE_TO_CURRENT.sql"
    Public str_CONFIG_FILE_NAME_SQL_Script_UPDATE_ALL_OLD As String = "db_scripts\SQLQuery_UPDATE_TO_CURRENT_OLD.sql"
    Public str_CONFIG_FILE_NAME_SQL_Script_DROP_ALL_PROCEDURE As String = "db_scripts\SQLQuery_DROP_ALL_PROCEDURES.sql"
    Public str_CONFIG_FILE_NAME_SQL_Script_CREATE_STORED_PROCEDURES As String = "db_scripts\SQLQuery_CREATE_STORED_PROCEDURES.sql"
    Public str_CONFIG_FILE_NAME_SQL_Script_FILL_SYS_DATA As String = "db_scripts\SQLQuery_FILL_SYS_DATA.sql"
    ''' <summary>
    ''' The year-opening copy script contains two placeholder tokens. They are replaced with the
    ''' source and destination database names just before the script runs.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_SQL_Script_OTVARANJE_GODINE_COPY As String = "db_scripts\SQLQuery_OTVARANJE_GODINE_COPY.sql"
    Public str_CONFIG_FILE_NAME_SQL_Script_DROP_ALL_DATA_TYPES As String = "db_scripts\SQLQuery_DROP_ALL_DATA_TYPES.sql"
#End Region

    ''' <summary>
    ''' Provjera SQL service-a
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub mod_database_DATABASE_CHECK_SERVICE()
        ' Nothing happens unless manual start is enabled and a service name is configured.
        If varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START = True Then
            If varConfig_SQL_SERVER_SERVICE.SQL_Service_NAME <> "" Then
                Dim rest_SQL_Service As New cls_rest_WINDOWS_SERVICES
                Dim Serv_CONTRL As ServiceProcess.ServiceController
                Serv_CONTRL = rest_SQL_Service.Get_ServiceController_By_Name(varConfig_SQL_SERVER_SERVICE.SQL_Service_NAME)
                If Serv_CONTRL IsNot Nothing Then
                    ' Running needs nothing and Stopped leads to an offer to start the service.
                    ' Any other status, such as a pending start, is left as it is and startup goes
                    ' on.
                    If Serv_CONTRL.Status = ServiceProcess.ServiceControllerStatus.Running Then
                        'ok
                    ElseIf Serv_CONTRL.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                        Dim sel As New frm_Pub_MESSAGEBOX("SQL Servis " & varConfig_SQL_SERVER_SERVICE.SQL_Service_NAME & " postoji u windows sustavu i nije pokrenut. Da li želite pokrenuti odabrani windows servis?", Enum_MessageBox.MSG_QUESTION)
                        sel.ShowDialog()
                        If sel.DialogResult = vbOK Then
                            rest_SQL_Service.START_SQL_SERVICE(Serv_CONTRL.ServiceName)
                            ' The fixed three-second pause gives the service time to come up
                            ' before startup continues. The status is not checked again
                            ' afterwards.
                            Threading.Thread.Sleep(3000)
                        End If
                    End If
                Else
                    ' A missing service only produces this message; loading still goes on.
                    Dim sel As New frm_Pub_MESSAGEBOX("SQL Servis " & varConfig_SQL_SERVER_SERVICE.SQL_Service_NAME & " ne postoji u windows sustavu! Program će nastaviti učitavanje bez manualnog pokretanja SQL servisa!", Enum_MessageBox.MSG_ERROR)
                    sel.ShowDialog()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Kontrola baza podatakam da vidimo je li vezano na bazu i da li se uopce moze pokrenuti program
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub mod_database_DATABASE_INIT_ALL()
        'putem configa gdje se skupljaju varijable za datoteke za vezanje na mssql stream
        'kontrola postojecih baza podatakam unutar SQL streama 
        Dim AI_RAČUNI_Start_Di_DB As Boolean

        ' Types other than KNJIGOVODSTVO must reach the host server. KNJIGOVODSTVO skips both this
        ' test and the name check below.
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
            'nista
        Else
            '---------------------------------------------------------
            'Test konekcije samo na Host server
            If var_DBhost_OK = False Then
                Dim frm_Erorr As New frm_Dbase_CONNECTION_ERROR
                frm_Erorr.SetData(var_Config_DBASE)
                frm_Erorr.ShowDialog()
                ' The error form decides whether startup may go on. Only FormMode 3 lets it
                ' continue; every other outcome ends the program.
                If frm_Erorr.FormMode <> 3 Then
                    End
                End If
            End If
        End If


        'kontrola naziva baza podataka (da li je prisutno ime prefiksa)
        '-----------------------------------------------
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
            AI_RAČUNI_Start_Di_DB = False
        Else
            AI_RAČUNI_Start_Di_DB = True
        End If

        If (AI_RAČUNI_Start_Di_DB = True) Then
            Dim DbaseName As String = var_Config_DBASE.DBase_DBASE_NAME
            ' Removing the year must leave only the prefix. A name made of the prefix and 2024,
            ' with CurrentBussinessYear 2024, passes. The same name with year 2025 keeps its
            ' digits, fails the comparison and ends the program.
            DbaseName = DbaseName.Replace(var_Config_DBASE.CurrentBussinessYear.ToString, "")
            If DbaseName <> DBNamePrefix Then
                Dim MSG As New frm_Pub_MESSAGEBOX(msgbox_startup_Error_PrefixAndDatabase & " (" & var_Config_DBASE.DBase_DBASE_NAME & ", " & DBNamePrefix & ").", Enum_MessageBox.MSG_INFO)
                MSG.ShowDialog()
                End
            End If
        End If


        '---------------Main settings (MASTER)-------------------
        Dim NewDb_Settings As New cls_settings_dbase(var_Config_DBASE.DBase_HOST, "master", var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, 0)
        ' The list is read through master because the working database may not exist yet. The
        ' resulting table, with DbaseName and DbaseYear columns, feeds every later step in this
        ' file.
        Dim db_NewDb As New cls_db_DATABASE(NewDb_Settings)


        'Dohzvat svih baza podataka 
        var_Databases_DTable = db_NewDb.DBase_Get_SYS_All_DataBases_List


        '-----------------------------------------------------------------
        '---------(Zajednički dio za Normalno i Knjigovodstvo)-----------
        mod_DATABASE_YEAR_PREVIOUS.mod_database_old_DATABASE_CHECK_VERSION(var_Databases_DTable)


        ' Only BLAGAJNA creates databases or opens years on its own. Every other type, not just
        ' KNJIGOVODSTVO, goes through the selection dialog.
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            mod_database_DATABASE_INIT_ALL_NORMAL()
        Else
            mod_database_DATABASE_INIT_ALL_KNJIGOVODSTVO()
        End If

        'Database_Model s defaultnom prijavom na bazu podataka
        var_DatabaseObject = New cls_db_DATABASE(var_Config_DBASE)


        ' The shared database object has just been rebuilt from var_Config_DBASE, after the branch
        ' above may have changed or replaced it. The final version check therefore reads the
        ' database the program will actually use.
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            mod_database_DATABASE_PROGRAM_CHECK_VERSION_FINAL_NORMAL()
        Else
            mod_database_DATABASE_PROGRAM_CHECK_VERSION_FINAL_KNJIGOVODSTVO()
        End If


    End Sub




    ''' <summary>
    ''' Chooses the current database for BLAGAJNA, using the calendar year as the target. For 2025:
    ''' an empty list creates the first database for 2025. A configured year of 2024 checks every
    ''' listed database's version and then opens 2025. A configured 2025 with no 2025 database
    ''' listed switches to the newest listed database and then opens 2025. An existing 2025 database
    ''' leaves the settings untouched.
    ''' </summary>
    Private Sub mod_database_DATABASE_INIT_ALL_NORMAL()
        Dim BussYearNow As Integer = Date.Now.Year
        ' A null list returns without changes, so the final version check runs against the
        ' configured settings.
        If var_Databases_DTable Is Nothing Then
            Return
        End If


        ' An empty list means nothing exists to check or copy, so only the first database is
        ' created.
        If var_Databases_DTable.Rows.Count = 0 Then
            mod_database_Action_NOVA_BAZA_PODATAKA(BussYearNow)
            Return
        End If

        If var_Config_DBASE.CurrentBussinessYear < BussYearNow Then

            ' The version check runs before the new year is opened. If no listed database is newer
            ' than the program, any older one is updated, after confirmation, before data is
            ' copied out of it.
            mod_database_DATABASE_PROGRAM_CHECK_VERSION_ALL_DATABASES(var_Databases_DTable)


            mod_database_Action_NOVA_POSLOVNA_GODINA(BussYearNow)

        Else
            ' This branch covers a configured year equal to or later than the calendar year. Only
            ' a missing calendar-year database triggers any action.
            If mod_database_DATABASE_EXISTS_BY_BUSSINESS_YEAR(BussYearNow) = False Then
                mod_database_DATABASE_PROGRAM_CHECK_VERSION_ALL_DATABASES(var_Databases_DTable)

                Dim NewestDBrow As DataRow
                Dim LatesterDBname As String
                Dim LatesterDByear As Integer


                ' Points the config at the newest listed database.
                ' mod_database_Action_NOVA_POSLOVNA_GODINA renames the source to the previous
                ' calendar year when that year's database exists, and otherwise to the newest one.
                NewestDBrow = mod_database_DATABASE_GET_LATEST(var_Databases_DTable)
                LatesterDBname = mod_convert_data_DB_To_APP_Get_TEXT(NewestDBrow("DbaseName"))
                LatesterDByear = mod_convert_data_DB_To_APP_Get_INTEGER(NewestDBrow("DbaseYear"))


                var_Config_DBASE.CurrentBussinessYear = LatesterDByear
                var_Config_DBASE.DBase_DBASE_NAME = LatesterDBname
                var_Config_DBASE.Recalculate_CONNECTION_STRING()


                mod_database_Action_NOVA_POSLOVNA_GODINA(BussYearNow)

            Else
                '--- Sretna okolnost!!! Baza podataka za tekuću godinu postoji

            End If

        End If


        '------------------------------------------------


    End Sub


    Private Sub mod_database_DATABASE_INIT_ALL_KNJIGOVODSTVO()

        '---------------------------------------------------------------------------


        If var_Databases_DTable Is Nothing Then
            Return
        End If


        If var_Databases_DTable.Rows.Count = 0 Then
            ' A host with no databases cannot be used on this path, because nothing is ever
            ' created here; the program ends.
            Dim ERR_msg As New frm_Pub_MESSAGEBOX(msgbox_startup_DB_CONNECTION_OK_NO_DATABASES, Enum_MessageBox.MSG_ERROR)
            ERR_msg.ShowDialog()
            End
        End If

        Dim DB_LIST As New frm_Dbase_DATABASE_List
        DB_LIST.DisplayData(var_Databases_DTable, var_Config_DBASE)
        DB_LIST.ShowDialog()
        ' Cancelling the list ends the program. OK without a new selection keeps the current
        ' settings; OK with one replaces the shared settings object completely.
        If DB_LIST.DialogResult = vbOK Then
            If DB_LIST.IsNewDBselected = True Then
                var_Config_DBASE = DB_LIST.NewDBBSettings
            End If
        Else
            End
        End If

    End Sub

    Private Sub mod_database_DATABASE_PROGRAM_CHECK_VERSION_FINAL_NORMAL()
        'Usporedba verzija (App <-> Upravljački program) Ako se razlikuju mora se napraviti update baze podataka 
        varConfig_Version_DATABASE = var_DatabaseObject.DBase_Get_SYS_VERSION

        Select Case mod_public_Check_DB_Program_Version_WORK(varConfig_Version_PROGRAM, varConfig_Version_DATABASE)
            Case Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
                Dim Str_Msg As String = ""

                Str_Msg = Str_Msg & str_PT_VERZIJA_PROGRAMA & " " & varConfig_Version_PROGRAM.Get_Version_String & "  "
                Str_Msg = Str_Msg & str_PT_VERZIJA_BAZE_PODATAKA & " " & varConfig_Version_DATABASE.Get_Version_String & "  "
                Str_Msg = Str_Msg & str_UC_Konobar_MsgBox_Ask_DownloadNewVersion_Because_Of_DB_Version

                Dim MSG As New frm_Pub_MESSAGEBOX(Str_Msg, Enum_MessageBox.MSG_QUESTION)
                MSG.ShowDialog()
                If MSG.DialogResult = DialogResult.OK Then

                    mod_version_update_START_DOWNLOAD(Enum_Info_VERSION_DOWNLOAD_TYPE.PORUKA)
                End If
                End
            Case Enum_DB_Program_Version_Result.DB_LOWER_THEN_PROGRAM
                ' The version read before the update stays in varConfig_Version_DATABASE; it is
                ' not read again after the update.
                mod_database_Action_UPDATE_DATABASES_ALL()
            Case Enum_DB_Program_Version_Result.DB_EQUAL_PROGRAM
                'CONTINUE
        End Select

    End Sub


    Private Sub mod_database_DATABASE_PROGRAM_CHECK_VERSION_FINAL_KNJIGOVODSTVO()


        'Usporedba verzija (App <-> Upravljački program) Ako se razlikuju mora se napraviti update baze podataka 
        Try
            varConfig_Version_DATABASE = var_DatabaseObject.DBase_Get_SYS_VERSION
        Catch ex As Exception
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSG.ShowDialog()
            End
        End Try


        Select Case mod_public_Check_DB_Program_Version_KNJIGOVODSTVO(varConfig_Version_PROGRAM, varConfig_Version_DATABASE)
            Case Enum_DB_Program_Version_Result.DB_LOWER_THEN_PROGRAM
                Dim Str_Msg As String = ""

                Str_Msg = Str_Msg & str_PT_VERZIJA_PROGRAMA & " " & varConfig_Version_PROGRAM.Get_Version_String & "  "
                Str_Msg = Str_Msg & str_PT_VERZIJA_BAZE_PODATAKA & " " & varConfig_Version_DATABASE.Get_Version_String & "  "
                Str_Msg = Str_Msg & msgbox_startup_REMOTE_DB_LOWER_THEN_PROGRAM

                Dim MSG As New frm_Pub_MESSAGEBOX(Str_Msg, Enum_MessageBox.MSG_ERROR)
                MSG.ShowDialog()
                End

            Case Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
                Dim Str_Msg As String = ""

                Str_Msg = Str_Msg & str_PT_VERZIJA_PROGRAMA & " " & varConfig_Version_PROGRAM.Get_Version_String & "  "
                Str_Msg = Str_Msg & str_PT_VERZIJA_BAZE_PODATAKA & " " & varConfig_Version_DATABASE.Get_Version_String & "  "
                Str_Msg = Str_Msg & str_UC_Konobar_MsgBox_Ask_DownloadNewVersion_Because_Of_DB_Version

                Dim MSG As New frm_Pub_MESSAGEBOX(Str_Msg, Enum_MessageBox.MSG_QUESTION)
                MSG.ShowDialog()

                If MSG.DialogResult = DialogResult.OK Then
                    mod_version_update_START_DOWNLOAD(Enum_Info_VERSION_DOWNLOAD_TYPE.PORUKA)
                End If
                End

            Case Enum_DB_Program_Version_Result.DB_EQUAL_PROGRAM
                'CONTINUE
        End Select

    End Sub

    ''' <summary>
    ''' Reads the version of each row's database through its own connection, built from the shared
    ''' host and credentials plus the row's name and year. It counts newer and older databases. The
    ''' last older version found is kept in varConfig_Version_DATABASE for the confirmation text.
    ''' Example: older, equal, older gives 0 newer and 2 older, so every database in the shared list
    ''' is updated, including the equal one.
    ''' </summary>
    Private Sub mod_database_DATABASE_PROGRAM_CHECK_VERSION_ALL_DATABASES(in_Dtable As DataTable)
        'DB_BIGGER
        Dim DB_BIGGER_COUNTER As Integer = 0
        Dim DB_LOWER_COUNTER As Integer = 0
        Dim DByear As Integer = 2000
        Dim DBname As String


        Dim DB_settings As New cls_settings_dbase
        Dim DB_OBJECT As New cls_db_DATABASE(DB_settings)
        Dim Version_DBase As cls_ser_VERSION_Info

        For Each Row As DataRow In in_Dtable.Rows
            DByear = mod_convert_data_DB_To_APP_Get_INTEGER(Row("DbaseYear"))
            DBname = mod_convert_data_DB_To_APP_Get_TEXT(Row("DbaseName"))

            DB_settings = New cls_settings_dbase(var_Config_DBASE.DBase_HOST, DBname, var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, DByear)
            DB_OBJECT = New cls_db_DATABASE(DB_settings)

            Version_DBase = DB_OBJECT.DBase_Get_SYS_VERSION

            Select Case mod_public_Check_DB_Program_Version_WORK(varConfig_Version_PROGRAM, Version_DBase)
                Case Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
                    DB_BIGGER_COUNTER = DB_BIGGER_COUNTER + 1

                Case Enum_DB_Program_Version_Result.DB_LOWER_THEN_PROGRAM
                    DB_LOWER_COUNTER = DB_LOWER_COUNTER + 1
                    varConfig_Version_DATABASE = Version_DBase

                Case Enum_DB_Program_Version_Result.DB_EQUAL_PROGRAM
                    'CONTINUE
            End Select

        Next

        ' If any database is newer than the program, nothing is updated here, even when others are
        ' older.
        If DB_BIGGER_COUNTER <> 0 Then

        ElseIf DB_LOWER_COUNTER <> 0 Then
            'Ima je potrebno updateat sve baze podataka
            mod_database_Action_UPDATE_DATABASES_ALL()
        End If
    End Sub

    Public Sub mod_database_DATABASE_CHECK_ALL_TRIGGERS_EXISTS()

        Try
            ' Needs var_DatabaseObject to be set; an unset object throws, and the catch ends the
            ' program. Missing triggers also end the program, after the large-font error dialog.
            Dim IS_ALL_TRIGGERS_Exists As Boolean = var_DatabaseObject.DBase_Get_SYS_TRIGGERS_ALL_EXISTS()

            If IS_ALL_TRIGGERS_Exists = False Then
                Dim msg As New frm_Pub_MESSAGEBOX_ERROR_WITH_DESC(msgbox_startup_DB_ALL_TRIGGERS_NOT_EXISTS)
                msg.txt_detals.Font = New Font("Tahoma", 22)
                msg.lbl_description.Select()
                msg.lbl_description.Focus()
                msg.ShowDialog()
                End
            End If

        Catch ex As Exception
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Builds the first database for the given year. It points the shared settings at prefix plus
    ''' year, for 2025 the prefix followed by 2025, and asks for confirmation; any answer but OK
    ''' ends the program. It then creates the database and saves the settings file only after
    ''' success. Finally it reloads the list from master so later steps see the new database.
    ''' </summary>
    Private Sub mod_database_Action_NOVA_BAZA_PODATAKA(Now_BussYear As Integer)
        'Datibase KREIRANJE 
        var_Config_DBASE.DBase_DBASE_NAME = DBNamePrefix & Now_BussYear.ToString
        var_Config_DBASE.CurrentBussinessYear = Now_BussYear
        var_Config_DBASE.Recalculate_CONNECTION_STRING()

        Dim MSG As New frm_Pub_MESSAGEBOX(str_UC_Konobar_Ask_KreiranjePocetneBaze & vbNewLine & var_Config_DBASE.DBase_HOST & ", " & var_Config_DBASE.DBase_DBASE_NAME & ".", Enum_MessageBox.MSG_QUESTION)
        MSG.ShowDialog()
        If MSG.DialogResult <> vbOK Then
            End

        End If
        Dim ERR_STRING = mod_database_KREIRANJE_POCETNE_BAZE_PODATAKA(var_Config_DBASE)

        ' An empty string from the creation function means success. Any other text is its error,
        ' shown in full before the program ends.
        If ERR_STRING = "" Then
            Dim msg1 As New frm_Pub_MESSAGEBOX(msgbox_startup_CreateDatabase_OK, Enum_MessageBox.MSG_INFO)
            msg1.ShowDialog()
        Else

            Dim msg1 As New frm_Pub_MESSAGEBOX_ERROR_WITH_DESC(msgbox_startup_CreateDatabase_ERROR & vbNewLine & vbNewLine & ERR_STRING)
            msg1.ShowDialog()
            End
        End If

        'Kreirati lokalnu datoteku za vezanje na bazu podataka 
        modFile_SaveObject_Serialized(var_Config_DBASE, app_directory & "\" & str_CONFIG_FILE_NAME_DataBaseSettings)

        'Dohzvat svih baza podataka 
        Dim NewDb_Settings As New cls_settings_dbase(var_Config_DBASE.DBase_HOST, "master", var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, 0)
        Dim db_NewDb As New cls_db_DATABASE(NewDb_Settings)
        var_Databases_DTable = db_NewDb.DBase_Get_SYS_All_DataBases_List


    End Sub

    ''' <summary>
    ''' Opens business year Now_BussYear. If a database for that year is listed, only the shared
    ''' settings are repointed and saved. Otherwise a new database is built from the scripts, filled
    ''' from a source database, optionally given the stock transfer, and made current. Either way
    ''' the method ends by reloading the database list and calling the RACUN_LAST_ID watcher reset.
    ''' </summary>
    Private Sub mod_database_Action_NOVA_POSLOVNA_GODINA(Now_BussYear As Integer)

        Dim bl_EXISTS As Boolean = mod_database_DATABASE_EXISTS_BY_BUSSINESS_YEAR(Now_BussYear)

        If bl_EXISTS = True Then
            '------------------------------------------------------------------------------
            'Set main variables for new year and existing data base
            Dim MSG As New frm_Pub_MESSAGEBOX(msgbox_startup_UpdateDBsetings_NewYear, Enum_MessageBox.MSG_INFO)
            ' The message is shown before the settings change. The previous-years fiscalization
            ' flag is then cleared and the work variables file is saved again.
            MSG.ShowDialog()

            var_Config_DBASE.CurrentBussinessYear = Now_BussYear
            var_Config_DBASE.DBase_DBASE_NAME = DBNamePrefix & Now_BussYear
            var_Config_DBASE.Recalculate_CONNECTION_STRING()

            'Save main variables litle file with main variables
            modFile_SaveObject_Serialized(var_Config_DBASE, app_directory & "\" & str_CONFIG_FILE_NAME_DataBaseSettings)

            'resetiramo provjeru fiskalizacije
            varConfig_WORK_VARIABLES.var_Work_FISKALIZACIJA_PREDHODNIH_GODINA_PROVJERENA = False
            modFile_SaveObject_Serialized(varConfig_WORK_VARIABLES, app_directory & "\" & str_CONFIG_FILE_NAME_WorkVariables)
        Else
            ' nedostaje BAZA PODATAKA Kreiraj bazi podataka za novu bussiness godinu

            '------------------------------

            'Datibase KREIRANJE 
            If mod_database_DATABASE_EXISTS_BY_BUSSINESS_YEAR(Now_BussYear - 1) Then
                var_Config_DBASE.DBase_DBASE_NAME = DBNamePrefix & (Now_BussYear - 1).ToString
                ' The source is the previous calendar year's database, prefix plus (Y-1), when it
                ' exists, and otherwise the newest listed database.
                var_Config_DBASE.CurrentBussinessYear = (Now_BussYear - 1).ToString
            Else
                Dim NewestDBrow As DataRow = mod_database_DATABASE_GET_LATEST(var_Databases_DTable)
                If NewestDBrow IsNot Nothing Then
                    var_Config_DBASE.DBase_DBASE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(NewestDBrow("DbaseName"))
                    var_Config_DBASE.CurrentBussinessYear = mod_convert_data_DB_To_APP_Get_INTEGER(NewestDBrow("DbaseYear"))
                End If
            End If
            var_Config_DBASE.Recalculate_CONNECTION_STRING()
            'Prije prebacivanja na nove postavke baze napavi lookup novog stanja vezanog za novi DB

            Dim NewMainSettings As New cls_settings_dbase
            ' The destination settings are a separate object, so var_Config_DBASE still points at
            ' the source during the copy and the stock transfer. It is replaced only at the end.
            NewMainSettings.DBase_HOST = var_Config_DBASE.DBase_HOST
            NewMainSettings.DBase_DBASE_NAME = DBNamePrefix & Now_BussYear
            NewMainSettings.DBase_USER = var_Config_DBASE.DBase_USER
            NewMainSettings.DBase_PASSWORD = var_Config_DBASE.DBase_PASSWORD
            NewMainSettings.CurrentBussinessYear = Now_BussYear
            NewMainSettings.Recalculate_CONNECTION_STRING()

            Dim MSG As New frm_Pub_MESSAGEBOX(msgbox_startup_OtvaranjeGodine_Ask & vbNewLine & NewMainSettings.DBase_HOST & ", " & NewMainSettings.DBase_DBASE_NAME & "." & "", Enum_MessageBox.MSG_QUESTION)
            MSG.ShowDialog()
            ' Declining here ends the program before anything is created.
            If MSG.DialogResult <> vbOK Then
                End

            End If

            Dim MOVETO_DB As Boolean = False

            Dim DLG As New frm_Input_TWO_OPTIONS(str_PT_NOVA_POSLOVNA_GODINA, str_Btn_PRIJENOS_STANJA_SKLADISTA, str_Btn_BEZ_PRIJENOSA_STANJA_SKLADISTA)
            DLG.ShowDialog()
            ' Yes means the stock is transferred and No means it is not. Closing the dialog any
            ' other way ends the program.
            If DLG.DialogResult = vbYes Then
                MOVETO_DB = True

            ElseIf DLG.DialogResult = vbNo Then
                MOVETO_DB = False

            Else
                End
            End If


            'Kopiranje stvari 
            Dim ERR_STRING = mod_database_OTVARANJE_POSLOVNE_GODINE(var_Config_DBASE, NewMainSettings)

            ' A failed creation or copy ends the program and the settings file is left unchanged.
            ' On success the fiscalization flag is cleared and saved.
            If ERR_STRING = "" Then
                Dim msg1 As New frm_Pub_MESSAGEBOX(msgbox_startup_OtvaranjeGodine_OK, Enum_MessageBox.MSG_INFO)
                msg1.ShowDialog()
                'resetiramo provjeru fiskalizacije
                varConfig_WORK_VARIABLES.var_Work_FISKALIZACIJA_PREDHODNIH_GODINA_PROVJERENA = False
                modFile_SaveObject_Serialized(varConfig_WORK_VARIABLES, app_directory & "\" & str_CONFIG_FILE_NAME_WorkVariables)
            Else
                Dim msg1 As New frm_Pub_MESSAGEBOX_ERROR_WITH_DESC(msgbox_startup_OtvaranjeGodine_ERROR & vbNewLine & vbNewLine & ERR_STRING)
                msg1.ShowDialog()
                End
            End If


            ' The stock transfer runs only after the copy succeeded. It reports its own failures
            ' without throwing, so the year is opened either way.
            If MOVETO_DB = True Then
                'prebaciti stanje na novu bazu
                mod_database_OTVARANJE_POSLOVNE_GODINE_PRIJENOS_SKLADISTA(var_Config_DBASE, NewMainSettings)
            End If

            ' Only now does the destination become the shared settings and get written to the
            ' settings file.
            var_Config_DBASE = NewMainSettings
            'Kreirati lokalnu datoteku za vezanje na bazu podataka 
            modFile_SaveObject_Serialized(var_Config_DBASE, app_directory & "\" & str_CONFIG_FILE_NAME_DataBaseSettings)


        End If

        'Dohzvat svih baza podataka 
        Dim NewDb_Settings As New cls_settings_dbase(var_Config_DBASE.DBase_HOST, "master", var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, 0)
        Dim db_NewDb As New cls_db_DATABASE(NewDb_Settings)
        ' The list is reread so that it includes the database just created for this year.
        var_Databases_DTable = db_NewDb.DBase_Get_SYS_All_DataBases_List


        'reset last racun id 
        mod_Zakljucak_Reset_RACUN_LAST_ID_WATCHER()


        '------------------------------------------------------------------------


    End Sub

    ''' <summary>
    ''' Asks for confirmation; declining ends the program. It then runs the update scripts on every
    ''' database in the shared list, connecting with the current host and credentials. Each failure
    ''' is shown with its details and the loop moves on to the next database. One summary message
    ''' follows, and startup continues even after errors.
    ''' </summary>
    Private Sub mod_database_Action_UPDATE_DATABASES_ALL()
        'UPDATEAT sve baze podataka 

        '----------------------------------------
        'Potvrda


        Dim Agree_TEXT As String = ""

        ' Building the version text throws when either version object is unset. In that case only
        ' the bare question is shown.
        Try

            Agree_TEXT = Agree_TEXT & str_PT_VERZIJA_PROGRAMA & " " & varConfig_Version_PROGRAM.Get_Version_String & "  "
            Agree_TEXT = Agree_TEXT & str_PT_VERZIJA_BAZE_PODATAKA & " " & varConfig_Version_DATABASE.Get_Version_String & "  "
            Agree_TEXT = Agree_TEXT & str_UC_Konobar_MsgBox_Ask_UpdateDatabasesAll
        Catch ex As Exception
            Agree_TEXT = str_UC_Konobar_MsgBox_Ask_UpdateDatabasesAll
        End Try


        Dim AgreeMSG As New frm_Pub_MESSAGEBOX(Agree_TEXT, Enum_MessageBox.MSG_QUESTION)
        AgreeMSG.ShowDialog()
        If AgreeMSG.DialogResult <> vbOK Then
            End

        End If

        Dim HAS_ERROR As Boolean = False

        Dim DBname, CreateCommand As String
        Dim DByear As Integer

        Dim DBsettingObject As cls_settings_dbase
        For Each Row As DataRow In var_Databases_DTable.Rows

            DBname = mod_convert_data_DB_To_APP_Get_TEXT(Row("DbaseName"))
            DByear = mod_convert_data_DB_To_APP_Get_INTEGER(Row("DbaseYear"))
            ' Each row gets fresh settings, so the update targets that row's database rather than
            ' the current one.
            DBsettingObject = New cls_settings_dbase(var_Config_DBASE.DBase_HOST, DBname, var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, DByear)
            CreateCommand = mod_database_UPDATE_BAZE_PODATAKA(DBsettingObject)


            If CreateCommand <> "" Then
                Dim MSG2 As New frm_Pub_MESSAGEBOX_ERROR_WITH_DESC(msgbox_startup_SSQL_DB_Update_Error & vbNewLine & vbNewLine & CreateCommand)
                MSG2.ShowDialog()
                HAS_ERROR = True
            End If

        Next

        If HAS_ERROR = False Then
            Dim MSG As New frm_Pub_MESSAGEBOX(msgbox_startup_SSQL_DB_Update_OK, Enum_MessageBox.MSG_INFO)
            MSG.ShowDialog()
        Else
            Dim MSG As New frm_Pub_MESSAGEBOX(msgbox_startup_SSQL_DB_Update_Error, Enum_MessageBox.MSG_ERROR)
            MSG.ShowDialog()
        End If

    End Sub

    '------------------------FUNCTIONS

#Region "DATABASE CREATE FUNCTION"

    ''' <summary>
    ''' SQLscript CREATE DATABASE
    ''' SQLscript CREATE ALL TABLES 
    ''' SQLscript CREATE ALL DATA TYPES 
    ''' SQLscript CREATE ALL STORED PROCEDURE 
    ''' SQLscript FILL SYSTEM DATA VALUES
    ''' </summary>
    ''' <param name="In_DBsettings"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function mod_database_KREIRANJE_POCETNE_BAZE_PODATAKA(In_DBsettings As cls_settings_dbase) As String

        ' Returns an empty string on success and an error text otherwise. Any exception, such as a
        ' missing script file or a failed CREATE DATABASE, becomes its message instead of being
        ' thrown.
        Try


            'create empty database
            Dim NewDb_Settings As New cls_settings_dbase(In_DBsettings.DBase_HOST, "master", In_DBsettings.DBase_USER, In_DBsettings.DBase_PASSWORD, 0)
            Dim db_NewDb As New cls_db_DATABASE(NewDb_Settings)
            ' CREATE DATABASE runs through master because the new database does not exist yet.
            ' Closing brackets in the name are doubled so it stays a single quoted identifier.
            db_NewDb.DBase_EXECUTE_SQL_SCRIPT("CREATE DATABASE [" & In_DBsettings.DBase_DBASE_NAME.Replace("]", "]]") & "]")


            'create database tables; types 
            '------------------------------------

            'Create date tables/types etc.
            Dim NewDb_settings_Table As New cls_settings_dbase(In_DBsettings.DBase_HOST, In_DBsettings.DBase_DBASE_NAME, In_DBsettings.DBase_USER, In_DBsettings.DBase_PASSWORD, 0)


            ' These three steps switch the new database to the simple recovery model, shrink the
            ' log file to a 1 MB target and switch back to full. The log's logical name is taken
            ' to be the database name plus _log. Each step swallows its own failure, so none of
            ' them can stop the creation.
            Try
                Dim Object1 As New cls_db_DATABASE(NewDb_settings_Table)
                Object1.DBase_EXECUTE_SQL_SCRIPT("ALTER DATABASE [" & In_DBsettings.DBase_DBASE_NAME.Replace("]", "]]") & "] SET RECOVERY SIMPLE")
            Catch ex As Exception

            End Try

            Try
                Dim Object1 As New cls_db_DATABASE(NewDb_settings_Table)
                Object1.DBase_EXECUTE_SQL_SCRIPT("DBCC SHRINKFILE ([" & In_DBsettings.DBase_DBASE_NAME.Replace("]", "]]") & "_log], 1)")
            Catch ex As Exception

            End Try

            Try
                Dim Object1 As New cls_db_DATABASE(NewDb_settings_Table)
                Object1.DBase_EXECUTE_SQL_SCRIPT("ALTER DATABASE [" & In_DBsettings.DBase_DBASE_NAME.Replace("]", "]]") & "] SET RECOVERY FULL")
            Catch ex As Exception

            End Try


            Dim TextEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(1250)

            Dim DATA_TABLES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_TABLES, TextEncoding)
            Dim DATA_TYPES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_DATA_TYPES, TextEncoding)
            Dim STORED_PROCEDURES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_STORED_PROCEDURES, TextEncoding)
            Dim FILL_SYS_DATA As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_FILL_SYS_DATA, TextEncoding)

            Dim CREATE_SQL_SCRIPT As String = ""

            ' Each script gets a trailing new line and GO, so the last batch of one file is
            ' separated from the first batch of the next.
            CREATE_SQL_SCRIPT = CREATE_SQL_SCRIPT & DATA_TABLES & vbNewLine & "GO" & vbNewLine
            CREATE_SQL_SCRIPT = CREATE_SQL_SCRIPT & DATA_TYPES & vbNewLine & "GO" & vbNewLine
            CREATE_SQL_SCRIPT = CREATE_SQL_SCRIPT & STORED_PROCEDURES & vbNewLine & "GO" & vbNewLine
            ' The system data script loses its GO lines, so it runs as one batch, appended after
            ' all the others.
            FILL_SYS_DATA = FILL_SYS_DATA.Replace(vbNewLine & "GO", vbNewLine)


            Dim Array_Commands() As String
            ' Batches are cut by turning each new line followed by GO into '#' and then splitting
            ' on '#'. Any other '#' in these scripts would also end a batch. Example: A, new line,
            ' GO, new line, B, new line, GO, new line becomes "A#", new line, "B#", new line.
            ' Splitting, trimming and dropping empty pieces leaves the two commands A and B.
            Dim Str_Tmp_split_script As String = CREATE_SQL_SCRIPT.Replace(vbNewLine & "GO", "#")

            Array_Commands = Str_Tmp_split_script.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)

            Dim Array_List_SQL As New List(Of String)
            Dim iCount As Integer
            Dim iLength As Integer
            iLength = Array_Commands.Length - 1

            For iCount = 0 To iLength
                Array_Commands(iCount) = Array_Commands(iCount).Trim

                If Array_Commands(iCount).Trim <> "" Then
                    Array_List_SQL.Add(Array_Commands(iCount))
                End If


            Next
            'add fill command; 
            Array_List_SQL.Add(FILL_SYS_DATA)

            ' The progress form runs the list in order against the new database. A DialogResult of
            ' OK counts as success; otherwise its full error description is returned.
            Dim frm_Progress_Update As New frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS(In_DBsettings, Array_List_SQL, "KREIRANJE POČETNE BAZE PODATAKA U TIJEKU. PRIČEKAJTE...")
            frm_Progress_Update.ShowDialog()
            If frm_Progress_Update.DialogResult = vbOK Then
                Return ""
            Else
                Return frm_Progress_Update.Error_Description_Full
            End If

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Update postojeće baze podataka sa kodom koji je u programskoj verziji 
    ''' </summary>
    ''' <param name="In_DBsettings"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function mod_database_UPDATE_BAZE_PODATAKA(In_DBsettings As cls_settings_dbase) As String

        ' Returns an empty string on success or an error text. The commands run in this order: the
        ' update script's batches, the procedure-drop script as one batch, and the data-type-drop
        ' script as one batch. Then come the update script's batches again, the data-type creation
        ' batches, and finally the stored-procedure creation batches.
        Try

            Dim Array_List_SQL As New List(Of String)

            Dim TextEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(1250)

            Dim STORED_PROCEDURES_DROP As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_DROP_ALL_PROCEDURE, TextEncoding)
            Dim DROP_USER_DEFINED_DATATYPES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_DROP_ALL_DATA_TYPES, TextEncoding)
            Dim STORED_PROCEDURES_UPDATE As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_UPDATE_ALL, TextEncoding)
            Dim DATA_TYPES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_DATA_TYPES, TextEncoding)
            Dim STORED_PROCEDURES_CREATE As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_STORED_PROCEDURES, TextEncoding)

            '-----------------------------------------------

            Dim CREATE_SQL_SCRIPT As String

            Dim Array_Commands() As String

            'Update Core procedures

            CREATE_SQL_SCRIPT = STORED_PROCEDURES_UPDATE.Replace(vbNewLine & "GO", "#")
            Dim iCount As Integer
            Dim iLength As Integer


            Array_Commands = CREATE_SQL_SCRIPT.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            iLength = Array_Commands.Length - 1

            For iCount = 0 To iLength
                Array_Commands(iCount) = Array_Commands(iCount).Trim

                If Array_Commands(iCount).Trim <> "" Then
                    Array_List_SQL.Add(Array_Commands(iCount))
                End If


            Next

            '------------------------
            'drop all procedures

            STORED_PROCEDURES_DROP = STORED_PROCEDURES_DROP.Replace(vbNewLine & "GO", vbNewLine)
            ' Procedures are dropped before data types because SQL Server refuses to drop a
            ' user-defined type that a procedure still references.
            Array_List_SQL.Add(STORED_PROCEDURES_DROP)
            '------------------------

            DROP_USER_DEFINED_DATATYPES = DROP_USER_DEFINED_DATATYPES.Replace(vbNewLine & "GO", vbNewLine)
            Array_List_SQL.Add(DROP_USER_DEFINED_DATATYPES)
            '------------------------

            CREATE_SQL_SCRIPT = STORED_PROCEDURES_UPDATE.Replace(vbNewLine & "GO", "#")
            Array_Commands = CREATE_SQL_SCRIPT.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            iLength = Array_Commands.Length - 1
            For iCount = 0 To iLength
                Array_Commands(iCount) = Array_Commands(iCount).Trim

                If Array_Commands(iCount).Trim <> "" Then
                    Array_List_SQL.Add(Array_Commands(iCount))
                End If


            Next

            '-----------------------------------------------

            CREATE_SQL_SCRIPT = DATA_TYPES.Replace(vbNewLine & "GO", "#")
            ' Types are recreated before the procedures that use them, for the same dependency
            ' reason.
            Array_Commands = CREATE_SQL_SCRIPT.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            iLength = Array_Commands.Length - 1
            For iCount = 0 To iLength
                Array_Commands(iCount) = Array_Commands(iCount).Trim

                If Array_Commands(iCount).Trim <> "" Then
                    Array_List_SQL.Add(Array_Commands(iCount))
                End If


            Next

            '-----------------------------------------------

            CREATE_SQL_SCRIPT = STORED_PROCEDURES_CREATE.Replace(vbNewLine & "GO", "#")
            Array_Commands = CREATE_SQL_SCRIPT.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            iLength = Array_Commands.Length - 1
            For iCount = 0 To iLength
                Array_Commands(iCount) = Array_Commands(iCount).Trim

                If Array_Commands(iCount).Trim <> "" Then
                    Array_List_SQL.Add(Array_Commands(iCount))
                End If


            Next

            '-----------------------------------------------

            Dim frm_Progress_Update As New frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS(In_DBsettings, Array_List_SQL, "AKCIJA AŽURIRANJA BAZE PODATAKA U TIJEKU. PRIČEKAJTE...")
            ' Runs against the database named in In_DBsettings, not the current one, so the caller
            ' can update each listed database in turn.
            frm_Progress_Update.ShowDialog()
            If frm_Progress_Update.DialogResult = vbOK Then
                Return ""
            Else
                Return frm_Progress_Update.Error_Description_Full
            End If

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Creates the destination database with the same scripts and batching as a first database,
    ''' without the recovery and shrink steps. It then runs the copy script on the source
    ''' connection. Returns an empty string on success or the error text; a destination that already
    ''' exists makes CREATE DATABASE fail and returns its message.
    ''' </summary>
    Private Function mod_database_OTVARANJE_POSLOVNE_GODINE(In_DBsettings_SOURCE As cls_settings_dbase, In_DBsettings_DESTINATION As cls_settings_dbase) As String
        'STEP 1
        'Kreirati naznačenu bazu podataka i napuniti tablice

        'STEP2
        'Kopiranje podataka iz stare baze
        Try

            'create empty database
            Dim NewDb_Settings As New cls_settings_dbase(In_DBsettings_DESTINATION.DBase_HOST, "master", In_DBsettings_DESTINATION.DBase_USER, In_DBsettings_DESTINATION.DBase_PASSWORD, 0)
            Dim db_NewDb As New cls_db_DATABASE(NewDb_Settings)
            ' Closing brackets are doubled so the destination name stays a single quoted
            ' identifier inside master.
            db_NewDb.DBase_EXECUTE_SQL_SCRIPT("CREATE DATABASE [" & In_DBsettings_DESTINATION.DBase_DBASE_NAME.Replace("]", "]]") & "]")


            'create database tables; types 
            '------------------------------------

            Dim TextEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(1250)

            Dim DATA_TABLES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_TABLES, TextEncoding)
            Dim DATA_TYPES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_DATA_TYPES, TextEncoding)
            Dim STORED_PROCEDURES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_STORED_PROCEDURES, TextEncoding)
            Dim FILL_SYS_DATA As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_FILL_SYS_DATA, TextEncoding)

            Dim CREATE_SQL_SCRIPT As String = ""

            CREATE_SQL_SCRIPT = CREATE_SQL_SCRIPT & DATA_TABLES & vbNewLine & "GO" & vbNewLine
            CREATE_SQL_SCRIPT = CREATE_SQL_SCRIPT & DATA_TYPES & vbNewLine & "GO" & vbNewLine
            CREATE_SQL_SCRIPT = CREATE_SQL_SCRIPT & STORED_PROCEDURES & vbNewLine & "GO" & vbNewLine
            FILL_SYS_DATA = FILL_SYS_DATA.Replace(vbNewLine & "GO", vbNewLine)


            Dim Array_Commands() As String
            Dim Str_Tmp_split_script As String = CREATE_SQL_SCRIPT.Replace(vbNewLine & "GO", "#")

            Array_Commands = Str_Tmp_split_script.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)

            Dim Array_List_SQL As New List(Of String)
            Dim iCount As Integer
            Dim iLength As Integer
            iLength = Array_Commands.Length - 1

            For iCount = 0 To iLength
                Array_Commands(iCount) = Array_Commands(iCount).Trim

                If Array_Commands(iCount).Trim <> "" Then
                    Array_List_SQL.Add(Array_Commands(iCount))
                End If


            Next
            'add fill command; 
            Array_List_SQL.Add(FILL_SYS_DATA)

            ' The copy below runs only when this form returns OK.
            Dim frm_Progress_New_db As New frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS(In_DBsettings_DESTINATION, Array_List_SQL, "OTVARANJE POSLOVNE GODINE U TIJEKU. PRIČEKAJTE...")
            frm_Progress_New_db.ShowDialog()
            If frm_Progress_New_db.DialogResult <> vbOK Then
                Return frm_Progress_New_db.Error_Description_Full
            End If


            'copy old tables 
            Dim COPY_QUERY As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_OTVARANJE_GODINE_COPY, TextEncoding)


            ' The placeholders are replaced with the raw database names. Removing the GO lines
            ' makes the whole copy one batch, executed on the source database connection.
            COPY_QUERY = COPY_QUERY.Replace("ElveRen_DB_SRC", In_DBsettings_SOURCE.DBase_DBASE_NAME)
            COPY_QUERY = COPY_QUERY.Replace("ElveRen_DB_DEST", In_DBsettings_DESTINATION.DBase_DBASE_NAME)
            COPY_QUERY = COPY_QUERY.Replace("" & vbNewLine & "GO", "")
            Dim OLD_db As New cls_db_DATABASE(In_DBsettings_SOURCE)
            OLD_db.DBase_EXECUTE_SQL_SCRIPT(COPY_QUERY)

            Return ""

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Transfers stock levels into the new year. It reads the stock report from the old year,
    ''' checks it, builds a PRIMKA item for the new year from it and inserts it there. Every failure
    ''' is shown and returns without throwing. It replaces the shared var_DatabaseObject with an
    ''' old-year connection; startup later rebuilds that object from var_Config_DBASE.
    ''' </summary>
    Private Sub mod_database_OTVARANJE_POSLOVNE_GODINE_PRIJENOS_SKLADISTA(DBsettings_STARA_GODINA As cls_settings_dbase, DBsettings_NOVA_GODINA As cls_settings_dbase)
        'dohvati izvjestaj ko stanje skladista na staroj bazi podataka i napravi insert na novoj bazi podataka

        Try

            var_DatabaseObject = New cls_db_DATABASE(DBsettings_STARA_GODINA)
            Dim SkladistoReport As cls_sklad_REPORT_Stanje_Detaljno = Nothing

            'Dohvati stanje skladista na staroj bazi podataka
            'solution 1: izvjestaj stanje skladista
            Dim WaitForm As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.STANJE_SKLADISTA, var_DatabaseObject, str_UC_Admin_WaitMsg_STANJE_SKLADISTA)
            ' The two arguments give the report a fixed, very wide date range, so it covers all
            ' stock movements stored inside that range.
            WaitForm.ArgumentObj_1 = New Date(2000, 1, 1, 0, 0, 0)
            WaitForm.ArgumentObj_2 = New Date(2100, 1, 1, 0, 0, 0)
            WaitForm.ShowDialog()

            If WaitForm.Var_ErrorDescription = "" Then
                SkladistoReport = WaitForm.ResObj
            Else
                Dim ERR_MSG As New frm_Pub_MESSAGEBOX(msgbox_Error_KreiranjePocetnogStanja & " - " & WaitForm.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                ERR_MSG.ShowDialog()
                Return
            End If

            ' There are three outcomes. An empty report stops the transfer with an error, and so
            ' does a report where every item is zero or below. If only some items are zero or
            ' below, a notice is shown and the transfer goes on.
            If SkladistoReport.ResultListDView_STANJE_SKLADISTA.Count = 0 Then
                Dim ERR_MSG As New frm_Pub_MESSAGEBOX(msgbox_startup_PrenosSkladista_NemaSirovine, Enum_MessageBox.MSG_ERROR)
                ERR_MSG.ShowDialog()
                Return
            End If

            Dim HAS_All_ERROR As Boolean = SkladistoReport.SveStavkeSkladistaNulteVrijednosti_ili_Ispod()
            If HAS_All_ERROR Then
                Dim ERR_MSG As New frm_Pub_MESSAGEBOX(msgbox_startup_PrenosSkladista_SveSirovineManjeOdNule, Enum_MessageBox.MSG_ERROR)
                ERR_MSG.ShowDialog()
                Return
            End If


            Dim HAS_ERROR As Boolean = SkladistoReport.PostojiStavkaSkladistaNulaIliIspodNulteVrijednosti()

            If HAS_ERROR Then
                Dim ERR_MSG As New frm_Pub_MESSAGEBOX(msgbox_startup_PrenosSkladista_PostojiSirovineManjeOdNule, Enum_MessageBox.MSG_INFO)
                ERR_MSG.ShowDialog()
            End If


            '-----------------------------
            'create object for nova poslovna godina (DB konekcija)
            Dim db As New cls_db_DATABASE(DBsettings_NOVA_GODINA)
            'get list of all sirovina 
            Dim Sirovina_List As New cls_osn_SIROVINA_List
            ' The raw-material list comes from the new year's database with Query_ONLY_ROBA set.
            ' It is passed, together with the report and the new year, to build the PRIMKA.
            Sirovina_List.Query_ONLY_ROBA = True
            Sirovina_List = db.DBase_Get_SIROVINE_LISTA(Sirovina_List)

            ' The object returned by the insert replaces the built one before the conversion step
            ' receives it.
            Dim PrimkaObject As cls_sklad_PRIMKA_MAIN_Item

            'create object primka
            PrimkaObject = mod_object_to_object_Get_PRIMKA_From_STANJE_SKLADISTA(SkladistoReport, Sirovina_List, DBsettings_NOVA_GODINA.CurrentBussinessYear)
            'insert object primka
            PrimkaObject = db.DBase_Skladiste_Insert_PRIMKA_ALL(PrimkaObject)

            'fill PVC column 
            mod_KONVERZIJA_EURO.mod_database_Action_NOVA_POSLOVNA_GODINA_KONVERZIJA_POCETNA_PRIMKA(PrimkaObject)

            Dim msg As New frm_Pub_MESSAGEBOX(msgbox_startup_PrenosSkladista_OK, Enum_MessageBox.MSG_INFO)
            msg.ShowDialog()
        Catch ex As Exception
            Dim ERR_MSG As New frm_Pub_MESSAGEBOX(msgbox_Error_KreiranjePocetnogStanja & " - " & ex.Message, Enum_MessageBox.MSG_ERROR)
            ERR_MSG.ShowDialog()
        End Try


    End Sub

#End Region

#Region "DATABASE INIT FUNCTION"

    Private Function mod_database_DATABASE_EXISTS_BY_BUSSINESS_YEAR(BussYear As Integer) As Boolean
        'Da li postoji database
        Try
            Dim Is_DB_Exists As Boolean = False

            For iCount As Integer = 0 To var_Databases_DTable.Rows.Count - 1
                ' Compares the text form of each row's DbaseYear with the year's text, and the
                ' first equal row returns True. Any exception, such as an unset list, returns
                ' False.
                If mod_convert_data_DB_To_APP_Get_TEXT(var_Databases_DTable.Rows(iCount)("DbaseYear")) = BussYear.ToString Then
                    Is_DB_Exists = True
                    Exit For
                End If
            Next
            Return Is_DB_Exists
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the row with the highest DbaseYear above 2000. With equal years the first such row
    ''' wins, and Nothing comes back when no year exceeds 2000. Example: years 2023, 2025 and 2024
    ''' return the 2025 row.
    ''' </summary>
    Private Function mod_database_DATABASE_GET_LATEST(in_Dtable As DataTable) As DataRow
        Dim LatesterDBrow As DataRow = Nothing
        Dim DByear As Integer = 2000

        For Each Row As DataRow In in_Dtable.Rows
            Dim DByear_tmp As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Row("DbaseYear"))

            If DByear_tmp > DByear Then
                DByear = DByear_tmp
                LatesterDBrow = Row
            End If
        Next
        Return LatesterDBrow
    End Function

#End Region

End Module
