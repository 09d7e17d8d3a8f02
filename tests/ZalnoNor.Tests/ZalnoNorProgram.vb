Imports System.Configuration
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The fixture of 003's job tests: the program started behind its licence (nothing here makes or
''' passes a key) on a thread of its own, as mod_STARTUP.main runs it: the splash's steps after the
''' licence step, then frm_MAIN with its login control under Application.Run; the tests hand their
''' work to that thread. The SQL Server stand-in answers from tests' data folders ("data", then the
''' class's own); the fiscalization server setting points at a port of 127.0.0.1 where nothing answers.
''' A test class takes it through a class of its own: Inherits ZalnoNorProgram, Sub New() calls
''' MyBase.New("data_x"), and Prepare writes the settings files its start needs.
''' </summary>
Public Class ZalnoNorProgram
    Implements IDisposable

    Public ReadOnly Sql As SqlStandIn
    Public ReadOnly Dir As String
    ''' <summary>Texts of the message boxes answered with OK (since the last RunJob began).</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Ui As Thread
    Private ReadOnly Ready As New ManualResetEventSlim()
    Private StartError As Exception

    Protected Sub New(ByVal ParamArray dataFolders As String())
        Dim server = Path.Combine(Path.GetTempPath(), "zalnonor_sql_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(server)
        For Each folder In {"data"}.Concat(dataFolders)
            For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, folder))
                File.Copy(f, Path.Combine(server, Path.GetFileName(f)), True)
            Next
        Next
        File.AppendAllText(Path.Combine(server, "databases.txt"), "BluePOS_" & Now.Year & vbLf)
        Sql = SqlStandIn.Start(server)
        Dir = Path.Combine(Path.GetTempPath(), "zalnonor_" & Guid.NewGuid().ToString("N"))
        Ui = New Thread(AddressOf Run) With {.IsBackground = True}
        Ui.SetApartmentState(ApartmentState.STA)
        Ui.Start()
        If Not Ready.Wait(60000) Then Throw New TimeoutException("start")
        If StartError IsNot Nothing Then Throw New Exception("start", StartError)
    End Sub

    ''' <summary>Writes the settings files the class's start needs into the program folder (the database
    ''' and fiscalization settings are there already).</summary>
    Protected Overridable Sub Prepare(ByVal programFolder As String)
    End Sub

    ''' <summary>Runs once the licence is read (unregistered) and before the main form is built: a class may
    ''' set the licence's feature flags in memory here, as a registered copy has them.</summary>
    Protected Overridable Sub Licensed()
    End Sub

    Private Sub Run()
        Try
            ' The program's folder as the installer leaves it.
            For Each d In {"cnfg", "lic", "cert", "cert_posl", "custom", "db_init", "db_scripts", "kpd", "log", "log_tmp", "rem_users", "tasks", "tmg"}
                Directory.CreateDirectory(Path.Combine(Dir, d))
            Next
            File.WriteAllText(Path.Combine(Dir, "custom", "cust_orig.bps"), "")
            mod_STARTUP.app_directory = Dir
            mod_FILESYSTEM.modFile_SaveObject_Serialized(New cls_settings_dbase(Sql.ServerName, "BluePOS_" & Now.Year, "sa", "x", Now.Year), Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_DataBaseSettings)
            Dim fiskal = mod_CONFIGURATION.Init_Config_Default_FISKALIZACIJA()
            fiskal.v_HostName = "https://127.0.0.1:9/FiskalizacijaService"
            fiskal.v_PoslProstor = "PP1"
            mod_FILESYSTEM.modFile_SaveObject_Serialized(fiskal, Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Fiskalizacija)
            Prepare(Dir)

            Dim answering As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler answering.Tick, AddressOf AnswerDialogs
            answering.Start()

            Dim splash As New frm_Pub_SPLASHSCREEN_MAIN
            splash.mod_startup_Init_RESURSI()
            splash.mod_startup_Init_HW_INFO()
            splash.mod_startup_Init_MASTER_ALL()
            splash.mod_startup_Init_AZURIRANJE()
            splash.mod_startup_Init_REMOTE_USERS()
            splash.mod_startup_Init_TEST_DATABASE()
            If mod_LICENCE.mod_lic_Is_licence_OK(mod_CONFIGURATION.varConfig_LICENCE_MAIN) Then Throw New InvalidOperationException("licence")
            Licensed()
            splash.mod_startup_Init_MEMORY_OBJECTS()
            splash.mod_startup_Init_DATABASE()
            splash.mod_startup_Init_INSERT_START_LOG()
            splash.mod_startup_Init_PROVJERA_AUTO_ZADATAKA()
            splash.mod_startup_Init_CERTIFIKAT()
            splash.mod_startup_Init_OTVORENI_RACUNI()
            splash.mod_startup_Init_CUSTOM_OPTIONS()
            splash.mod_startup_Init_MAIN_FORM()
            splash.mod_startup_Init_FISKALIZACIJA_CONNECTION_TEST()
            splash.mod_startup_Init_FISKALIZACIJA_DISPLAY_INFO()
            splash.Dispose()
            AddHandler mod_STARTUP.memfrm_frmMain.Shown, Sub() Ready.Set()
            mod_EXIT.var_ExitOK = True
            System.Windows.Forms.Application.Run(mod_STARTUP.memfrm_frmMain)
        Catch ex As Exception
            StartError = ex
            Ready.Set()
        End Try
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f In System.Windows.Forms.Application.OpenForms.OfType(Of frm_Pub_MESSAGEBOX)().ToList()
            If f.Visible AndAlso f.Tag Is Nothing Then
                f.Tag = "answered"
                SyncLock Messages
                    Messages.Add(f.lbl_message.Text)
                End SyncLock
                f.UltraButton_OK.PerformClick()
            End If
        Next
        For Each f In System.Windows.Forms.Application.OpenForms.OfType(Of frm_Pub_MESSAGEBOX_TIMER)().ToList()
            If f.Visible AndAlso f.Tag Is Nothing Then
                f.Tag = "answered"
                SyncLock Messages
                    Messages.Add(f.lab_message.Text)
                End SyncLock
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs work on the program's thread (its dialogs answered there); fails after 30 s.</summary>
    Public Sub [Do](ByVal work As Action(Of frm_MAIN))
        Dim main = mod_STARTUP.memfrm_frmMain
        Dim err As Exception = Nothing
        Dim ar = main.BeginInvoke(New Action(Sub()
                                                 Try
                                                     work(main)
                                                 Catch ex As Exception
                                                     err = ex
                                                 End Try
                                             End Sub))
        If Not ar.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("program thread")
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>
    ''' An admin job: back to the login control, the super-admin password, start run on the admin
    ''' control; each step then runs once on the first shown form of its type (posted to the program's
    ''' thread: a step may open the next form modally). Done when the steps have run and their forms are
    ''' closed; after 30 s the open forms are closed. Fails on steps left or a program error log.
    ''' </summary>
    Public Sub RunJob(ByVal start As Action(Of UserControl_ADMINISTRATOR), ByVal ParamArray steps As Func(Of Form, Type)())
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        Dim main = mod_STARTUP.memfrm_frmMain
        ' The previous job's end (EndOption_*, then the admin control's busy flag cleared) can still be on the
        ' program's thread when its forms are seen closed; a tool or button pressed before is ignored.
        Dim busy = GetType(UserControl_ADMINISTRATOR).GetField("var_IsPleaseWaitActive", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim idleBy = Now.AddSeconds(10)
        While CBool(main.Invoke(New Func(Of Object)(Function() busy.GetValue(main.UC_Admin)))) AndAlso Now < idleBy
            Thread.Sleep(100)
        End While
        Dim pending As New List(Of Func(Of Form, Type))(steps)
        Dim failed As New List(Of String)
        Dim running As Integer = 0
        Dim post = Sub(a As Action)
                       Interlocked.Increment(running)
                       main.BeginInvoke(New Action(Sub()
                                                       Try
                                                           a()
                                                       Catch ex As Exception
                                                           SyncLock failed
                                                               failed.Add(ex.ToString())
                                                           End SyncLock
                                                       Finally
                                                           Interlocked.Decrement(running)
                                                       End Try
                                                   End Sub))
                   End Sub
        post(Sub()
                 main.UC_BPOS_START___M_A_I_N()
                 main.UC_Login.TextBox_password.Text = mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password
                 main.UC_Login.btn_key_ENTER.PerformClick()
                 start(main.UC_Admin)
             End Sub)
        Dim shown = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim deadline = Now.AddSeconds(30)
        Dim acting As New HashSet(Of Form)
        Dim done As Boolean = False
        While Not done
            Thread.Sleep(100)
            main.Invoke(New Action(Sub()
                                       Dim open = System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x IsNot main).ToList()
                                       ' A form is acted on once its Load and Shown have run (a Load that pumps messages,
                                       ' as the A4 form's does, would let a step in before the form is built); a form whose step
                                       ' still runs (its handlers may pump messages) takes no next step.
                                       For Each f As Form In open.Where(Function(x) (shown Is Nothing OrElse CBool(shown.GetValue(x))) AndAlso Not acting.Contains(x))
                                           Dim s = pending.FirstOrDefault(Function(x) x(Nothing) Is f.GetType())
                                           If s Is Nothing Then Continue For
                                           pending.Remove(s)
                                           acting.Add(f)
                                           post(Sub()
                                                    Try
                                                        s(f)
                                                    Finally
                                                        acting.Remove(f)
                                                    End Try
                                                End Sub)
                                           Return
                                       Next
                                       If (pending.Count = 0 AndAlso running = 0 AndAlso open.Count = 0) Then
                                           done = True
                                       ElseIf Now > deadline Then
                                           For Each f In open.AsEnumerable().Reverse()
                                               f.Close()
                                           Next
                                           done = open.Count = 0 AndAlso running = 0
                                       End If
                                   End Sub))
        End While
        Assert.True(pending.Count = 0, "steps left: " & pending.Count & "; messages: " & String.Join(" | ", Messages))
        Assert.True(failed.Count = 0, "a step failed: " & String.Join(vbLf, failed))
        Dim errors = mod_STARTUP.app_directory & "\" & mod_UPDATE.str_CONFIG_FILE_NAME_Errors
        Assert.False(File.Exists(errors), "program error log: " & If(File.Exists(errors), File.ReadAllText(errors), ""))
    End Sub

    ''' <summary>A step of RunJob for the first shown form of type T.</summary>
    Public Shared Function OnForm(Of T As Form)(ByVal action As Action(Of T)) As Func(Of Form, Type)
        Return Function(f)
                   If f IsNot Nothing Then action(DirectCast(f, T))
                   Return GetType(T)
               End Function
    End Function

    ''' <summary>A step choosing a day on the day form.</summary>
    Public Shared Function Day(ByVal d As Date) As Func(Of Form, Type)
        Return OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                 f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(d)
                                                 f.UltraButton_OK.PerformClick()
                                             End Sub)
    End Function

    ''' <summary>A step choosing a period on the period form.</summary>
    Public Shared Function Period(ByVal d1 As Date, ByVal d2 As Date) As Func(Of Form, Type)
        Return OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f)
                                                    f.UltraCalendar_Start.CalendarInfo.ActiveDay = f.UltraCalendar_Start.CalendarInfo.GetDay(d1)
                                                    f.UltraCalendar_End.CalendarInfo.ActiveDay = f.UltraCalendar_End.CalendarInfo.GetDay(d2)
                                                    f.UltraButton_OK.PerformClick()
                                                End Sub)
    End Function

    ''' <summary>A step for the save-file dialog (Mono's form of it): the file name typed and Save pressed.</summary>
    Public Shared Function SaveAs(ByVal file As String) As Func(Of Form, Type)
        Return Function(f)
                   If f IsNot Nothing Then
                       Dim box = AllControls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                       box.Text = file
                       DirectCast(f.AcceptButton, Button).PerformClick()
                   End If
                   Return GetType(Form).Assembly.GetType("System.Windows.Forms.CommonDialog+DialogForm")
               End Function
    End Function

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>A step on a list form of type T: the row whose cell of that column has the value, taken with Enter.</summary>
    Public Shared Function Pick(Of T As Form)(ByVal column As String, ByVal value As String) As Func(Of Form, Type)
        Return OnForm(Of T)(Sub(f)
                                Dim g = Grid(f)
                                g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells(column).Value) = value)
                                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New KeyEventArgs(Keys.Enter)})
                            End Sub)
    End Function

    ''' <summary>An amount as the report forms show it.</summary>
    Public Shared Function Money(ByVal v As Double) As String
        Return v.ToString("####,##0.00")
    End Function

    ''' <summary>The first grid inside a control (some forms keep theirs private).</summary>
    Public Shared Function Grid(ByVal c As Control) As UltraGrid
        If TypeOf c Is UltraGrid Then Return DirectCast(c, UltraGrid)
        For Each child As Control In c.Controls
            Dim g = Grid(child)
            If g IsNot Nothing Then Return g
        Next
        Return Nothing
    End Function

    ''' <summary>The SQL Server stand-in's log so far.</summary>
    Public Function Log() As List(Of String)
        Return Sql.LogLines().ToList()
    End Function

    ''' <summary>The calls of proc logged since the index given.</summary>
    Public Function Calls(ByVal proc As String, ByVal since As Integer) As List(Of String)
        Return Log().Skip(since).Where(Function(l) l.StartsWith("EXEC " & proc & " ")).ToList()
    End Function

    ''' <summary>Asserts a call of proc whose logged line holds each part (the calls of proc shown otherwise).</summary>
    Public Sub Called(ByVal proc As String, ByVal ParamArray parts As String())
        Dim all = Log()
        Dim found = all.Where(Function(l) l.StartsWith("EXEC " & proc & " ") OrElse l = "EXEC " & proc).ToList()
        Assert.True(found.Any(Function(l) parts.All(Function(x) l.Contains(x))), proc & " " & String.Join(", ", parts) & " not in: " & String.Join(vbLf, found) & vbLf & String.Join(vbLf, all.Skip(Math.Max(0, all.Count - 8))))
    End Sub

    ''' <summary>What the POS printer set to FILE has printed (log\bcprint.txt), "" when nothing.</summary>
    Public Function PosPrint() As String
        Dim f = Path.Combine(Dir, "log", "bcprint.txt")
        Return If(File.Exists(f), File.ReadAllText(f), "")
    End Function

    Public Sub ClearPosPrint()
        File.Delete(Path.Combine(Dir, "log", "bcprint.txt"))
    End Sub

    ''' <summary>
    ''' Sets an appSettings key of the running configuration (ZalnoNor.exe.config's keys as the program
    ''' reads them): the test host's config file is written and the section read again (under Mono, which reads the
    ''' section once a process, set in the section it keeps), so the program reads it at its next call.
    ''' </summary>
    Public Shared Sub SetAppSetting(ByVal key As String, ByVal value As String)
        Dim map As New ExeConfigurationFileMap With {.ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
        Dim cfg = ConfigurationManager.OpenMappedExeConfiguration(map, ConfigurationUserLevel.None)
        cfg.AppSettings.Settings.Remove(key)
        cfg.AppSettings.Settings.Add(key, value)
        cfg.Save(ConfigurationSaveMode.Modified)
        ConfigurationManager.RefreshSection("appSettings")
        If ConfigurationManager.AppSettings(key) <> value Then
            ' Mono's RefreshSection reads nothing again: the key is set in the section of the configuration it keeps.
            Dim system = GetType(ConfigurationManager).GetField("configSystem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
            Dim running = CType(system.GetType().GetProperty("Configuration", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(system, Nothing), Configuration)
            Dim section = CType(running.GetSection("appSettings"), AppSettingsSection)
            section.Settings.Remove(key)
            section.Settings.Add(key, value)
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            [Do](Sub(m) m.Close())
        Catch
        End Try
        Sql.Dispose()
    End Sub
End Class
