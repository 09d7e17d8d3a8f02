Imports Infragistics.Win.UltraWinGrid

''' <summary>The program behind the licence for the settings, info and database jobs of Servis:
''' SQL answers from data_settings; a PC edition set in memory (the licence stays unregistered).</summary>
Public Class SettingsProgram
    Inherits ZalnoNorProgram

    ''' <summary>
    ''' Hands the base class the name "data_settings". NewYearProgram below calls the parameterless
    ''' base constructor instead, so these settings jobs and the new-year start run on different
    ''' data.
    ''' </summary>
    Public Sub New()
        MyBase.New("data_settings")
    End Sub

    ''' <summary>
    ''' Runs before the program reads its configuration. It writes the cnfg files that the program's
    ''' Init_Config_* calls will load. It also edits the server's list of databases, which the
    ''' business-year test reads back as the years it can choose from.
    ''' </summary>
    Protected Overrides Sub Prepare(ByVal dir As String)
        ' Starts from the program's own default super-admin settings, so exactly one flag differs
        ' from a fresh install when the file is serialized next to the other cnfg files in dir.
        Dim sadmin = mod_CONFIGURATION.Init_Config_Default_SUPER_ADMIN()
        sadmin.SupAdm_KALKULACIJA_ARTIKLA_UKLJUCUJE_NEAKTIVNE_ARTIKLE = True
        mod_FILESYSTEM.modFile_SaveObject_Serialized(sadmin, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Super_Admin)
        ' Last year's database is on the server too.
        File.AppendAllText(Path.Combine(Sql.DataFolder, "databases.txt"), "BluePOS_" & (Now.Year - 1) & vbLf)
        ' The .bak backups go to a folder of this machine.
        Dim bak = mod_CONFIGURATION.Init_Config_Default_MDF_BACKUP()
        ' The backup tests look for files under dir\backup\BluePOS_Backup, BluePOS_GZIP and
        ' BluePOS_temp. So the .bak tool creates its subfolders under this destination. The
        ' trailing backslash is part of the stored path.
        bak.Directory_Destination = dir & "\backup\"
        ' Saved only after Directory_Destination is set. Saving first would write the default
        ' destination, and the .bak files would land outside P.Dir where the tests never look.
        mod_FILESYSTEM.modFile_SaveObject_Serialized(bak, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_MDF_Backup)
    End Sub

    ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
    Protected Overrides Sub Licensed()
        ' Both licence objects are dereferenced, so they must already exist when Licensed runs.
        ' Only the program type changes, and nothing is saved. That is why the info test still
        ' sees str_NEAKTIVNO and mod_lic_Is_licence_OK returning False.
        For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
            lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
        Next
    End Sub
End Class

