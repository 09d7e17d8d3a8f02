Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>The program behind the licence for the service jobs: SQL answers from data_service, the
''' Lanrera user and the QR price list password in their settings files; the stand-ins of the outside services
''' started first and their addresses set in the appSettings keys before the program reads any (Mono reads the
''' section once a process).</summary>
Public Class ServiceProgram
    Inherits ZalnoNorProgram
    Implements IDisposable
    Public Shared LanreraData, QrData, UpdateData As String
    Private Shared ReadOnly StandIns As New List(Of StandIn)

    Public Sub New()
        MyBase.New(StartStandIns("data_service"))
    End Sub

    Private Shared Function StartStandIns(folder As String) As String
        LanreraData = CopyData("lanrera")
        QrData = CopyData("qr")
        UpdateData = CopyData("update")
        Dim lanrera As New StandIn("Lanrera.exe", "{port} " & Quote(LanreraData) & " " & Quote(LanreraData & ".log"))
        Dim qr As New StandIn("QrCjenik.exe", "{port} " & Quote(QrData) & " " & Quote(QrData & ".log"))
        Dim web As New StandIn("/usr/bin/python3", "-m http.server {port} --bind 127.0.0.1 --directory " & Quote(UpdateData))
        StandIns.AddRange({lanrera, qr, web})
        SetAppSetting("LANRERA_SERVER_ADDRESS", "127.0.0.1:" & lanrera.Port)
        SetAppSetting("QR_CJENIK_WEB_ADDRESS", "http://127.0.0.1:" & qr.Port)
        SetAppSetting("UPDATE_WEB_ADDRESS", "http://127.0.0.1:" & web.Port)
        Return folder
    End Function

    Protected Overrides Sub Prepare(ByVal dir As String)
        mod_FILESYSTEM.modFile_SaveObject_Serialized(New cls_settings_ext_sust_lanrera With {.v_Korisnicko_Ime = "103", .v_Lozinka = "tajna"}, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ExtSust_Lanrera)
        mod_FILESYSTEM.modFile_SaveObject_Serialized(New cls_settings_ext_sust_cjenik_qr_kod With {.v_Lozinka = "qr-lozinka"}, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ExtSust_QRkod_cjenik)
        ' The database scripts as the build leaves them beside the exe.
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db_scripts"), "*.sql")
            File.Copy(f, Path.Combine(dir, "db_scripts", Path.GetFileName(f)), True)
        Next
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        MyBase.Dispose()
        For Each s In StandIns
            s.Dispose()
        Next
    End Sub

    ''' <summary>A copy of data_service/name, YYYY written as this year and YYYZ as the year before.</summary>
    Private Shared Function CopyData(name As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "zalnonor_" & name & "_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_service", name))
            File.WriteAllText(Path.Combine(dir, Path.GetFileName(f)), File.ReadAllText(f).Replace("YYYY", Now.Year.ToString).Replace("YYYZ", (Now.Year - 1).ToString))
        Next
        Return dir
    End Function

    Private Shared Function Quote(s As String) As String
        Return ChrW(34) & s & ChrW(34)
    End Function
End Class

