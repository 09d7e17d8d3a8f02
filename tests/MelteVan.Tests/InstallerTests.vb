Imports System.Windows.Forms
Imports ICSharpCode.SharpZipLib.Zip
Imports Microsoft.Win32
Imports MelteVan

' Runs the installer from its start (mod_startup.main) and answers each window it opens in turn, as a user would.
' The machine registry (Mono's file store) and the desktop are moved to a temporary folder for the whole run.
Public Class InstallerTests

    ''' <summary>
    ''' Runs once before the first test, so every Registry access of the run goes to this temporary
    ''' folder, which Mono reads from MONO_REGISTRY_PATH.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", NewDir("registry"))
    End Sub

    Private Shared Function NewDir(name As String) As String
        ' A GUID in the name gives each call a folder of its own, so tests share no files.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "meltevan_" & name & "_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ' A setup folder with bposdata\ZalnoNor_Data_UGO.zip beside the (pretended) installer, and an empty desktop.
    Private Shared Function NewSetup(ParamArray entries As String()) As String
        Dim root As String = NewDir("setup")
        Directory.CreateDirectory(Path.Combine(root, "Desktop"))
        WriteZip(root, entries)
        ' The installer looks for bposdata under app_directory, so it is pointed at the new setup
        ' folder.
        mod_variables.app_directory = root
        ' The desktop shortcut is written under root, where the tests look for the .lnk file.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.Combine(root, "Desktop"))
        Dim software As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
        ' The registry folder lives for the whole run, so an earlier test's key is removed first.
        ' False means no error is raised when the key is absent.
        software.DeleteSubKeyTree("ZalnoNor_UGO", False)
        Return root
    End Function

    ' Entries are name/text pairs; "ZalnoNor.exe" with text "old" gets a real file whose version is 1.4.2.
    Private Shared Sub WriteZip(root As String, entries As String())
        Directory.CreateDirectory(Path.Combine(root, "bposdata"))
        Using s As New ZipOutputStream(File.Create(Path.Combine(root, "bposdata", "ZalnoNor_Data_UGO.zip")))
            ' Entries come as name/text pairs, stepping by two, so an odd count runs past the end
            ' of the array.
            For i As Integer = 0 To entries.Length - 1 Step 2
                s.PutNextEntry(New ZipEntry(entries(i)))
                Dim data As Byte() = Text.Encoding.UTF8.GetBytes(entries(i + 1))
                ' Every entry whose text is "old" gets the assembly's bytes, not only the exe. In
                ' the update test, readme.txt starts as those bytes and must end as "new".
                If entries(i + 1) = "old" Then data = File.ReadAllBytes(GetType(ZipFile).Assembly.Location)
                s.Write(data, 0, data.Length)
            Next
        End Using
    End Sub

    ' Answers the windows in the order they open; returns the caption of the last one (the result box).
    Private Shared Function Drive(ParamArray steps As Action(Of Form)()) As String
        Dim handled As New List(Of Form)
        Dim caption As String = ""
        Dim t As New Timer With {.Interval = 100}
        Dim clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        AddHandler t.Tick,
            Sub()
                ' The search runs from the most recently opened form down and stops at the first
                ' visible one. Only the top window is ever answered.
                For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                    Dim f As Form = Application.OpenForms(i)
                    If Not f.Visible Then Continue For
                    ' a window that no step answers: close it after 30 s, so that the test fails instead of hanging
                    If clock.Elapsed.TotalSeconds > 30 AndAlso Not TypeOf f Is frm_Install_STARTUP Then caption = "timeout" : f.BeginInvoke(Sub() f.Close()) : Exit For
                    ' If the top window was already answered, or every step is used, this tick
                    ' waits. A step that opens another window is therefore answered on a later
                    ' tick.
                    If handled.Contains(f) OrElse handled.Count >= steps.Length Then Exit For
                    Dim stp As Action(Of Form) = steps(handled.Count)
                    handled.Add(f)
                    If caption <> "timeout" Then caption = f.Text
                    ' BeginInvoke lets the tick return before the step opens a nested modal loop,
                    ' so the timer keeps ticking inside it.
                    f.BeginInvoke(Sub() stp(f))
                    Exit For
                Next
            End Sub
        t.Start()
        ' main blocks until the installer ends; the timer drives its windows meanwhile.
        mod_startup.main()
        t.Stop()
        Return caption
    End Function

    Private Shared Sub Press(f As Form, text As String)
        For Each c As Control In f.Controls
            ' The & mnemonic marker is stripped first, so "&Yes" matches "Yes". Only the form's
            ' direct controls are searched, and no match does nothing.
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then CType(c, Button).PerformClick() : Return
        Next
    End Sub

    Private Shared ReadOnly UGO As Action(Of Form) = Sub(f) CType(f, frm_Install_STARTUP).btn_UGO.PerformClick()
    Private Shared ReadOnly Yes As Action(Of Form) = Sub(f) Press(f, "Yes")
    ''' <summary>
    ''' Wait uses up one step and leaves that window alone until it closes itself.
    ''' </summary>
    Private Shared ReadOnly Wait As Action(Of Form) = Sub(f) Return
    Private Shared ReadOnly OK As Action(Of Form) = Sub(f) Press(f, "OK")

    ' Install into the chosen folder (what the browse button sets), then confirm.
    Private Shared Function Install(root As String) As String
        Return Drive(UGO,
                     Sub(f)
                         Dim info = CType(f, frm_Install_INFO)
                         ' The path is set directly on the install object, as the browse button
                         ' would, so no folder dialog opens.
                         info.CurObj_INSTALACIJA.v_Registry_Program_PATH = Path.Combine(root, "apps", "ZalnoNor_UGO")
                         info.btn_instaliraj.PerformClick()
                     End Sub,
                     Yes, Wait, OK)
    End Function

    <Fact>
    Public Sub Install_unzips_the_package_and_writes_shortcut_and_registry()
        Dim root As String = NewSetup("ZalnoNor.exe", "exe", "cnfg/settings.bps", "s")
        ' "Info" is the caption of the last window answered, the result box.
        Assert.Equal("Info", Install(root))
        Dim target As String = Path.Combine(root, "apps", "ZalnoNor_UGO")
        Assert.Equal("s", File.ReadAllText(Path.Combine(target, "cnfg", "settings.bps")))
        Dim lnk As Byte() = File.ReadAllBytes(Path.Combine(root, "Desktop", "ZalnoNor Ugostiteljstvo.lnk"))
        ' The shortcut bytes are read as code page 1252 so the launcher path can be found as text.
        Assert.Contains(Path.Combine(target, "ZalnoNor_UGO_Launcher.exe"), Text.Encoding.GetEncoding(1252).GetString(lnk))
        Assert.Equal(target, mod_registry_SubKey_Get_Value("ZalnoNor_UGO", "Path"))
    End Sub

    <Fact>
    Public Sub Update_replaces_an_older_version_and_keeps_user_files()
        Dim root As String = NewSetup("ZalnoNor.exe", "old", "readme.txt", "old")
        Install(root)
        Dim target As String = Path.Combine(root, "apps", "ZalnoNor_UGO")
        File.WriteAllText(Path.Combine(target, "user.txt"), "mine")
        ' the newer setup runs from its own folder (the installer keeps the first package open until it exits)
        mod_variables.app_directory = NewDir("setup_new")
        ' user.txt is in neither package, so finding it after the update shows that files outside
        ' the package are kept.
        WriteZip(mod_variables.app_directory, {"readme.txt", "new"})
        Assert.Equal("Info", Drive(UGO, Sub(f) CType(f, frm_Install_INFO).btn_azuriraj.PerformClick(), Yes, Wait, OK))
        Assert.Equal("new", File.ReadAllText(Path.Combine(target, "readme.txt")))
        Assert.Equal("mine", File.ReadAllText(Path.Combine(target, "user.txt")))
    End Sub

    <Fact>
    Public Sub Uninstall_keeps_data_folders_and_removes_shortcut_and_registry_key()
        Dim root As String = NewSetup("ZalnoNor.exe", "exe", "cnfg/settings.bps", "s", "bin/x.dll", "x")
        Install(root)
        Assert.Equal("Info", Drive(UGO, Sub(f) CType(f, frm_Install_INFO).btn_deinstaliraj.PerformClick(), Yes, Wait, OK))
        Dim target As String = Path.Combine(root, "apps", "ZalnoNor_UGO")
        ' Only cnfg is left: the exe and bin are removed and the data folder survives.
        Assert.Equal({Path.Combine(target, "cnfg")}, Directory.GetFileSystemEntries(target))
        Assert.False(File.Exists(Path.Combine(root, "Desktop", "ZalnoNor Ugostiteljstvo.lnk")))
        Assert.False(mod_registry_SubKeyMain_EXISTS("ZalnoNor_UGO"))
    End Sub

    <Fact>
    Public Sub Retail_choice_sets_the_retail_package_program_and_key()
        ' No entries: the zip is empty, because this test only reads the names the retail choice
        ' sets.
        NewSetup()
        Drive(Sub(f) CType(f, frm_Install_STARTUP).btn_MAL.PerformClick(),
              Sub(f) CType(f, frm_Install_INFO).btn_start_izlaz.PerformClick())
        Assert.Equal("ZalnoNor_Data_MAL.zip", str_ZalnoNor_Setup_PACKAGE_NAME)
        Assert.Equal("ElveRen.exe", str_ZalnoNor_Setup_PROGRAM_EXE)
        Assert.Equal("ZalnoNor_MAL", str_RegKey_SOFTWARE_KEY)
    End Sub

    ' Parts are compared as numbers, most significant first.
    <Fact>
    Public Sub Version_comparison_is_numeric_by_part()
        Dim cmp = Function(cur As String, nw As String) mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(New cls_version(cur), New cls_version(nw))
        ' Worked example: 10 > 3 as numbers, so 5.10 is newer than 5.3 and the new version is
        ' lower. Comparing the text would order them the other way.
        Assert.Equal(Enum_DB_Program_Version_Result.DB_NEW_LOWER_THEN_OLD, cmp("5.10.0.", "5.3.0."))
        Assert.Equal(Enum_DB_Program_Version_Result.DB_NEW_BIGGER_THEN_OLD, cmp("4.9.9.", "5.0.0."))
        Assert.Equal(Enum_DB_Program_Version_Result.DB_NEW_EQUAL_OLD, cmp("5.3.0.", "5.3.0."))
    End Sub

End Class