''' <summary>
''' Servis jobs from their tools of UserControl_ADMINISTRATOR, behind the licence, against the SQL Server
''' stand-in: a setting changed is saved to its cnfg file, read again as the program's start reads it
''' (mod_CONFIGURATION.Init_Config_*), shown when the tool opens again, and seen where the program applies it;
''' a database tool's SQL is in the stand-in's log and its result shown.
''' </summary>
Public Class SettingsJobTests
    Implements IClassFixture(Of SettingsProgram)

    ''' <summary>
    ''' xUnit builds one SettingsProgram for the whole class and hands the same instance to every
    ''' test. Whatever one test changes in mod_CONFIGURATION or on disk is still there for the next
    ''' one. This is why most tests read the current value and flip it, instead of assuming a
    ''' default.
    ''' </summary>
    Private ReadOnly P As SettingsProgram

    ''' <summary>
    ''' xUnit creates a new SettingsJobTests for each test, but passes the same fixture each time.
    ''' Only P carries state between tests.
    ''' </summary>
    Public Sub New(p As SettingsProgram)
        Me.P = p
    End Sub

    ''' <summary>P.RunJob, then waits until the admin control takes clicks again: a tool run by its worker clears its
    ''' wait flag only after its end option returns, and that option pumps messages after its form closed.</summary>
    Private Sub RunJob(start As Action(Of UserControl_ADMINISTRATOR), ParamArray steps As Func(Of Form, Type)())
        ' The steps are form handlers, each returning the Type of the form it handles. They are
        ' listed in the order their forms appear: a tool's own form first, then the dialogs it
        ' opens.
        P.RunJob(start, steps)
        ' Reads a private field by reflection. If it is renamed, GetField returns Nothing and the
        ' first flag.GetValue call below throws a NullReferenceException.
        Dim flag = GetType(UserControl_ADMINISTRATOR).GetField("var_IsPleaseWaitActive", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim busy = True
        Dim until = Now.AddSeconds(10)
        ' Polls every 50 ms for at most 10 seconds. Once the deadline passes, RunJob returns
        ' whether or not the flag has cleared.
        While busy AndAlso Now < until
            ' The flag is read through P.Do, which hands the lambda the running program m. The
            ' field belongs to m.UC_Admin, the admin control the tools are clicked on.
            P.Do(Sub(m) busy = CBool(flag.GetValue(m.UC_Admin)))
            If busy Then Threading.Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' Finds the row by its Settings_ID cell, not by its position, so re-sorting the grid does not
    ''' matter. First throws InvalidOperationException when no row has that ID, so a wrong ID fails
    ''' the test at the lookup itself.
    ''' </summary>
    Private Shared Function Row(g As UltraGrid, id As Integer) As UltraGridRow
        Return g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("Settings_ID").Value) = id)
    End Function

    ''' <summary>
    ''' Fills frm_Input_NUMBER as text and clicks OK. The value reaches the form exactly as typed,
    ''' so "12.5" keeps its decimal point and the form's own parsing decides what is stored.
    ''' </summary>
    Private Shared Function Keypad(digits As String) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Input_NUMBER)(Sub(f)
                                                               f.txt_value.Text = digits
                                                               f.btn_OK.PerformClick()
                                                           End Sub)
    End Function

    ''' <summary>
    ''' No button is clicked. Setting DialogResult on a modal WinForms form closes it with that
    ''' result, and the caller reads the result as Yes or No.
    ''' </summary>
    Private Shared Function YesNo(yes As Boolean) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Input_DA_NE)(Sub(f) f.DialogResult = If(yes, DialogResult.Yes, DialogResult.No))
    End Function

    ''' <summary>A grid-settings tool (behind the steps before it, e.g. a password): the row of the setting's ID
    ''' edited through Izmjena (the answer step), then the form closed (it saves on closing). Gives the value shown
    ''' before.</summary>
    Private Function Edit(Of T As Form)(tool As String, id As Integer, answer As Func(Of Form, Type), ParamArray before As Func(Of Form, Type)()) As Object
        ' Captured by the closure below. It is written when the grid form appears and is read
        ' after RunJob returns. It stays Nothing if the form never opens.
        Dim shown As Object = Nothing
        ' A new list keeps the caller's array untouched. The order becomes: the before steps (such
        ' as the password keypad), then the grid form, then the answer dialog.
        Dim steps As New List(Of Func(Of Form, Type))(before)
        steps.Add(ZalnoNorProgram.OnForm(Of T)(Sub(f)
                                                   Dim g = ZalnoNorProgram.Grid(f)
                                                   ' The row made active is the one the Izmjena button
                                                   ' edits. A wrong ID throws in Row before anything is
                                                   ' changed.
                                                   g.ActiveRow = Row(g, id)
                                                   ' Read before Izmjena is clicked, so Edit returns
                                                   ' the value as it was. The first test compares it
                                                   ' with the in-memory setting to prove that the tool
                                                   ' shows what the start loaded.
                                                   shown = g.ActiveRow.Cells("Settings_Value").Value
                                                   ' Controls.Find with True searches nested
                                                   ' containers, because the button may sit inside a
                                                   ' panel. Index (0) throws when the button is absent.
                                                   ' Izmjena opens the answer dialog, and Close runs
                                                   ' only after that click returns. The tool saves on
                                                   ' closing.
                                                   CType(f.Controls.Find("UltraButton_Izmjena", True)(0), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                   f.Close()
                                               End Sub))
        ' Appended after the grid-form step because the answer dialog opens from that form's
        ' Izmjena, so it appears second.
        steps.Add(answer)
        ' The tool is started by its key in the admin control's toolbar manager, the same path a
        ' click on the Servis menu takes.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick(tool), steps.ToArray())
        Return shown
    End Function

    ''' <summary>The value a grid-settings tool shows for a setting when it opens.</summary>
    Private Function Shown(Of T As Form)(tool As String, id As Integer, ParamArray before As Func(Of Form, Type)()) As Object
        ' Same step order as Edit, but the form is closed with nothing edited. Opening the tool is
        ' therefore the only thing observed, and nothing new is saved.
        Dim value As Object = Nothing
        Dim steps As New List(Of Func(Of Form, Type))(before)
        steps.Add(ZalnoNorProgram.OnForm(Of T)(Sub(f)
                                                   value = Row(ZalnoNorProgram.Grid(f), id).Cells("Settings_Value").Value
                                                   f.Close()
                                               End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick(tool), steps.ToArray())
        Return value
    End Function

    ''' <summary>
    ''' Deserializes the cnfg file from P.Dir, not the live object. The caller casts the result to
    ''' the settings class, which proves the change reached disk. A missing file or a wrong cast
    ''' fails the test here.
    ''' </summary>
    Private Function Saved(file As String) As Object
        Return mod_FILESYSTEM.modFile_GetObject_Deserialized(P.Dir & "\" & file)
    End Function

    ' Servis > Podešavanja rada > Napojnice, Tablica računa, Prava konobara / voditelja: each setting changed is in its
    ' cnfg file, read again by the start's Init_Config_*, and shown by the tool when it opens again.
    <Fact>
    Public Sub Work_settings_of_tips_bill_table_and_rights_saved_and_read_back()
        ' Read first because an earlier test in the shared fixture may already have flipped it.
        ' Example: auto False means the tool should show str_NE, and answering Yes stores True.
        Dim auto = mod_CONFIGURATION.varConfig_RAD_NAPOJNICE.var_CONFIG_NAPOJNICA_AUTO_PLACANJE
        Assert.Equal(If(auto, str_DA, str_NE), Edit(Of frm_Service_Pod_Rada_NAPOJNICE)("tool_ser_pod_rada_napojnice", 79001, YesNo(Not auto)))
        ' Row 14201 of the bill table is the PC font size. The assertions below expect exactly the
        ' 17 typed here, both in the file and after the reload.
        Edit(Of frm_Service_Pod_Rada_RACUNI_TABLICA)("tool_ser_pod_rada_tablica_racun", 14201, Keypad("17"))
        Dim storno = mod_CONFIGURATION.varConfig_KONOBARSKI_DIO.var_CONFIG_Konobar_RACUN_STORNIRANJE
        ' Rows 2003 of the waiter and manager tools both edit
        ' var_CONFIG_Konobar_RACUN_STORNIRANJE. Each tool reads and writes its own object and
        ' file, so each gets its own current value to flip.
        Edit(Of frm_Service_Pod_Rada_PRAVA_RADA)("tool_ser_pod_rada_prava_konobar", 2003, YesNo(Not storno))
        Dim vStorno = mod_CONFIGURATION.varConfig_VODITELJSKI_DIO.var_CONFIG_Konobar_RACUN_STORNIRANJE
        Edit(Of frm_Service_Pod_Rada_PRAVA_RADA)("tool_ser_pod_rada_prava_voditelj", 2003, YesNo(Not vStorno))

        ' Each file is read separately. Both the waiter and manager files deserialize to
        ' cls_settings_konobar, so a mix-up between the two tools would show as the wrong one
        ' flipped.
        Assert.Equal(Not auto, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Napojnice), cls_settings_rad_napojnice).var_CONFIG_NAPOJNICA_AUTO_PLACANJE)
        Assert.Equal(17, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_TablicaRacun), cls_settings_rad_tablica_racun).var_CONFIG_TablicaRacun_FONT_SIZE_PC)
        Assert.Equal(Not storno, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_KonobarskiDio), cls_settings_konobar).var_CONFIG_Konobar_RACUN_STORNIRANJE)
        Assert.Equal(Not vStorno, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_VoditeljskiDio), cls_settings_konobar).var_CONFIG_Konobar_RACUN_STORNIRANJE)

        ' The live objects are cleared first. The values asserted next can then only come from
        ' what the Init_Config_* calls build from the files, not from objects the tools had
        ' already changed.
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_RAD_NAPOJNICE = Nothing
                 mod_CONFIGURATION.varConfig_TABLICA_RACUN = Nothing
                 mod_CONFIGURATION.varConfig_KONOBARSKI_DIO = Nothing
                 mod_CONFIGURATION.varConfig_VODITELJSKI_DIO = Nothing
                 mod_CONFIGURATION.Init_Config_PODESAVANJE_RADA_NAPOJNICE()
                 mod_CONFIGURATION.Init_Config_PODESAVANJE_RADA_TABLICA_RACUN()
                 mod_CONFIGURATION.Init_Config_KONOBARSKI_DIO()
                 mod_CONFIGURATION.Init_Config_VODITELJSKI_DIO()
             End Sub)
        Assert.Equal(Not auto, mod_CONFIGURATION.varConfig_RAD_NAPOJNICE.var_CONFIG_NAPOJNICA_AUTO_PLACANJE)
        Assert.Equal(17, mod_CONFIGURATION.varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_PC)
        Assert.Equal(Not storno, mod_CONFIGURATION.varConfig_KONOBARSKI_DIO.var_CONFIG_Konobar_RACUN_STORNIRANJE)
        Assert.Equal(Not vStorno, mod_CONFIGURATION.varConfig_VODITELJSKI_DIO.var_CONFIG_Konobar_RACUN_STORNIRANJE)
        ' Reopened after the reload, the tip row must show the opposite of what it showed before.
        ' Example: auto True was shown as str_DA at the start, and now must be shown as str_NE.
        Assert.Equal(If(auto, str_NE, str_DA), Shown(Of frm_Service_Pod_Rada_NAPOJNICE)("tool_ser_pod_rada_napojnice", 79001))
        ' CInt because the grid cell is compared as a number with the 17 typed earlier.
        Assert.Equal(17, CInt(Shown(Of frm_Service_Pod_Rada_RACUNI_TABLICA)("tool_ser_pod_rada_tablica_racun", 14201)))
        Assert.Equal(If(storno, str_NE, str_DA), Shown(Of frm_Service_Pod_Rada_PRAVA_RADA)("tool_ser_pod_rada_prava_konobar", 2003))
    End Sub

    ' Servis > Sistemske postavke (behind the super-admin digits on the keypad): Osnovno shows the settings of sadmin.bps
    ' as the start read them (a change there ends the program, as the form says, so it is only opened); Aktivnost
    ' konobara: access to the activity log switched off and an activity's tracking turned over are saved, read by the
    ' start, and the activity log tool refuses; switched on again, it lists the log of the period. Pokretanje programa
    ' lists the program's starts.
    <Fact>
    Public Sub System_settings_behind_the_password_and_the_logs()
        ' Sistemske postavke asks for the super-admin password first. This keypad step is passed
        ' as a before step, so it answers that prompt ahead of the grid form.
        Dim gate = Keypad(mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password)
        ' Osnovno is only opened and closed through Shown, never edited. Per the form's own
        ' warning, a change there would end the program that every later test still needs.
        Assert.Equal(str_DA, Shown(Of frm_Service_Pod_Rada_SUPERADMIN_Osnovno)("tool_ser_pod_sys_osnovno", 12014, gate))

        ' The current value is read so the Aktivnost konobara edit can flip it, whatever state the
        ' shared fixture left it in.
        Dim login = mod_CONFIGURATION.varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_LOGIN
        ' A sentinel of -1. If the log form never opens, the count stays -1 and the check for 2
        ' rows fails plainly.
        Dim logRows = -1
        ' Defined here but run only later, after access to the log has been switched back on. The
        ' period form is accepted with its preset period.
        Dim activityLog = Sub() RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dod_izvj_povijest_aktivnosti"),
                                         ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
                                         ZalnoNorProgram.OnForm(Of frm_Service_Info_POVIJEST_AKTIVNOSTI)(Sub(f)
                                                                                                           logRows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                                           f.Close()
                                                                                                       End Sub))
        ' Steps in order: the password, then the form, then the YesNo answer. In the form, the
        ' access label must start at str_DA. One click turns access off. Row 45000 is selected and
        ' Izmjena opens the question that the last step answers. Cancel closes the form.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_sys_aktivnost_konobara"),
                 Keypad(mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rada_SUPERADMIN_Aktivnost)(Sub(f)
                                                                                        Assert.Equal(str_DA, f.lbl_Pristup_DA_NE.Text)
                                                                                        f.UltraButton_Pristup_DA_NE.PerformClick()
                                                                                        ZalnoNorProgram.Grid(f).ActiveRow = Row(ZalnoNorProgram.Grid(f), 45000)
                                                                                        f.UltraButton_Izmjena.PerformClick()
                                                                                        f.UltraButton_Cancel.PerformClick()
                                                                                    End Sub),
                 YesNo(Not login))
        ' The file must hold both changes: access off and row 45000 flipped. This shows the form
        ' saved them even though it was closed with Cancel.
        Dim file = CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_PovijestAktivnosti), cls_settings_sys_povijest_aktivnosti)
        Assert.False(file.var_PovAkt_Settings_PRISTUP_DA_NE)
        Assert.Equal(Not login, file.var_PovAkt_Use_KONOBAR_LOGIN)
        ' The start reloads the activity settings from the file written just above, so the
        ' in-memory checks that follow test that round trip.
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_POVIJEST_AKTIVNOSTI = Nothing
                 mod_CONFIGURATION.Init_Config_POVIJEST_AKTIVNOSTI()
             End Sub)
        Assert.False(mod_CONFIGURATION.varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_PRISTUP_DA_NE)
        Assert.Equal(Not login, mod_CONFIGURATION.varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Use_KONOBAR_LOGIN)
        ' Row 45000 shows the opposite of the original login flag. Example: login True becomes
        ' False and is shown as str_NE.
        Assert.Equal(If(login, str_NE, str_DA), Shown(Of frm_Service_Pod_Rada_SUPERADMIN_Aktivnost)("tool_ser_pod_sys_aktivnost_konobara", 45000, Keypad(mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password)))
        ' Only the period step is given. With access off, the log form must never open, and the
        ' job ends in a message instead.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dod_izvj_povijest_aktivnosti"),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()))
        ' P.Messages is compared as a whole, so this job must have shown exactly this one message
        ' and nothing else.
        Assert.Equal({str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN}, P.Messages)

        ' Opening Aktivnost konobara again needs the password once more. A single click on the
        ' access button turns access back on. No Izmjena is clicked, so no YesNo step is needed.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_sys_aktivnost_konobara"),
                 Keypad(mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rada_SUPERADMIN_Aktivnost)(Sub(f)
                                                                                        f.UltraButton_Pristup_DA_NE.PerformClick()
                                                                                        f.UltraButton_Cancel.PerformClick()
                                                                                    End Sub))
        ' Checked without a reload: the form updates the live object at once, not only the file.
        Assert.True(mod_CONFIGURATION.varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_PRISTUP_DA_NE)
        activityLog()
        ' The count comes from the rows the data set returns for the activity-log procedure. The
        ' log line below proves that procedure was actually called.
        Assert.Equal(2, logRows)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Servis_Get_ACTIVITY_LOG"))

        ' The same -1 sentinel, used for the program-start list.
        Dim starts = -1
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dod_izvj_pokretanje_programa"),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_POKRETANJE_PROGRAMA)(Sub(f)
                                                                                    starts = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                    f.Close()
                                                                                End Sub))
        Assert.Equal(3, starts)
        ' P.Log holds every SQL line since the program started. The insert was made by the
        ' fixture's own start, before any test ran.
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Management_Insert_START_LOG"))
    End Sub

    ''' <summary>
    ''' The text counterpart of Keypad: it fills frm_Input_TEXT and clicks OK.
    ''' </summary>
    Private Shared Function Text(value As String) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Input_TEXT)(Sub(f)
                                                             f.txt_value.Text = value
                                                             f.btn_OK.PerformClick()
                                                         End Sub)
    End Function

    ' Servis > Podešavanja ispisa: a setting of the bill, offer, order and consumption layouts and of the print options
    ' changed is saved and read by the start; the bill printer set to a file (Izmjena, interface, blank lines, OK) is
    ' saved, shown again, and its test print lands in the program's print file.
    <Fact>
    Public Sub Print_settings_layouts_options_and_the_bill_printer()
        ' Each layout flag is read before its edit, so every one of them is flipped relative to
        ' the state the shared fixture holds now.
        Dim header = mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER
        Edit(Of frm_Service_Pod_Izgled_RACUN)("tool_ser_pod_ispisa_izgled_racuna", 3000, YesNo(Not header))
        ' Row 9600 of the offer layout is the first closing text. The reload below finds it in
        ' var_CONFIG_Printer_TEXT_ZAVRSNI_1.
        Edit(Of frm_Service_Pod_Izgled_PONUDA)("tool_ser_pod_ispisa_izgled_ponude", 9600, Text("Ponuda vrijedi 15 dana"))
        Dim narudzba = mod_CONFIGURATION.varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_HEADER_NORMAL
        Edit(Of frm_Service_Pod_Izgled_NARUDZBA)("tool_ser_pod_ispisa_izgled_narudzbe", 4001, YesNo(Not narudzba))
        Dim potpis = mod_CONFIGURATION.varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS
        Edit(Of frm_Service_Pod_Izgled_KONZUMACIJA)("tool_ser_pod_ispisa_izgled_konzumacije", 5601, YesNo(Not potpis))
        Dim vrijeme = mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA
        Edit(Of frm_Service_Pod_Ispis_OPCIJE)("tool_ser_pod_ispisa_opcije_ispisa", 6000, YesNo(Not vrijeme))

        ' Only the bill layout is checked in its file. The other four are checked after the
        ' reload, which reads their files as the start does.
        Assert.Equal(Not header, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_IzgledRacuna), cls_settings_print_izgled_racuna).var_CONFIG_Printer_CENTERED_HEADER)
        ' All five layout and option objects are cleared before their Init_Config_* calls, so
        ' every value asserted next comes from disk.
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_IZGLED_RACUNA = Nothing
                 mod_CONFIGURATION.varConfig_IZGLED_PONUDE = Nothing
                 mod_CONFIGURATION.varConfig_IZGLED_NARUDZBE = Nothing
                 mod_CONFIGURATION.varConfig_IZGLED_KONZUMACIJE = Nothing
                 mod_CONFIGURATION.varConfig_PRINT_OPTIONS = Nothing
                 mod_CONFIGURATION.Init_Config_IZGLED_RACUNA()
                 mod_CONFIGURATION.Init_Config_IZGLED_PONUDE()
                 mod_CONFIGURATION.Init_Config_IZGLED_NARUDZBE()
                 mod_CONFIGURATION.Init_Config_IZGLED_KONZUMACIJE()
                 mod_CONFIGURATION.Init_Config_PRINT_OPTIONS()
             End Sub)
        Assert.Equal(Not header, mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_CENTERED_HEADER)
        Assert.Equal("Ponuda vrijedi 15 dana", mod_CONFIGURATION.varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_1)
        Assert.Equal(Not narudzba, mod_CONFIGURATION.varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_HEADER_NORMAL)
        Assert.Equal(Not potpis, mod_CONFIGURATION.varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS)
        Assert.Equal(Not vrijeme, mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA)
        ' Reopening the offer layout must show the saved text, so the tool reads the reloaded
        ' object.
        Assert.Equal("Ponuda vrijedi 15 dana", Shown(Of frm_Service_Pod_Izgled_PONUDA)("tool_ser_pod_ispisa_izgled_ponude", 9600))

        ' The print file the file interface writes into, in the log folder under P.Dir. The test
        ' print further down must leave text in it.
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        Dim shownInterface = ""
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ispisa_printer_racun"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_RACUN_POS)(Sub(f)
                                                                                      f.UltraButton_Izmjena.PerformClick()
                                                                                      f.txt_sucelje.Text = str_DATOTEKA
                                                                                      f.txt_BrojPraznihLinija.Text = "3"
                                                                                      f.txt_SpecCharCorrection.Text = str_D
                                                                                      f.UltraButton_OK.PerformClick()
                                                                                      f.UltraButton_Cancel.PerformClick()
                                                                                  End Sub))
        Dim printer = CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Printer_POS), cls_settings_printer_pos_racun)
        Assert.Equal(Enum_PrintInterface.FILE, printer.CurrentPRINTER_INTERFACE)
        Assert.Equal(3, printer.CurrentPRINTER_BR_PRAZNIH_LINIJA)
        Assert.True(printer.CurrentPRINTER_CORRECT_CHARS)
        ' The bill printer is reloaded from its file, so the second run of the tool works on
        ' settings the start would have built.
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_PRINTER_POS = Nothing
                 mod_CONFIGURATION.Init_Config_POS_printer_MAIN()
             End Sub)
        Assert.Equal(Enum_PrintInterface.FILE, mod_CONFIGURATION.varConfig_PRINTER_POS.CurrentPRINTER_INTERFACE)
        ' The reopened form must show str_DATOTEKA, and its test print must go through the file
        ' interface.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ispisa_printer_racun"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_RACUN_POS)(Sub(f)
                                                                                      shownInterface = f.txt_sucelje.Text
                                                                                      f.UltraButton_TestPrint.PerformClick()
                                                                                      f.UltraButton_Cancel.PerformClick()
                                                                                  End Sub))
        Assert.Equal(str_DATOTEKA, shownInterface)
        Assert.True(File.Exists(printFile), "print file")
        ' Trim means a file holding only blank lines would still fail the check.
        Assert.NotEmpty(File.ReadAllText(printFile).Trim())
    End Sub

    ' Servis > Podešavanja > Android > Printer: OK with a port number too large for an Integer (LPT) saves no
    ' half-filled printer settings; the live settings stay as they were and the form takes input again.
    <Fact>
    Public Sub Android_printer_with_a_port_too_large_is_not_saved_half_filled()
        ' Set inside the form step, so it holds the object that is live while the tool is open.
        Dim before As cls_settings_printer_pos_racun = Nothing
        Dim enabled = False
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_android_printer"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_And_ANDROID_PRINTER)(Sub(f)
                                                                                   before = mod_CONFIGURATION.varConfig_PRINTER_ANDROID_POS
                                                                                   f.UltraButton_Izmjena.PerformClick()
                                                                                   f.txt_sucelje.Text = str_LPT
                                                                                   f.txt_tip.Text = "EPSON TM-T20"
                                                                                   ' Eleven digits is more than Integer.MaxValue
                                                                                   ' (2147483647, ten digits), so converting the port
                                                                                   ' to Integer overflows while the other fields are
                                                                                   ' already filled in.
                                                                                   f.txt_port_nr.Text = "99999999999"
                                                                                   f.UltraButton_OK.PerformClick()
                                                                                   ' Read straight after OK. The failing save must
                                                                                   ' leave the form enabled so the user can correct the
                                                                                   ' port.
                                                                                   enabled = f.Enabled
                                                                                   ' The failed save is logged; that log is expected here.
                                                                                   File.Delete(mod_STARTUP.app_directory & "\" & mod_UPDATE.str_CONFIG_FILE_NAME_Errors)
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub))
        Assert.True(enabled, "form enabled after OK")
        ' Assert.Same checks the reference. The live settings must be the very same object, not
        ' one rebuilt with some of the new fields.
        Assert.Same(before, mod_CONFIGURATION.varConfig_PRINTER_ANDROID_POS)
    End Sub

    ' Servis > Podešavanja rada > Osnovno: an automatic deposit with decimals is saved with its decimals.
    <Fact>
    Public Sub Work_settings_automatic_deposit_keeps_its_decimals()
        ' Kept so the Finally block can put the deposit back. Other tests share this fixture and
        ' would otherwise see the changed deposit.
        Dim before = mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI
        Try
            ' Row 400 of the work settings is the automatic deposit. A value cut to a whole number
            ' would read 12 or 13 and fail the check for 12.5.
            Edit(Of frm_Service_Pod_Rada_OSNOVNO)("tool_ser_pod_rada_osnovno", 400, Keypad("12.5"))
            Assert.Equal(12.5, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Osnovno), cls_settings_rad_osnovno).varConfig_POLOG_AUTOMATSKI)
        Finally
            P.Do(Sub(m)
                     mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI = before
                     ' The restored live object is written back to its file, so the file and
                     ' memory agree again for the tests that follow.
                     mod_FILESYSTEM.modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_RAD_OSNOVNO, P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Osnovno)
                 End Sub)
        End Try
    End Sub

    ' Servis > Podešavanja ispisa > POS printer računa: OK with a port number too large for an Integer (COM) saves no
    ' half-filled printer settings; the file and the live settings stay as they were and the form takes input again.
    <Fact>
    Public Sub Receipt_printer_with_a_port_too_large_is_not_saved_half_filled()
        ' The file bytes before the job, or Nothing if there is no file. xUnit compares byte
        ' arrays element by element, and Nothing matches Nothing if the file is still absent.
        Dim file = P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Printer_POS
        Dim fileBefore = If(IO.File.Exists(file), IO.File.ReadAllBytes(file), Nothing)
        Dim before As cls_settings_printer_pos_racun = Nothing
        Dim enabled = False
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ispisa_printer_racun"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_RACUN_POS)(Sub(f)
                                                                                      before = mod_CONFIGURATION.varConfig_PRINTER_POS
                                                                                      f.UltraButton_Izmjena.PerformClick()
                                                                                      ' The COM interface also needs a port speed. 9600 is
                                                                                      ' valid, so only the oversized port number can make
                                                                                      ' the save fail.
                                                                                      f.txt_sucelje.Text = str_COM
                                                                                      f.txt_tip.Text = "EPSON TM-T20"
                                                                                      f.txt_port_speed.Text = "9600"
                                                                                      f.txt_port_nr.Text = "99999999999"
                                                                                      f.UltraButton_OK.PerformClick()
                                                                                      enabled = f.Enabled
                                                                                      ' The failed save is logged; that log is expected here.
                                                                                      IO.File.Delete(mod_STARTUP.app_directory & "\" & mod_UPDATE.str_CONFIG_FILE_NAME_Errors)
                                                                                      f.UltraButton_Cancel.PerformClick()
                                                                                  End Sub))
        Assert.True(enabled, "form enabled after OK")
        ' The same reference as before: the live receipt-printer object was not replaced.
        Assert.Same(before, mod_CONFIGURATION.varConfig_PRINTER_POS)
        ' The file must be byte-for-byte unchanged, so not even a partly written file is left
        ' behind.
        Assert.Equal(fileBefore, If(IO.File.Exists(file), IO.File.ReadAllBytes(file), Nothing))
    End Sub

    ' Servis > Podešavanja > Nivo cijena, Touch grupe, Dodatno (tables look, automatic tax, cash register, skins, language,
    ' predefined order messages, custom options, filtered articles): each change saved, read by the start, and seen where
    ' the program applies it (the skin's colours, the language's texts, the register in the start log's query).
    <Fact>
    Public Sub Price_levels_touch_groups_look_and_extra_settings()
        ' The values typed here map to fields checked after the reload. 188501 is the first
        ' discount level's name, 188603 the representation discount percentage, 32202 the
        ' touch-group font size, 188802 the table tile size, and 7208 the food tax on article
        ' insert.
        Edit(Of frm_Service_Pod_Rest_NIVO_CIJENA_Nazivi)("tool_ser_pod_nivo_cijena_nazivi", 188501, Text("Happy hour"))
        Edit(Of frm_Service_Pod_Rest_NIVO_CIJENA_Postavke)("tool_ser_pod_nivo_cijena_postavke", 188603, Keypad("15"))
        Edit(Of frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_Main)("tool_ser_pod_touch_grupe_artikli_main", 32202, Keypad("14"))
        Edit(Of frm_Service_Pod_Dod_STOLOVI)("tool_ser_pod_dod_Stolovi", 188802, Keypad("90"))
        Edit(Of frm_Service_Pod_Dod_AUTO_SUGESTIJA_POREZ)("tool_ser_pod_dod_AutoPorez", 7208, Keypad("2"))
        ' Row index 1 is the second register in the list. After the reload it must be Kasa_ID 2
        ' named "KASA 2", and the start-log query at the end of the test must ask for register 2.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_dod_kasa"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_KASA_List)(Sub(f)
                                                                             Dim g = ZalnoNorProgram.Grid(f)
                                                                             g.ActiveRow = g.Rows(1)
                                                                             f.UltraButton_Identifikacija.PerformClick()
                                                                             f.UltraButton_Cancel.PerformClick()
                                                                         End Sub))
        Dim blue = mod_skin_colors_GetSkin_Forms(1).Form_BackColor
        ' The row is chosen by SkinID 4, not by position. After the reload, ObjSkin_FORMS must
        ' carry skin 4's form back colour, which shows the skin was applied and not only stored.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_dod_skins"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_SKINOVI)(Sub(f)
                                                                           Dim g = ZalnoNorProgram.Grid(f)
                                                                           g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("SkinID").Value) = 4)
                                                                           f.btn_izmjeni_skin.PerformClick()
                                                                           f.btn_exit.PerformClick()
                                                                       End Sub))
        Dim english = ""
        ' Steps for one language change. Izmjena opens the small list, where the list step picks
        ' the row by LangIndex and returns OK. Only then does the Jezik step go on. For index 2,
        ' it reads a button text that is now in the newly chosen language.
        Dim pick = Sub(index As Integer) RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_dod_Jezik"),
                                                  ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_JEZIK)(Sub(f)
                                                                                                          f.UltraButton_IzmjenaJezika.PerformClick()
                                                                                                          If index = 2 Then english = str_Btn_ODUSTANI
                                                                                                          f.UltraButton_Cancel.PerformClick()
                                                                                                      End Sub),
                                                  ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                                                          Dim g = ZalnoNorProgram.Grid(f)
                                                                                                          g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("LangIndex").Value) = index)
                                                                                                          f.sel_SortByRow = g.ActiveRow
                                                                                                          f.DialogResult = DialogResult.OK
                                                                                                      End Sub))
        ' Read before any switch, in the language the program is using now. It must come back
        ' unchanged once index 1 is chosen again.
        Dim croatian = str_Btn_ODUSTANI
        pick(2)
        ' The language file must name index 2 right after the first switch.
        Assert.Equal(2, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Language), cls_settings_language).Language_Index)
        pick(1)
        ' Index 2's text must differ from index 1's, which shows the texts really changed. The
        ' next check requires choosing index 1 to restore the original texts.
        Assert.NotEqual(croatian, english)
        Assert.Equal(croatian, str_Btn_ODUSTANI)
        ' UPIS opens the text input answered with "Bez leda". After the reload, that text must be
        ' a Nar_Poruka value in the messages table.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_dod_nar_predef_poruke"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE)(Sub(f)
                                                                                                 f.UltraButton_UPIS.PerformClick()
                                                                                                 f.Close()
                                                                                             End Sub),
                 Text("Bez leda"))
        ' Opcija 1 opens the medium list, and the row with Index 2 is chosen. After the reload,
        ' CustomOption_1_Enum must be 2.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_dod_prilagodene_opcije"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_PRILAGODENE_OPCIJE)(Sub(f)
                                                                                      f.UltraButton_Opcija_1.PerformClick()
                                                                                      f.Close()
                                                                                  End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                                          Dim g = ZalnoNorProgram.Grid(f)
                                                                          g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("Index").Value) = 2)
                                                                          f.sel_Row = g.ActiveRow
                                                                          f.DialogResult = DialogResult.OK
                                                                      End Sub))
        ' The filter flag is read, then flipped by one click. The start-code button opens the
        ' keypad answered with 100.
        Dim filter = mod_CONFIGURATION.varConfig_LISTA_ARTIKALA_FILTER.v_UKLJUCENO
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_dod_filtrirani_artikli"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI)(Sub(f)
                                                                                      f.UltraButton_Ukljuci_Iskljuci.PerformClick()
                                                                                      f.UltraButton_Pocetna_sifra.PerformClick()
                                                                                      f.Close()
                                                                                  End Sub),
                 Keypad("100"))

        ' Ten settings objects are cleared and rebuilt from their files in the same order. Each
        ' assertion that follows therefore checks a value the start would load.
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_NIVO_CIJENA_OPIS = Nothing
                 mod_CONFIGURATION.varConfig_NIVO_CIJENA_POSTAVKE = Nothing
                 mod_CONFIGURATION.varConfig_TOUCH_GRUPE_ARTIKLI = Nothing
                 mod_CONFIGURATION.varConfig_TABLES = Nothing
                 mod_CONFIGURATION.varConfig_AUTOPOREZ = Nothing
                 mod_CONFIGURATION.varConfig_KASA_INFO = Nothing
                 mod_CONFIGURATION.varConfig_SKIN = Nothing
                 mod_CONFIGURATION.varConfig_NARUDZBA_PREDEFINIRANE_PORUKE = Nothing
                 mod_CONFIGURATION.varConfig_CUSTOM_OPTIONS = Nothing
                 mod_CONFIGURATION.varConfig_LISTA_ARTIKALA_FILTER = Nothing
                 mod_CONFIGURATION.Init_Config_NIVO_CIJENA_OPIS()
                 mod_CONFIGURATION.Init_Config_NIVO_CIJENA_POSTAVKE()
                 mod_CONFIGURATION.Init_Config_TOUCH_GRUPE_ARTIKLI()
                 mod_CONFIGURATION.Init_Config_TABLE()
                 mod_CONFIGURATION.Init_Config_AUTOPOREZ()
                 mod_CONFIGURATION.Init_Config_KASA_INFO()
                 mod_CONFIGURATION.Init_Config_SKIN()
                 mod_CONFIGURATION.Init_Config_NARUDZBA_PREDEFINIRANE_PORUKE()
                 mod_CONFIGURATION.Init_Config_CUSTOM_OPTIONS()
                 mod_CONFIGURATION.Init_Config_LISTA_ARTIKALA_FILTER()
             End Sub)
        Assert.Equal("Happy hour", mod_CONFIGURATION.varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_1_Description)
        Assert.Equal(15, mod_CONFIGURATION.varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_REPREZENTACIJA_POPUST_POSTOTAK)
        Assert.Equal(14, mod_CONFIGURATION.varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_GRUPE_FONT_SIZE)
        Assert.Equal(90, mod_CONFIGURATION.varConfig_TABLES.var_CONFIG_Stolovi_Dimenzija_KOCKA)
        Assert.Equal(2, CInt(mod_CONFIGURATION.varConfig_AUTOPOREZ.Insert_Artikal_HRANA_PDV))
        Assert.Equal(2, mod_CONFIGURATION.varConfig_KASA_INFO.Kasa_ID)
        Assert.Equal("KASA 2", mod_CONFIGURATION.varConfig_KASA_INFO.Kasa_Name)
        Assert.Equal(4, mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_SkinIndex)
        Assert.Equal(mod_skin_colors_GetSkin_Forms(4).Form_BackColor, mod_STARTUP.ObjSkin_FORMS.Form_BackColor)
        Assert.Contains("Bez leda", mod_CONFIGURATION.varConfig_NARUDZBA_PREDEFINIRANE_PORUKE.Var_DataTable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Nar_Poruka"))))
        Assert.Equal(2, mod_CONFIGURATION.varConfig_CUSTOM_OPTIONS.CustomOption_1_Enum)
        Assert.Equal(Not filter, mod_CONFIGURATION.varConfig_LISTA_ARTIKALA_FILTER.v_UKLJUCENO)
        Assert.Equal(100, mod_CONFIGURATION.varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_POCETNA)
        ' The register identified is the one the start log asks for.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dod_izvj_pokretanje_programa"),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_POKRETANJE_PROGRAMA)(Sub(f) f.Close()))
        ' Last takes the most recent start-log query, the one the job above made, not an older one
        ' from an earlier job.
        Assert.Contains("@sp_ks_id_fk=2", P.Log().Last(Function(l) l.StartsWith("EXEC Management_Get_START_LOG")))
    End Sub

    ' Servis > Podešavanja > Dodatno > Radno vrijeme: a period ending before it starts is refused with the program's
    ' message and not saved; 9 to 17 is saved and read by the start, and the working-hours check follows it.
    <Fact>
    Public Sub Working_hours_checked_and_saved()
        ' End 9 before start 17 must be refused with exactly one message and no file written. The
        ' working-hours file must therefore not exist yet, and the other working-hours test
        ' deletes it in its Finally block.
        EditWorkingHours("17", "9")
        Assert.Equal({str_Podes_RadnoVrijeme_Msgbox_ERROR_WRONG_HOURS}, P.Messages)
        Assert.False(File.Exists(P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_RadnoVrijeme))
        ' 9 to 17 is valid, so this job shows no message at all.
        EditWorkingHours("9", "17")
        Assert.Empty(P.Messages)
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_RADNO_VRIJEME = Nothing
                 mod_CONFIGURATION.Init_Config_RADNO_VRIJEME()
             End Sub)
        Dim hours = mod_CONFIGURATION.varConfig_RADNO_VRIJEME
        Assert.True(hours.Is_Used)
        Assert.Equal(9, hours.Period_1_Hours_START)
        Assert.Equal(17, hours.Period_1_Hours_END)
        ' The check returns an empty text only inside the period. Example: at 16:59, Hour is 16
        ' and the check must be empty. At 17:00, Hour is 17 and it must report an error.
        Assert.Equal(Now.Hour >= 9 AndAlso Now.Hour < 17, mod_public_Check_RadnoVrijeme_Errors() = "")
    End Sub

    ' Servis > Podešavanja > Dodatno > Radno vrijeme: Izmjena, active, the first period typed box by box (the focus moving
    ' on validates each box, as the user's Tab does), OK.
    Private Sub EditWorkingHours(start As String, [end] As String)
        ' Steps on the Radno vrijeme form: Izmjena unlocks it, DA makes the hours active, and the
        ' first period is typed. Focus moves on after each box is filled, so that box's validation
        ' runs on its final text before OK. Cancel then closes the form.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_dod_radno_vrijeme"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_RADNO_VRIJEME)(Sub(f)
                                                                               f.UltraButton_Izmjena.PerformClick()
                                                                               f.btn_active_DA.PerformClick()
                                                                               f.txt_period_1_start.Text = start
                                                                               f.txt_period_1_end.Focus()
                                                                               f.txt_period_1_end.Text = [end]
                                                                               f.txt_period_2_start.Focus()
                                                                               f.UltraButton_OK.PerformClick()
                                                                               f.UltraButton_Cancel.PerformClick()
                                                                           End Sub))
    End Sub

    ' Radno vrijeme: an hour above 24 typed into a period box is taken as 24, as on the keypad, so 20 to 25 is saved
    ' as 20 to 24 (not refused as 20 to 0).
    <Fact>
    Public Sub Working_hours_above_24_typed_become_24()
        ' The file is deleted in the Finally block and the setting reloaded. The other
        ' working-hours test, which needs the file absent, can then run after this one.
        Dim file = P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_RadnoVrijeme
        Try
            ' 25 typed as the end must become 24 when its box is validated. The saved period is
            ' then 20 to 24, which is valid, so no message appears.
            EditWorkingHours("20", "25")
            Assert.Empty(P.Messages)
            Dim saved = CType(mod_FILESYSTEM.modFile_GetObject_Deserialized(file), cls_settings_radno_vrijeme)
            Assert.Equal(20, saved.Period_1_Hours_START)
            Assert.Equal(24, saved.Period_1_Hours_END)
        Finally
            P.Do(Sub(m)
                     If IO.File.Exists(file) Then IO.File.Delete(file)
                     mod_CONFIGURATION.varConfig_RADNO_VRIJEME = Nothing
                     mod_CONFIGURATION.Init_Config_RADNO_VRIJEME()
                 End Sub)
        End Try
    End Sub

    ' Servis > Informacije: the licences show this machine's hardware ID and the unregistered state (the check still
    ' refuses), about shows the version, the terms ask before closing, the calculator computes, the calendar shows
    ' today; Administratori: one added with its password is saved through its procedure and listed.
    <Fact>
    Public Sub Info_tools_and_a_new_administrator()
        ' Captured by the steps below and checked after all five info jobs have run.
        Dim hw = "", status = "", version = "", workType = "", result As Decimal, today As Date
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_info_licenca_main"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_LICENCA_Main)(Sub(f)
                                                                             ' The main licence form's hardware ID must equal
                                                                             ' mod_LICENCE.HW_ID_Short. The status must be
                                                                             ' str_NEAKTIVNO, because Licensed only changes the
                                                                             ' program type.
                                                                             hw = f.lbl_main_hardware_ID.Text
                                                                             status = f.lbl_program_status.Text
                                                                             f.Close()
                                                                         End Sub))
        ' The work licence is only opened and closed. No value from it is checked.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_info_licenca_work"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_LICENCA_Work)(Sub(f) f.Close()))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_info_O_Programu"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_O_PROGRAMU)(Sub(f)
                                                                           version = f.lab_prog_version.Text
                                                                           f.Close()
                                                                       End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_info_EULA"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_UVJETI_KORISTENJA)(Sub(f)
                                                                                  ' The terms scroll to their end before the form lets itself be closed.
                                                                                  Dim until = Now.AddSeconds(20)
                                                                                  ' DoEvents lets waiting messages run while this
                                                                                  ' lambda holds the thread, and for a Forms timer
                                                                                  ' that includes its ticks. Without it the scroll
                                                                                  ' could not advance. The 20-second limit stops the
                                                                                  ' wait either way.
                                                                                  While f.Timer_Scrool.Enabled AndAlso Now < until
                                                                                      System.Windows.Forms.Application.DoEvents()
                                                                                      Threading.Thread.Sleep(20)
                                                                                  End While
                                                                                  f.Close()
                                                                              End Sub))
        ' Closing the terms asks first, and that question must be the job's only message.
        Assert.Equal({mod_LANGUAGE_NEW.str_FrmWarning_msgBox_Exit_ASK}, P.Messages)
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_info_Kalkulator"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_KALKULATOR)(Sub(f)
                                                                           ' Keys pushed one by one as a user would press them:
                                                                           ' 7, times, 6, equals. The display then holds 42.
                                                                           For Each key In {"7", "*", "6", "="}
                                                                               f.UltraCalculator1.PushButton(key)
                                                                           Next
                                                                           result = f.UltraCalculator1.Value
                                                                           f.UltraButton_Cancel.PerformClick()
                                                                       End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_info_Kalendar"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_KALENDAR)(Sub(f)
                                                                         ' The calendar's selection must be today's date when
                                                                         ' it opens.
                                                                         today = f.MonthCalendar1.SelectionStart
                                                                         f.UltraButton_Cancel.PerformClick()
                                                                     End Sub))
        Assert.False(String.IsNullOrEmpty(hw))
        Assert.Equal(mod_LICENCE.HW_ID_Short, hw)
        Assert.Equal(str_NEAKTIVNO, status)
        Assert.False(mod_LICENCE.mod_lic_Is_licence_OK(mod_CONFIGURATION.varConfig_LICENCE_MAIN))
        Assert.Equal(varConfig_Version_PROGRAM.Get_Version_String(), version)
        Assert.NotEmpty(version)
        Assert.Equal(42D, result)
        Assert.Equal(Today, today.Date)

        ' Sentinels of -1 for the admin row counts before and after the new entry.
        Dim before = -1, after = -1
        RunJob(Sub(a) a.btn_ser_administrators.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_ADMIN_List)(Sub(f)
                                                                           ' The list must start with one administrator. UPIS
                                                                           ' opens the item form, which the next step fills and
                                                                           ' confirms. The count is read again after that
                                                                           ' dialog returns, so the list must already show 2.
                                                                           before = ZalnoNorProgram.Grid(f).Rows.Count
                                                                           f.UltraButton_UPIS.PerformClick()
                                                                           after = ZalnoNorProgram.Grid(f).Rows.Count
                                                                           f.UltraButton_Cancel.PerformClick()
                                                                       End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_ADMIN_Item)(Sub(f)
                                                                           f.txt_name.Text = "Šef smjene"
                                                                           f.txt_password.Text = "5678"
                                                                           f.txt_password_repeat.Text = "5678"
                                                                           f.UltraButton_OK.PerformClick()
                                                                       End Sub))
        Assert.Equal(1, before)
        Assert.Equal(2, after)
        ' Single: the whole class's log may hold only this one administrator insert. The name and
        ' password must be passed to the procedure as typed.
        Dim insert = P.Log().Single(Function(l) l.StartsWith("EXEC Servis_Insert_ADMINISTRATOR"))
        Assert.Contains("@adm_name=Šef smjene", insert)
        Assert.Contains("@adm_password=5678", insert)
    End Sub

    ' Servis > Baza podataka: reindex runs its procedure; the .bak backup sends BACKUP DATABASE into the backup folder (the
    ' stand-in writes the file) and the gzip backup gzips such a file beside it and removes the .bak; the format chosen is
    ' saved; the CSV backup reads each table of the list and zips their CSV text into Backup_CSV\<year>; the SQL service's
    ' manual start is saved.
    <Fact>
    Public Sub Database_tools_reindex_bak_gzip_and_csv_backups()
        ' No steps are given. The job shows its question and then its confirmation, and both must
        ' appear in that order.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_reindex"))
        Assert.Equal({str_UC_Admin_MsgBox_askDBase_Reindex, str_UC_Admin_MsgBox_Base_Reindex_OK}, P.Messages)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC System_DATABASE_REINDEX"))

        Dim db = "BluePOS_" & Now.Year
        ' The BAK and GZIP buttons each take one backup, so two BACKUP DATABASE lines and two done
        ' messages are expected. Change_Format opens the two-option question, and answering No
        ' must leave GZIP saved as the output format.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_backup_mdf"),
                 ZalnoNorProgram.OnForm(Of frm_Dbase_BACKUP_BAK_SETTINGS)(Sub(f)
                                                                             f.UltraButton_IzradiKopiju_BAK.PerformClick()
                                                                             f.UltraButton_IzradiKopiju_GZIP.PerformClick()
                                                                             f.UltraButton_Change_Format.PerformClick()
                                                                             f.UltraButton_Cancel.PerformClick()
                                                                         End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Input_TWO_OPTIONS)(Sub(f) f.DialogResult = DialogResult.No))
        Assert.Equal(2, P.Messages.Where(Function(m) m = str_Frm_BAKbackup_MsgBox_BackupDone_OK).Count())
        Dim backups = P.Log().Where(Function(l) l.StartsWith("BACKUP DATABASE [" & db & "] TO DISK")).ToList()
        Assert.Equal(2, backups.Count)
        ' Only one .bak remains, even though two backups were taken, because the gzip backup
        ' removes the .bak it compresses.
        Dim bak = Directory.GetFiles(Path.Combine(P.Dir, "backup", "BluePOS_Backup"))
        Assert.Single(bak)
        ' The name must be the database name, an 8-digit group, a 6-digit group, and then .bak at
        ' the end.
        Assert.Matches(db & "_\d{8}_\d{6}\.bak$", bak(0))
        ' The SQL side writes the backup file with text naming the database, so finding the name
        ' proves the file came from this BACKUP.
        Assert.Contains(db, File.ReadAllText(bak(0)))
        Dim gz = Directory.GetFiles(Path.Combine(P.Dir, "backup", "BluePOS_GZIP"))
        Assert.Single(gz)
        ' GZipStream decompresses the archive. The text inside must again name the database, which
        ' shows the gzip holds the same backup.
        Using reader As New StreamReader(New IO.Compression.GZipStream(File.OpenRead(gz(0)), IO.Compression.CompressionMode.Decompress))
            Assert.Contains(db, reader.ReadToEnd())
        End Using
        Assert.Empty(Directory.GetFiles(Path.Combine(P.Dir, "backup", "BluePOS_temp")))
        Assert.Equal(Enum_DB_Backup_Format.GZIP, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_MDF_Backup), cls_settings_backup_bak).OutputFormat)

        ' The CSV backup reads each table in its list. The RACUNI_STAVKE select is one of them.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_backup_csv"),
                 ZalnoNorProgram.OnForm(Of frm_Dbase_BACKUP_CSV_SETTINGS)(Sub(f)
                                                                             f.UltraButton_IzradiKopiju_CSV.PerformClick()
                                                                             f.UltraButton_Cancel.PerformClick()
                                                                         End Sub))
        Assert.Contains(str_Frm_CSVbackup_MsgBox_BackupDone_OK, P.Messages)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("SELECT * FROM RACUNI_STAVKE"))
        ' Single: exactly one zip in this year's folder. The separator test deletes the zip it
        ' makes, so this holds whatever order the two tests run in.
        Dim zip = Directory.GetFiles(Path.Combine(P.Dir, "Backup_CSV", CStr(Now.Year)), "*.zip").Single()
        Dim csv As String
        ' The archive must hold one entry, which is decoded as UTF-16 (Encoding.Unicode).
        Using archive = Ionic.Zip.ZipFile.Read(zip), text As New MemoryStream()
            archive.Entries.Single().Extract(text)
            csv = System.Text.Encoding.Unicode.GetString(text.ToArray())
        End Using
        Assert.Contains("TBL#", csv)
        Assert.Contains("Mineralna voda", csv)
        Assert.Contains("Voditelj", csv)
        ' The recipe quantity 0.125 (NORMATIVI, decimal(18,3)) is written with all its decimals, not cut to two.
        Assert.Contains("NOR|1|0.125", csv)

        ' Servis > Baza podataka > SQL servis: its manual start turned over is saved and read by the start (choosing the
        ' service lists Windows services through ServiceController, which Mono does not implement: see README).
        Dim manual = mod_CONFIGURATION.varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START
        ' One click turns the manual start over. The file must hold the flipped value even though
        ' the form was closed with Cancel.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_service"),
               ZalnoNorProgram.OnForm(Of frm_Dbase_SQL_SERVER_SERVICE_Item)(Sub(f)
                                                                               f.UltraButton_Ukljuci_Iskljuci.PerformClick()
                                                                               f.UltraButton_Cancel.PerformClick()
                                                                           End Sub))
        Assert.Equal(Not manual, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_SQL_Server_Service), cls_settings_sql_service).USE_MANUAL_START)
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_SQL_SERVER_SERVICE = Nothing
                 mod_CONFIGURATION.Init_Config_SQL_SERVER_SERVICE()
             End Sub)
        Assert.Equal(Not manual, mod_CONFIGURATION.varConfig_SQL_SERVER_SERVICE.USE_MANUAL_START)
    End Sub

    ' Servis > Baza podataka > CSV backup: an order note holding the separator ("Bez leda | s limunom") stays one field of
    ' its line, and reads back as it was.
    <Fact>
    Public Sub Csv_backup_keeps_a_text_with_the_separator_in_one_field()
        ' The original content of the notes data file is kept so the Finally block can put it back
        ' for every later job.
        Dim notes = Path.Combine(P.Sql.DataFolder, "NARUDZBE_NAPOMENE.txt"), given = File.ReadAllText(notes)
        Dim csv As String
        ' One column header and one row. In that row, "\|" keeps a separator inside the text, so
        ' the SQL side returns a single nvarchar value that contains "|".
        File.WriteAllText(notes, "COLUMNS nn_id_pk:int|nn_text:nvarchar" & vbLf & "ROW 1|Bez leda \| s limunom" & vbLf)
        Try
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_backup_csv"),
                     ZalnoNorProgram.OnForm(Of frm_Dbase_BACKUP_CSV_SETTINGS)(Sub(f)
                                                                                 f.UltraButton_IzradiKopiju_CSV.PerformClick()
                                                                                 f.UltraButton_Cancel.PerformClick()
                                                                             End Sub))
            ' Takes the last zip by name, then deletes it, so the folder is left as the other CSV
            ' test expects.
            Dim zip = Directory.GetFiles(Path.Combine(P.Dir, "Backup_CSV", CStr(Now.Year)), "*.zip").OrderBy(Function(x) x).Last()
            Using archive = Ionic.Zip.ZipFile.Read(zip), text As New MemoryStream()
                archive.Entries.Single().Extract(text)
                csv = System.Text.Encoding.Unicode.GetString(text.ToArray())
            End Using
            File.Delete(zip)
        Finally
            File.WriteAllText(notes, given)
        End Try
        ' Lines are split on CR LF and the NNP line is cut at each "|". With the separator inside
        ' the text encoded, the line splits into the table tag, the ID and the text. Example: a
        ' line of the form NNP|1|encoded text gives 3 fields, which
        ' mod_convert_data_XML_To_DB_Get_TEXT turns back into the original text.
        Dim fields = csv.Split({vbNewLine}, StringSplitOptions.None).Single(Function(l) l.StartsWith("NNP|")).Split("|"c)
        Assert.Equal(3, fields.Length)
        Assert.Equal("Bez leda | s limunom", CStr(mod_convert_data_XML_To_DB_Get_TEXT(fields(2))))
    End Sub

    ' Servis > Uredaji > Barkod skener: the scanner's test with the weighted code type 1 reads 281234 0 01 255 as the
    ' article with barcode 281234 (Kroasan) and the quantity 1.255, all three decimals kept.
    <Fact>
    Public Sub Barcode_scanner_test_keeps_the_weighted_quantity_in_grams()
        Dim saved As cls_settings_barcode_skener = Nothing
        ' The scanner settings are captured through P.Do so the Finally block can restore both the
        ' live object and the file in app_directory.
        P.Do(Sub(m) saved = mod_CONFIGURATION.varConfig_BARCODE_SCANNER)
        Try
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_uredaji_barcode"),
                     ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtUre_BARKOD_SKENER)(Sub(f)
                                                                                        ' The scanner form takes its code type from this
                                                                                        ' label's text, so setting the label selects
                                                                                        ' weighted type 1 without opening its picker.
                                                                                        f.lbl_barcode_type.Text = mod_LANGUAGE_NEW.str_BARCODE_TYPE_KOLICINA_1
                                                                                        f.UltraButton_Test.PerformClick()
                                                                                        f.UltraButton_Cancel.PerformClick()
                                                                                    End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Input_TEXT)(Sub(f)
                                                                  f.txt_value.Text = "281234001255"
                                                                  f.btn_OK.PerformClick()
                                                              End Sub))
            ' Three decimals are kept in the expected text. A format with two decimals would
            ' produce a different text and the message check would fail.
            Dim quantity = str_PT_KOLICINA & " " & (1.255).ToString("####,##0.000")
            Assert.Contains(P.Messages, Function(m) m.Contains("Kroasan") AndAlso m.Contains(quantity))
        Finally
            P.Do(Sub(m)
                     mod_CONFIGURATION.varConfig_BARCODE_SCANNER = saved
                     mod_FILESYSTEM.modFile_SaveObject_Serialized(saved, mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_barcode_scanner)
                 End Sub)
        End Try
    End Sub

    ' The .bak backup keeps this database's newest two backups in the backup folder: the backups of another database
    ' whose name holds this one's stay there.
    <Fact>
    Public Sub Bak_backup_leaves_another_databases_backups()
        ' The folder is created if it does not exist, and the files already in it are listed so
        ' the Finally block deletes only what this test adds.
        Dim folder = Path.Combine(P.Dir, "backup", "BluePOS_Backup")
        Directory.CreateDirectory(folder)
        Dim kept = Directory.GetFiles(folder)
        ' Each name contains "BluePOS_<year>" but belongs to another database. A cleanup that
        ' matched on that text would count these as this database's backups and delete the older
        ' ones.
        Dim others = {"20250101_100000", "20250102_100000", "20250103_100000"}.Select(Function(t) Path.Combine(folder, "Kafic_BluePOS_" & Now.Year & "_" & t & ".bak")).ToList()
        others.ForEach(Sub(f) File.WriteAllText(f, "Kafic"))
        Try
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_backup_mdf"),
                   ZalnoNorProgram.OnForm(Of frm_Dbase_BACKUP_BAK_SETTINGS)(Sub(f)
                                                                               f.UltraButton_IzradiKopiju_BAK.PerformClick()
                                                                               f.UltraButton_Cancel.PerformClick()
                                                                           End Sub))
            Assert.Contains(str_Frm_BAKbackup_MsgBox_BackupDone_OK, P.Messages)
            ' All three files must still exist after the new backup, whatever the tool does with
            ' this database's own older backups.
            Assert.All(others, Sub(f) Assert.True(File.Exists(f), f))
        Finally
            ' Except(kept) removes the three other files and the new .bak. Files from earlier
            ' tests stay in place.
            For Each f In Directory.GetFiles(folder).Except(kept)
                File.Delete(f)
            Next
        End Try
    End Sub

    ' Servis > Vanjski sustavi: the Blue POS XML export of the active articles saved to the file chosen; the list of
    ' other ZalnoNor databases gets one (saved on closing, read by the start) and its connection test reaches the
    ' stand-in; an accountant's report setting changed is saved and read by the start.
    <Fact>
    Public Sub Exports_xml_database_list_and_accountant_settings()
        ' The export goes to P.Dir\izvoz, so the SaveAs step can answer the file dialog with this
        ' path.
        Dim xml = Path.Combine(P.Dir, "izvoz", "artikli.xml")
        Directory.CreateDirectory(Path.GetDirectoryName(xml))
        Dim shownXml = ""
        ' An article named with an ampersand is exported as well-formed XML that gives the name back.
        Dim answer = Path.Combine(P.Sql.DataFolder, "Osnovno_Get_ARTIKLI.txt")
        Dim before = File.ReadAllText(answer)
        Try
            ' The answer file is rewritten so Osnovno_Get_ARTIKLI returns an article with "&" in
            ' its name. The Finally block restores it, because other tests expect Kroasan as it
            ' was.
            File.WriteAllText(answer, before.Replace("|Kroasan|", "|Kroasan & kava|"))
            ' The main export form's button opens the XML form. There the text shown is read and
            ' saving opens the file dialog, which the SaveAs step answers.
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_blue_pos_export"),
                     ZalnoNorProgram.OnForm(Of frm_Service_Ext_BluePOS_MAIN)(Sub(f)
                                                                                f.UltraButton_Export_XML_Artikli.PerformClick()
                                                                                f.UltraButton_Cancel.PerformClick()
                                                                            End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Service_Ext_BluePOS_EXPORT_XML_ARTIKLI)(Sub(f)
                                                                                              shownXml = f.txt_xml.Text
                                                                                              f.UltraButton_save_XML.PerformClick()
                                                                                              f.UltraButton_Cancel.PerformClick()
                                                                                          End Sub),
                     ZalnoNorProgram.SaveAs(xml))
        Finally
            File.WriteAllText(answer, before)
        End Try
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Osnovno_Get_ARTIKLI"))
        Assert.True(File.Exists(xml), "xml: " & String.Join(" | ", P.Messages))
        ' Read as code page 1250. The file must equal, character for character, the text the form
        ' showed.
        Dim written = File.ReadAllText(xml, System.Text.Encoding.GetEncoding(1250))
        Assert.Equal(shownXml, written)
        ' XDocument.Parse throws on malformed XML, for example a bare "&". The NAZIV element must
        ' give "Kroasan & kava" back.
        Assert.NotEmpty(System.Xml.Linq.XDocument.Parse(written).Descendants())
        Dim names = System.Xml.Linq.XDocument.Parse(written).Descendants(mod_EXTERNAL.str_XML_tag_NAZIV).Select(Function(e) e.Value)
        Assert.Contains("Kroasan & kava", names)

        ' Upis opens the item form, which the next step fills with the server name and this year's
        ' database. The new row is taken as the last one and tested. Cancel then closes the list,
        ' which saves it.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_blue_pos_lista_baza"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtSus_BLUEPOS_List)(Sub(f)
                                                                                   f.UltraButton_Upis.PerformClick()
                                                                                   Dim g = ZalnoNorProgram.Grid(f)
                                                                                   g.ActiveRow = g.Rows(g.Rows.Count - 1)
                                                                                   f.UltraButton_Test.PerformClick()
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtSus_ZALNONOR_Item)(Sub(f)
                                                                                    f.txt_name.Text = "Podružnica"
                                                                                    f.txt_db_adresa.Text = P.Sql.ServerName
                                                                                    f.txt_db_name.Text = "BluePOS_" & Now.Year
                                                                                    f.txt_db_user.Text = "sa"
                                                                                    f.txt_db_pswd.Text = "x"
                                                                                    f.txt_index.Text = "1"
                                                                                    f.UltraButton_OK.PerformClick()
                                                                                End Sub))
        ' Copied before P.Do, so the assertion sees exactly the messages of the list job: the
        ' question before the test and the OK after it.
        Dim listMessages = P.Messages.ToList()
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_EXTERNAL_BLUEPOS = Nothing
                 mod_CONFIGURATION.Init_Config_EXTERNAL_BLUEPOS()
             End Sub)
        Assert.Equal({str_Ser_ExtDBlist_Msgbox_AskTest, str_Ser_ExtDBlist_Msgbox_OK}, listMessages)
        ' Single: this class adds only one external database, so the reloaded table must hold just
        ' that row.
        Dim db = mod_CONFIGURATION.varConfig_EXTERNAL_BLUEPOS.var_DataTable.Rows.Cast(Of DataRow).Single()
        Assert.Equal("Podružnica", db("ext_name"))
        Assert.Equal(P.Sql.ServerName, db("ext_db_host"))

        ' Row 34000 of the accountant reports is flipped through the YesNo step, then checked in
        ' its file and after the reload.
        Dim fin = mod_CONFIGURATION.varConfig_IZVJESCA_KNJIGOVODJA.UseReport_IZVJ_FIN_OSNOVNO
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_knjigovodstvo_izvjestaji"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_MAIN)(Sub(f)
                                                                                            Dim g = ZalnoNorProgram.Grid(f)
                                                                                            g.ActiveRow = Row(g, 34000)
                                                                                            f.UltraButton_Izmjeni_Postavku.PerformClick()
                                                                                            f.Close()
                                                                                        End Sub),
                 YesNo(Not fin))
        Assert.Equal(Not fin, CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_IzvjescaKnjigovodja), cls_settings_ext_sust_knjig_izvjestaji).UseReport_IZVJ_FIN_OSNOVNO)
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_IZVJESCA_KNJIGOVODJA = Nothing
                 mod_CONFIGURATION.Init_Config_IZVJESCA_KNJIGOVODJA()
             End Sub)
        Assert.Equal(Not fin, mod_CONFIGURATION.varConfig_IZVJESCA_KNJIGOVODJA.UseReport_IZVJ_FIN_OSNOVNO)
    End Sub

    ' Servis > Vanjski sustavi > Blue POS: the Talravel goods receipts CSV saved over an existing file (overwrite
    ' confirmed) replaces the file; the old content is not kept in it.
    <Fact>
    Public Sub Talravel_csv_saved_over_an_existing_file_replaces_it()
        Dim csv = Path.Combine(P.Dir, "izvoz", "primke.csv")
        Directory.CreateDirectory(Path.GetDirectoryName(csv))
        ' The file is written beforehand so the export has to save over it. "stari izvoz" must be
        ' gone afterwards.
        File.WriteAllText(csv, "stari izvoz" & vbCrLf)
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_blue_pos_export"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Ext_BluePOS_MAIN)(Sub(f)
                                                                            f.UltraButton_Export_Talravel_PRIMKE.PerformClick()
                                                                            f.UltraButton_Cancel.PerformClick()
                                                                        End Sub),
                 ZalnoNorProgram.Period(New Date(2026, 3, 1), New Date(2026, 3, 31)),
                 ZalnoNorProgram.SaveAs(csv),
                 Function(f)
                     If f IsNot Nothing Then f.DialogResult = DialogResult.Yes
                     Return GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm")
                 End Function)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_PRIMKE_LIST"))
        Assert.DoesNotContain("stari izvoz", File.ReadAllText(csv))
    End Sub

    ' Servis > Automatski zadaci > Sistemski popust: a discount on the whole bill (its percentage on the keypad) is saved,
    ' read by the start and described when the task opens again; switched off again. Zamjena sirovine: two raw
    ' materials chosen, the old one's stock documents shown (12 kg received) and moved to the new one by its procedure.
    <Fact>
    Public Sub Auto_tasks_system_discount_and_raw_material_replacement()
        ' The whole-bill button opens the keypad, which is answered with 10. The file must then
        ' hold the whole-bill type and 10 percent.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_auto_zadaci_sys_popust"),
                 ZalnoNorProgram.OnForm(Of frm_Service_AutoZadaci_SISTEMSKI_POPUST)(Sub(f) f.btn_POPUST_NA_CIJELI_RACUN.PerformClick()),
                 Keypad("10"))
        Dim discount = CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Discount), cls_settings_popust)
        Assert.Equal(Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN, discount.EnumPopustType)
        Assert.Equal(10.0, discount.PopustPostotak)
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_DISCOUNT = Nothing
                 mod_CONFIGURATION.Init_Config_DISCOUNT()
             End Sub)
        Assert.Equal(10.0, mod_CONFIGURATION.varConfig_DISCOUNT.PopustPostotak)
        Dim described = ""
        ' Reopened, the task describes the saved discount. The cancel button then switches it off,
        ' which the live object must show at once.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_auto_zadaci_sys_popust"),
                 ZalnoNorProgram.OnForm(Of frm_Service_AutoZadaci_SISTEMSKI_POPUST)(Sub(f)
                                                                                       described = f.lbl_description.Text
                                                                                       f.btn_PONISTI_POPUST.PerformClick()
                                                                                   End Sub))
        ' The description is the whole-bill label followed by the percentage with two decimals in
        ' brackets. Example: 10 becomes " (10.00%)" where the culture uses a decimal point.
        Assert.Equal(str_UC_Konobar_LblStat_Popust_EntireBill & " (" & (10.0).ToString("####,##0.00") & "%)", described)
        Assert.Equal(Enum_SISTEMSKI_POPUST_TYPE.ISKLJUCENO, mod_CONFIGURATION.varConfig_DISCOUNT.EnumPopustType)

        ' Chooses a raw material by its si_id_pk, not by its position, in the medium list the
        ' query form opens.
        Dim pickRaw = Function(id As Integer) ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                                                                       Dim g = ZalnoNorProgram.Grid(f)
                                                                                                       g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("si_id_pk").Value) = id)
                                                                                                       f.sel_Row = g.ActiveRow
                                                                                                       f.DialogResult = DialogResult.OK
                                                                                                   End Sub)
        Dim received = ""
        ' The current-material button opens a list answered with 7, then the new-material button
        ' opens one answered with 8. OK opens the main form, where the received amount is read
        ' before its OK runs the replacement.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_auto_zadaci_zamjena_sirovine"),
                 ZalnoNorProgram.OnForm(Of frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Query)(Sub(f)
                                                                                             f.btn_cur_sirovina_select.PerformClick()
                                                                                             f.btn_new_sirovina_select.PerformClick()
                                                                                             f.UltraButton_OK.PerformClick()
                                                                                         End Sub),
                 pickRaw(7), pickRaw(8),
                 ZalnoNorProgram.OnForm(Of frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Main)(Sub(f)
                                                                                            received = f.lbl_kolicina_primke.Text
                                                                                            f.UltraButton_OK.PerformClick()
                                                                                        End Sub))
        ' Formatted with three decimals like the label, so 12 received is compared as "12.000"
        ' where the culture uses a decimal point.
        Assert.Equal((12.0).ToString("###,##0.000"), received)
        Assert.Contains(str_frm_ZamjenaSirovina_msgInfo_ZamjenaDoneOK, P.Messages)
        ' Single: one replacement call, which must carry 7 as the old material and 8 as the new
        ' one.
        Dim replace = P.Log().Single(Function(l) l.StartsWith("EXEC Skladiste_Set_ZAMJENA_SIROVINE_SKLAD_DOKUMENTI"))
        Assert.Contains("@sirovina_id_old=7", replace)
        Assert.Contains("@sirovina_id_new=8", replace)
    End Sub

    ' Servis > Poslovna godina: the server's year databases listed; last year's chosen, the program works on it (its
    ' settings, its database object, the year shown), and back on this year's.
    <Fact>
    Public Sub Business_year_switch()
        Dim years As New List(Of Integer)
        ' Opens the business-year list, records every year it offers, picks the row for the year
        ' asked, and confirms with OK.
        Dim choose = Sub(year As Integer) RunJob(Sub(a) a.btn_ser_poslovna_godina.PerformClick(),
                                                   ZalnoNorProgram.OnForm(Of frm_Dbase_DATABASE_List)(Sub(f)
                                                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                                                         years = g.Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("DbaseYear").Value)).ToList()
                                                                                                         g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("DbaseYear").Value) = year)
                                                                                                         f.UltraButton_OK.PerformClick()
                                                                                                     End Sub))
        Dim shownYear = ""
        choose(Now.Year - 1)
        P.Do(Sub(m) shownYear = m.UC_Admin.lbl_BUSS_year.Text)
        ' The years come from the server's database list, and Prepare appended last year's. So
        ' exactly last year and this year are offered.
        Assert.Equal({Now.Year - 1, Now.Year}, years.OrderBy(Function(y) y).ToArray())
        ' Name, business year, connection string and the label on the admin control must all
        ' follow the chosen year.
        Assert.Equal("BluePOS_" & (Now.Year - 1), mod_CONFIGURATION.var_Config_DBASE.DBase_DBASE_NAME)
        Assert.Equal(Now.Year - 1, mod_CONFIGURATION.var_Config_DBASE.CurrentBussinessYear)
        Assert.Contains("BluePOS_" & (Now.Year - 1), mod_CONFIGURATION.var_Config_DBASE.v_CONNECTION_STRING)
        Assert.Equal(CStr(Now.Year - 1), shownYear)
        ' The switch back to this year is needed because other tests in the class, which may run
        ' after this one, work on this year's database.
        choose(Now.Year)
        Assert.Equal("BluePOS_" & Now.Year, mod_CONFIGURATION.var_Config_DBASE.DBase_DBASE_NAME)
    End Sub

    ' Servis > Vanjski sustavi > Belnerio: the financial report without cigarettes of a period read from its procedure
    ' (the cigarette group of the settings sent), shown, and saved as PDF to the file chosen.
    <Fact>
    Public Sub Belnerio_report_to_pdf()
        Dim pdf = Path.Combine(P.Dir, "izvoz", "belnerio.pdf")
        Directory.CreateDirectory(Path.GetDirectoryName(pdf))
        Dim total = ""
        ' The button opens the period form, then the report form. There the total is read and PDF
        ' printing opens the file dialog, which the SaveAs step answers.
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_sustavi_belnerio"),
               ZalnoNorProgram.OnForm(Of Frm_Custom_Belnerio_MAIN)(Sub(f)
                                                                      f.UltraButton_FIN_IZVJ_BEZ_CIGARETA.PerformClick()
                                                                      f.Close()
                                                                  End Sub),
               ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
               ZalnoNorProgram.OnForm(Of Frm_Custom_Belnerio_IZVJESTAJ_FIN_BEZ_CIGARETA)(Sub(f)
                                                                                            total = f.lbl_ukupno.Text
                                                                                            f.UltraButton_Tisak_PDF.PerformClick()
                                                                                            f.Close()
                                                                                        End Sub),
               ZalnoNorProgram.SaveAs(pdf))
        Dim report = P.Log().Single(Function(l) l.StartsWith("EXEC xxx_Custom_BELNERIO_Izvjesca_Get_FIN_PLACANJA_BEZ_CIGARETA"))
        ' The procedure must get the cigarette group ID from
        ' mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID.
        Assert.Contains("@CIGARETE_GRUPA_ID=" & mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID, report)
        ' 192 comes from the rows the data set returns for the report procedure, and is formatted
        ' with two decimals like the label.
        Assert.Equal((192.0).ToString("####,##0.00"), total)
        Assert.True(File.Exists(pdf), "pdf: " & String.Join(" | ", P.Messages))
        ' A PDF file begins with "%PDF", so this proves a PDF was written and not some other text.
        Assert.StartsWith("%PDF", File.ReadAllText(pdf))
    End Sub

End Class

''' <summary>The program started on last year's database settings, this year's database not yet on the server (the
''' database scripts beside the exe as the build leaves them); the stock of the old year is not carried over.</summary>
Public Class NewYearProgram
    Inherits ZalnoNorProgram

    ''' <summary>
    ''' The parameterless base constructor, unlike SettingsProgram, which names "data_settings".
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub Prepare(ByVal dir As String)
        Dim lastYear = Now.Year - 1
        ' The database settings name last year's database and last year as the business year. The
        ' start therefore finds itself in a new year without that year's database.
        mod_FILESYSTEM.modFile_SaveObject_Serialized(New cls_settings_dbase(Sql.ServerName, "BluePOS_" & lastYear, "sa", "x", lastYear), dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_DataBaseSettings)
        ' WriteAllText replaces the list rather than appending to it, so last year's database is
        ' the only one the server reports.
        File.WriteAllText(Path.Combine(Sql.DataFolder, "databases.txt"), "BluePOS_" & lastYear & vbLf)
        ' The scripts beside the test binaries are copied over those in dir\db_scripts. GetFiles
        ' throws if the source folder does not exist, and Copy needs the target folder to exist
        ' already.
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db_scripts"), "*.sql")
            File.Copy(f, Path.Combine(dir, "db_scripts", Path.GetFileName(f)), True)
        Next
        ' A Forms timer ticks every 100 ms, but only while a message loop runs. It keeps ticking
        ' until the first visible two-option question appears, answers it with No, and stops.
        Dim noStock As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler noStock.Tick, Sub()
                                     ' ToList copies OpenForms before the loop, because setting
                                     ' DialogResult closes the form and would change the
                                     ' collection while it is being enumerated.
                                     For Each f In System.Windows.Forms.Application.OpenForms.OfType(Of frm_Input_TWO_OPTIONS)().ToList()
                                         If f.Visible Then
                                             f.DialogResult = DialogResult.No
                                             noStock.Stop()
                                         End If
                                     Next
                                 End Sub
        noStock.Start()
    End Sub
End Class

''' <summary>The new business year at the program's start (mod_DATABASE_YEAR_CURRENT): behind the licence, on the SQL
''' Server stand-in.</summary>
Public Class NewBusinessYearTests
    Implements IClassFixture(Of NewYearProgram)

    Private ReadOnly P As NewYearProgram

    Public Sub New(p As NewYearProgram)
        Me.P = p
    End Sub

    ' Started in a new year on last year's database: the question answered, this year's database is made (CREATE
    ' DATABASE, the tables, types, procedures and system data of db_scripts, the copy from last year's), and the program
    ' goes on with it; its settings file names it.
    <Fact>
    Public Sub New_year_database_made_at_the_start()
        Dim db = "BluePOS_" & Now.Year
        Dim log = P.Log()
        ' The start must create this year's database and run the db_scripts, of which the
        ' SYS_VERSION table is one.
        Assert.Contains(log, Function(l) l.StartsWith("CREATE DATABASE [" & db & "]"))
        Assert.Contains(log, Function(l) l.StartsWith("CREATE TABLE SYS_VERSION"))
        ' The server's database list now names this year's database, so the CREATE reached the
        ' server and was not only logged.
        Assert.Contains(db, File.ReadAllLines(Path.Combine(P.Sql.DataFolder, "databases.txt")))
        Assert.Equal(db, mod_CONFIGURATION.var_Config_DBASE.DBase_DBASE_NAME)
        Assert.Equal(Now.Year, mod_CONFIGURATION.var_Config_DBASE.CurrentBussinessYear)
        ' The saved database settings must name the new database, so the next start opens it
        ' straight away.
        Dim saved = CType(mod_FILESYSTEM.modFile_GetObject_Deserialized(P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_DataBaseSettings), cls_settings_dbase)
        Assert.Equal(db, saved.DBase_DBASE_NAME)
        Dim errors = P.Dir & "\" & mod_UPDATE.str_CONFIG_FILE_NAME_Errors
        ' The error log must not exist after the start. If it does, its text goes into the failure
        ' message.
        Assert.False(File.Exists(errors), "program error log: " & If(File.Exists(errors), File.ReadAllText(errors), ""))
    End Sub
End Class