''' <summary>
''' 003's jobs that call outside services at addresses fixed in the code, each pointed at its stand-in on
''' 127.0.0.1 by its appSettings key (mod_SERVICE_ADDRESS): the Lanrera import from the warehouse (stubs/Lanrera),
''' the QR price list (stubs/QrCjenik) and the program update (files served by Debian's python3 http.server).
''' </summary>
Public Class ServiceJobTests
    Implements IClassFixture(Of ServiceProgram)

    Private ReadOnly P As ServiceProgram

    Public Sub New(p As ServiceProgram)
        Me.P = p
    End Sub

    ' Skladište > Uvoz primki (btn_sklad_uvoz_primki): 004's frm_Lanrera__MAIN with 003's settings (user from
    ' cnfg\bps_ext_lanrera.bps, the POS database, the business year) lists the supplier's invoices from the
    ' Lanrera stand-in and imports this year's one as an external goods receipt; last year's stays out.
    <Fact>
    Public Sub Lanrera_invoices_imported_as_external_receipts()
        Dim data = ServiceProgram.LanreraData
        Dim log = data & ".log"
        Dim rows As Integer
        Dim answer As String = ""
        P.RunJob(Sub(a) a.btn_sklad_uvoz_primki.PerformClick(),
                 ZalnoNorProgram.OnForm(Of LorviLor.frm_Lanrera__MAIN)(Sub(f)
                                                                          f.btn_PARTNER_FAKTURE.PerformClick()
                                                                          f.UltraButton_Cancel.PerformClick()
                                                                      End Sub),
                 ZalnoNorProgram.OnForm(Of LorviLor.frm_Lanrera_PARTNER_FAKTURE)(Sub(f)
                                                                                    rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                    f.UltraButton_POHRANA_U_BLUE_POS.PerformClick()
                                                                                    f.UltraButton_Cancel.PerformClick()
                                                                                End Sub),
                 ZalnoNorProgram.OnForm(Of LorviLor.frm_Lanrera__PUBLIC_messagebox)(Sub(f) f.UltraButton_OK.PerformClick()),
                 ZalnoNorProgram.OnForm(Of LorviLor.frm_Lanrera__PUBLIC_messagebox)(Sub(f)
                                                                                       answer = f.lbl_message.Text
                                                                                       f.UltraButton_OK.PerformClick()
                                                                                   End Sub))
        Assert.Equal(2, rows)
        Assert.Contains("LANRERA#FAKTURE#", File.ReadAllText(log))
        Assert.Contains("103", File.ReadAllText(log))
        Assert.Contains(" 1.", answer)
        Dim insert = P.Log().Single(Function(l) l.StartsWith("EXEC Skladiste_Insert_PRIMKA_EXTERNAL_ALL"))
        Assert.Contains("@pez_broj=R-A-00231", insert)
        Assert.DoesNotContain(P.Log(), Function(l) l.Contains("R-B-01990"))
    End Sub

    ' Servis > Podešavanja > Vanjski sustavi > QR cjenik: the user test answers for a known user (the QR code of
    ' its price list page shown), an inactive and an unknown one; the upload sends the active articles and the
    ' groups of the POS database, which the stand-in stores as received.
    <Fact>
    Public Sub Qr_price_list_user_test_and_upload()
        Dim data = ServiceProgram.QrData
        Dim log = data & ".log"
        Dim id = mod_CONFIGURATION.varConfig_LICENCE_WORK.v_ID
        Dim users = Sub(line As String) File.WriteAllText(Path.Combine(data, "users.txt"), line & vbLf)
        Dim qrShown As Boolean
        Dim culture As Globalization.CultureInfo = Nothing
        P.Do(Sub(m) culture = Threading.Thread.CurrentThread.CurrentCulture)
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_sustavi_qrkod_cjenik"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtSus_CJENIK_QRKOD)(Sub(f)
                                                                                   users(id & "|qr-lozinka|1")
                                                                                   f.UltraButton_Test.PerformClick()
                                                                                   users(id & "|qr-lozinka|0")
                                                                                   f.UltraButton_Test.PerformClick()
                                                                                   users("")
                                                                                   f.UltraButton_Test.PerformClick()
                                                                                   users(id & "|qr-lozinka|1")
                                                                                   f.UltraButton_Azuriraj_Online_Cjenik.PerformClick()
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtSus_CJENIK_QRKOD_Test)(Sub(f)
                                                                                        qrShown = f.picbox_main.Image IsNot Nothing
                                                                                        f.UltraButton_Cancel.PerformClick()
                                                                                    End Sub))
        Assert.True(qrShown)
        Assert.Contains(mod_LANGUAGE.str_Podes_QRKod_Cjenik_MsgBox_USER_INACTIVE, P.Messages)
        Assert.Contains(mod_LANGUAGE.str_Podes_QRKod_Cjenik_MsgBox_USER_NOT_EXISTS, P.Messages)
        Assert.Contains(mod_LANGUAGE.str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_OK, P.Messages)
        Dim stored = Path.Combine(data, id.ToString)
        Assert.Equal({"1|Pića", "2|Hrana & slastice"}, File.ReadAllLines(Path.Combine(stored, "grupe.txt")))
        Assert.Equal({"1|1|Mineralna voda|kom|2|-1|0,5 l|1", "2|2|Kroasan|kom|" & (1.5).ToString(culture) & "|" & (1.2).ToString(culture) & "||2"}, File.ReadAllLines(Path.Combine(stored, "artikli.txt")))
    End Sub

    ' Servis > Info > Ažuriranje: the readme of the available version is read from the update address and shown;
    ' the download of a newer version (as the master server announced it) finds no package there: the program's
    ' own error message, and no package left in the launcher's update folder.
    <Fact>
    Public Sub Update_readme_shown_and_missing_package_reported()
        Dim data = ServiceProgram.UpdateData
        Dim available As String = "", text As String = "", message As String = ""
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_MASTER.v_master_Var_ACTUAL_VERSION = "5.3.2"
                 mod_CONFIGURATION.varConfig_MASTER.v_master_Index_UPDATE = 1
             End Sub)
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_info_azuriranje"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_AZURIRANJE_Main)(Sub(f)
                                                                                available = f.lbl_available_version.Text
                                                                                text = f.txt_new_version.Text
                                                                                f.UltraButton_Preuzimanje.PerformClick()
                                                                                f.UltraButton_Cancel.PerformClick()
                                                                            End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_MESSAGEBOX_TIMER_END)(Sub(f)
                                                                            message = f.lbl_message.Text
                                                                            f.UltraButton_OK.PerformClick()
                                                                        End Sub))
        Assert.Equal("5.3.2", available)
        Assert.Contains("Ispravci zaključka računa", text)
        Assert.StartsWith(mod_LANGUAGE.str_DownloadVersion_MsgBox_Download_Error, message)
        Assert.Contains("404", message)
        Assert.False(File.Exists(Path.Combine(P.Dir, "update", "BluePOS_Web_UGO.zip")))
    End Sub

    ' Servis > Info > Ažuriranje, the download of a newer version that succeeds: the program saves the served package into
    ' the launcher's update folder, says so and ends its process (End). So it runs in a child run of this test dll
    ' (UpdateDownloadChild, discovered there only), pointed at this class's web stand-in serving a made-up package;
    ' the child's program folder holds the package, byte for byte, after the child has ended.
    <Fact>
    Public Sub Update_package_downloaded_and_the_program_ended()
        Dim served = Path.Combine(ServiceProgram.UpdateData, "BluePOS_Web_UGO.zip")
        Using zip = IO.Compression.ZipFile.Open(served, IO.Compression.ZipArchiveMode.Create)
            Using w As New StreamWriter(zip.CreateEntry("ZalnoNor.exe").Open())
                w.Write("made-up program " & Guid.NewGuid().ToString())
            End Using
        End Using
        Dim sent = File.ReadAllBytes(served)
        Dim answer As String, output As String = Nothing
        Try
            answer = ChildRun.Run(GetType(UpdateDownloadChild), "Download", output, mod_SERVICE_ADDRESS.str_UPDATE_SETTING_WEB_ADDRESS, System.Configuration.ConfigurationManager.AppSettings(mod_SERVICE_ADDRESS.str_UPDATE_SETTING_WEB_ADDRESS))
        Finally
            File.Delete(served)
        End Try
        ' The child's program folder, then the message it showed before it ended.
        Dim told = answer.Split({vbLf}, 2, StringSplitOptions.None)
        Assert.Equal(mod_LANGUAGE.str_DownloadVersion_MsgBox_Download_Done, told(1))
        Assert.Equal(sent, File.ReadAllBytes(Path.Combine(told(0), "update", "BluePOS_Web_UGO.zip")))
    End Sub

    ''' <summary>Runs a work-settings tool: its first setting (a yes/no) turned over through frm_Input_DA_NE.</summary>
    Private Sub ToggleFirstSetting(Of T As Form)(tool As String, before As Boolean)
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick(tool),
                 ZalnoNorProgram.OnForm(Of T)(Sub(f)
                                                  Dim g = ZalnoNorProgram.Grid(f)
                                                  g.ActiveRow = g.Rows(0)
                                                  CType(f.Controls.Find("UltraButton_Izmjena", True)(0), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                  f.Close()
                                              End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Input_DA_NE)(Sub(f) f.DialogResult = If(before, DialogResult.No, DialogResult.Yes)))
    End Sub

    ' Servis > Podešavanja rada > Računi, Narudžbe, Konzumacija: the first setting of each turned over is saved to its
    ' cnfg file and is the program's setting from then on.
    <Fact>
    Public Sub Work_settings_of_bills_orders_and_consumption_saved()
        Dim racuni = mod_CONFIGURATION.varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA
        Dim narudzbe = mod_CONFIGURATION.varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO
        Dim konzumacije = mod_CONFIGURATION.varConfig_RAD_KONZUMACIJE.varConfig_ZAKLJUCAK_GLAVNI_BOTUN
        ToggleFirstSetting(Of frm_Service_Pod_Rada_RACUNI)("tool_ser_pod_rada_racuni", racuni)
        ToggleFirstSetting(Of frm_Service_Pod_Rada_NARUDZBE)("tool_ser_pod_rada_narudzbe", narudzbe)
        ToggleFirstSetting(Of frm_Service_Pod_Rada_KONZUMACIJE)("tool_ser_pod_rada_konzumacija", konzumacije)
        Dim saved = Function(file As String) mod_FILESYSTEM.modFile_GetObject_Deserialized(mod_STARTUP.app_directory & "\" & file)
        Assert.Equal(Not racuni, CType(saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Racuni), cls_settings_rad_racuni).varConfig_ODABIR_POPUSTNIH_CIJENA)
        Assert.Equal(Not narudzbe, CType(saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Narudzbe), cls_settings_rad_narudzbe).var_CONFIG_ZAKLJUCAK_RACUNA_AUTO)
        Assert.Equal(Not konzumacije, CType(saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Konzumacije), cls_settings_rad_konzumacije).varConfig_ZAKLJUCAK_GLAVNI_BOTUN)
        Assert.Equal(Not racuni, mod_CONFIGURATION.varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA)
        Assert.Equal(Not narudzbe, mod_CONFIGURATION.varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO)
        Assert.Equal(Not konzumacije, mod_CONFIGURATION.varConfig_RAD_KONZUMACIJE.varConfig_ZAKLJUCAK_GLAVNI_BOTUN)
    End Sub

    ' Servis > Automatski zadaci > Ulaz / izlaz u sustav PDV-a: entering the VAT system gives food (category 2) the 13%
    ' group and every other article, one without a category too, the 25% one (the missing 13% group made); leaving it
    ' gives every article the 0% group (made). mod_SQL_SKRIPTE's batches run on the stand-in's table files.
    <Fact>
    Public Sub Entering_and_leaving_the_VAT_system_rewrites_the_articles()
        Dim vat = Function() File.ReadAllLines(Path.Combine(P.Sql.DataFolder, "ARTIKLI.txt")).Where(Function(l) l.StartsWith("ROW ")).Select(Function(l) l.Split("|"c)(4)).ToArray()
        Dim groups = Function() File.ReadAllLines(Path.Combine(P.Sql.DataFolder, "GRUPE_PDV.txt")).Where(Function(l) l.StartsWith("ROW ")).ToArray()
        Dim afterEntering As String() = Nothing, groupsAfterEntering As String() = Nothing
        For Each choice In {DialogResult.Yes, DialogResult.No}
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_auto_zadaci_ulaz_izlaz_u_pdv"),
                     ZalnoNorProgram.OnForm(Of frm_Input_TWO_OPTIONS)(Sub(f) f.DialogResult = choice))
            Assert.Contains(mod_LANGUAGE.str_UC_Admin_MsgBox_Auto_PDV_Done, P.Messages)
            If choice = DialogResult.Yes Then
                afterEntering = vat()
                groupsAfterEntering = groups()
            End If
        Next
        Assert.Equal({"1", "2", "1"}, afterEntering)
        Assert.Equal({"ROW 1|PDV 25%|25.00", "ROW 2|PDV (13%)|13"}, groupsAfterEntering)
        Assert.Equal({"3", "3", "3"}, vat())
        Assert.Equal("ROW 3|PDV (0%)|0", groups().Last())
    End Sub

    ' Servis > Baza podataka > Ažuriranje: the scripts of db_scripts\ run on the year database in the program's order
    ' (version update, procedures and types dropped, version update, types and procedures made); the version is set.
    <Fact>
    Public Sub Database_update_runs_the_shipped_scripts()
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_update"))
        Assert.Contains(mod_LANGUAGE.str_Frm_DBUpdate_MsgBox_Update_OK, P.Messages)
        Dim log = P.Log()
        Dim order = {"UPDATE SYS_VERSION", "DROP PROCEDURE dbo.System_Get_SYS_VERSION", "DROP TYPE dbo.TT_STAVKE", "UPDATE SYS_VERSION", "CREATE TYPE dbo.TT_STAVKE", "CREATE PROCEDURE dbo.System_Get_SYS_VERSION"}
        Dim at = -1
        For Each stmt In order
            at = log.FindIndex(at + 1, Function(l) l.StartsWith(stmt))
            Assert.True(at >= 0, stmt)
        Next
        Assert.Contains("ROW 5|3|1", File.ReadAllText(Path.Combine(P.Sql.DataFolder, "SYS_VERSION.txt")))
    End Sub

