''' <summary>
''' The start of the POS (mod_STARTUP.main and the splash's startup tick) behind its licence check:
''' the licence stays in force (nothing here makes or passes a key), so the test takes the steps the
''' splash runs after the licence step, through the program's own classes, against the SQL Server
''' stand-in with the test's data folder.
''' </summary>
Public Class StartTests

    ' Dialogs answered while the start runs: message boxes with OK (their texts kept), the terms of
    ' use accepted. A WinForms timer also ticks inside the modal loops of ShowDialog.
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly Answered As New HashSet(Of Form)

    Private Function AnswerDialogs() As Timer
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not f.Visible OrElse Answered.Contains(f) Then Continue For
                    If TypeOf f Is frm_Pub_MESSAGEBOX Then
                        Answered.Add(f)
                        Dim m = DirectCast(f, frm_Pub_MESSAGEBOX)
                        Messages.Add(m.lbl_message.Text)
                        m.UltraButton_OK.PerformClick()
                    ElseIf TypeOf f Is frm_Service_Info_UVJETI_KORISTENJA Then
                        ' Accepted once its text has scrolled to the end (the button waits for it).
                        Dim u = DirectCast(f, frm_Service_Info_UVJETI_KORISTENJA)
                        u.UltraButton_OK.PerformClick()
                    End If
                Next
            End Sub
        tm.Start()
        Return tm
    End Function

    ''' <summary>Runs action once on the first shown form of type T.</summary>
    Private Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick,
            Sub()
                Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                If f Is Nothing Then Return
                tm.Stop()
                tm.Dispose()
                action(f)
            End Sub
        tm.Start()
    End Sub

    ''' <summary>
    ''' The program's folder as the installer leaves it (its data folders and the custom settings'
    ''' template, empty as the build makes it), and a server folder with the year database of the clock.
    ''' </summary>
    Private Shared Function NewProgramFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "zalnonor_" & Guid.NewGuid().ToString("N"))
        For Each d In {"cnfg", "lic", "cert", "cert_posl", "custom", "db_init", "db_scripts", "kpd", "log", "log_tmp", "rem_users", "tasks", "tmg"}
            Directory.CreateDirectory(Path.Combine(dir, d))
        Next
        File.WriteAllText(Path.Combine(dir, "custom", "cust_orig.bps"), "")
        mod_STARTUP.app_directory = dir
        Return dir
    End Function

    Private Shared Function ServerFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "zalnonor_sql_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        File.AppendAllText(Path.Combine(dir, "databases.txt"), "BluePOS_" & Now.Year & vbLf)
        Return dir
    End Function

    ''' <summary>A port of 127.0.0.1 where nothing listens.</summary>
    Private Shared Function DeadServer() As String
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Return "127.0.0.1," & port
    End Function

    ' Start behind the licence: the config files of the first run, the hardware ID, the host test
    ' failing on the stored server, the licence refused (its form is not passed), then the database
    ' connection form pointed at the stand-in, the year database of the clock chosen, the main form
    ' with the login control, and the super-admin password reaching the admin control.
    <Fact>
    Public Sub Start_behind_the_licence_reaches_the_admin_control_with_the_super_admin_login()
        Dim dir = NewProgramFolder()
        Using sql = SqlStandIn.Start(ServerFolder())
            ' The stored database settings name a server that is not there; the fiscalization server
            ' setting points at this machine (where nothing answers either).
            mod_FILESYSTEM.modFile_SaveObject_Serialized(New cls_settings_dbase(DeadServer(), "BluePOS_2000", "sa", "", 2000), dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_DataBaseSettings)
            Dim fiskal = mod_CONFIGURATION.Init_Config_Default_FISKALIZACIJA()
            fiskal.v_HostName = "https://" & DeadServer().Replace(",", ":") & "/FiskalizacijaService"
            mod_FILESYSTEM.modFile_SaveObject_Serialized(fiskal, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Fiskalizacija)
            Dim answering = AnswerDialogs()
            Try
                Dim splash As New frm_Pub_SPLASHSCREEN_MAIN
                ' Steps before the licence, as the splash's tick runs them.
                splash.mod_startup_Init_RESURSI()
                splash.mod_startup_Init_HW_INFO()
                splash.mod_startup_Init_MASTER_ALL()
                splash.mod_startup_Init_AZURIRANJE()
                splash.mod_startup_Init_REMOTE_USERS()
                splash.mod_startup_Init_TEST_DATABASE()

                Assert.True(File.Exists(Path.Combine(dir, "cnfg", "time.bps")))
                Assert.NotEqual("", mod_LICENCE.HW_ID_Long)
                Assert.False(mod_STARTUP.var_DBhost_OK)
                ' The licence step: no licence on this machine, so its form would open; the test
                ' goes on behind it.
                Assert.False(mod_LICENCE.mod_lic_Is_licence_OK(mod_CONFIGURATION.varConfig_LICENCE_MAIN))

                ' The database connection form: the stand-in's address typed, tested, confirmed.
                Dim formMode As Integer = 0
                WhenShown(Of frm_Dbase_CONNECTION_ERROR)(Sub(f)
                                                             f.txt_db_address.Text = sql.ServerName
                                                             f.txt_db_user.Text = "sa"
                                                             f.txt_db_password.Text = "x"
                                                             f.UltraButton_OK.PerformClick()
                                                             formMode = f.FormMode
                                                             f.UltraButton_OK.PerformClick()
                                                         End Sub)
                splash.mod_startup_Init_MEMORY_OBJECTS()
                splash.mod_startup_Init_DATABASE()
                splash.mod_startup_Init_INSERT_START_LOG()
                splash.mod_startup_Init_PROVJERA_AUTO_ZADATAKA()
                splash.mod_startup_Init_CERTIFIKAT()
                splash.mod_startup_Init_OTVORENI_RACUNI()
                splash.mod_startup_Init_CUSTOM_OPTIONS()
                splash.mod_startup_Init_MAIN_FORM()
                mod_DATABASE_YEAR_CURRENT.mod_database_DATABASE_CHECK_ALL_TRIGGERS_EXISTS()
                splash.mod_startup_Init_ANDROID_SERVER()
                splash.mod_startup_Init_FISKALIZACIJA_CONNECTION_TEST()
                splash.mod_startup_Init_FISKALIZACIJA_NEFISK_RACUNI_PREDHODNA_GODINA()
                splash.mod_startup_Init_FISKALIZACIJA_NEFISK_RACUNI_TRENUTNA_GODINA()
                splash.mod_startup_Init_FISKALIZACIJA_DISPLAY_INFO()
                mod_master_MASTER_OBJECT_APPLY_PING()
                splash.mod_startup_Init_UVJETI_KORISTENJA_INFO()
                Set_FISKALIZACIJA2_Active()
                splash.Dispose()

                Assert.Equal(3, formMode)
                Dim settings = mod_CONFIGURATION.var_Config_DBASE
                Assert.Equal(sql.ServerName, settings.DBase_HOST)
                Assert.Equal("BluePOS_" & Now.Year, settings.DBase_DBASE_NAME)
                Assert.Equal(Now.Year, settings.CurrentBussinessYear)
                Dim saved = CType(mod_FILESYSTEM.modFile_GetObject_Deserialized(dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_DataBaseSettings), cls_settings_dbase)
                Assert.Equal("BluePOS_" & Now.Year, saved.DBase_DBASE_NAME)

                ' mod_STARTUP.main: the main form, its login control; the super-admin password.
                Dim main = mod_STARTUP.memfrm_frmMain
                Dim loginShown, adminShown, loginHidden As Boolean
                WhenShown(Of frm_MAIN)(Sub(f)
                                           loginShown = f.UC_Login.Visible
                                           f.UC_Login.TextBox_password.Text = mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password
                                           f.UC_Login.btn_key_ENTER.PerformClick()
                                           adminShown = f.UC_Admin.Visible
                                           loginHidden = Not f.UC_Login.Visible
                                           mod_EXIT.var_ExitOK = True
                                           f.Close()
                                       End Sub)
                main.ShowDialog()

                Assert.True(loginShown, "login control shown")
                Assert.True(adminShown, "admin control shown")
                Assert.True(loginHidden, "login control hidden")
                Assert.Equal(0, mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Admin_ID)
                Dim log = sql.LogLines()
                Assert.Contains(log, Function(l) l.Contains("System_Get_SYS_VERSION"))
                Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Insert_START_LOG"))
                ' What a new install shows: the new business year taken, no certificate yet, no
                ' fiscalization server; and nothing in the program's error log.
                Assert.Equal({mod_LANGUAGE.msgbox_startup_UpdateDBsetings_NewYear, mod_LANGUAGE.msgbox_startup_CertifikatError, mod_LANGUAGE.msgbox_startup_FiskConnectionError}, Messages)
                Assert.False(File.Exists(dir & "\" & mod_UPDATE.str_CONFIG_FILE_NAME_Errors), "program error log")
                main.Dispose()
            Finally
                answering.Stop()
                answering.Dispose()
            End Try
        End Using
    End Sub

    ' The licence check: a registered licence file with this machine's hardware ID but an
    ' activation code of its own making is refused.
    <Fact>
    Public Sub Licence_check_refuses_a_wrong_activation_code()
        Dim dir = NewProgramFolder()
        Dim lic = mod_CONFIGURATION.Init_Config_Default_LICENCE()
        lic.var_LIC_TYPE_ENUM = Enum_Lic_Type.TRAJNO
        mod_LICENCE.mod_lic_INIT_HW_INFO()
        lic.var_MAIN_HW_ID_CALCULATED = mod_LICENCE.mod_lic_Get_HW_ID_Calculated(mod_LICENCE.HW_ID_Short, lic)
        lic.var_MAIN_ACTIVATION_CODE = "1234-5678-9012"
        mod_FILESYSTEM.modFile_SaveObject_Serialized(lic, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Licence)

        mod_CONFIGURATION.Init_Config_LICENCE()

        Assert.Equal(lic.var_MAIN_HW_ID_CALCULATED, mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_MAIN_HW_ID_CALCULATED)
        Assert.Equal(mod_LICENCE.HW_ID_Calculated, mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_MAIN_HW_ID_CALCULATED)
        Assert.False(mod_LICENCE.mod_lic_Is_licence_OK(mod_CONFIGURATION.varConfig_LICENCE_MAIN))
    End Sub

End Class