End Class

''' <summary>The program behind its licence, its update address the parent's web stand-in (set before the program reads it).</summary>
Public Class UpdateChildProgram
    Inherits ZalnoNorProgram
    Public Sub New()
        MyBase.New(Address("data_service"))
    End Sub
    Private Shared Function Address(folder As String) As String
        SetAppSetting(mod_SERVICE_ADDRESS.str_UPDATE_SETTING_WEB_ADDRESS, Environment.GetEnvironmentVariable(mod_SERVICE_ADDRESS.str_UPDATE_SETTING_WEB_ADDRESS))
        Return folder
    End Function
End Class

''' <summary>
''' The child run of ServiceJobTests.Update_package_downloaded_and_the_program_ended: Servis > Info > Ažuriranje, a newer
''' version announced, Preuzimanje (the question answered OK); on the program's "done" message it writes its program
''' folder and the message to child.txt in the folder its variable names, then answers OK: the program ends the process.
''' </summary>
Public Class UpdateDownloadChild
    Implements IClassFixture(Of UpdateChildProgram)
    Private ReadOnly P As UpdateChildProgram

    Public Sub New(p As UpdateChildProgram)
        Me.P = p
    End Sub

    <ChildFact>
    Public Sub Download()
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_MASTER.v_master_Var_ACTUAL_VERSION = "5.3.2"
                 mod_CONFIGURATION.varConfig_MASTER.v_master_Index_UPDATE = 1
             End Sub)
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_info_azuriranje"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_AZURIRANJE_Main)(Sub(f) f.UltraButton_Preuzimanje.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_MESSAGEBOX_TIMER_END)(Sub(f)
                                                                            File.WriteAllText(ChildRun.Answer, P.Dir & vbLf & f.lbl_message.Text)
                                                                            f.UltraButton_OK.PerformClick()
                                                                        End Sub))
    End Sub
End Class
