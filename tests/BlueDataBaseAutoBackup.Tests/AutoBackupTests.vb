Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Imports BlueDataBaseAutoBackup

Public Class AutoBackupTests

    ' A data folder of the test's own: the current year's database and the answer of the test procedure.
    Private Shared Function NewDataFolder(ByVal testProcAnswer As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "autobackup_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "databases.txt"), "BluePOS_" & Now.Year & vbLf)
        If testProcAnswer IsNot Nothing Then File.WriteAllText(Path.Combine(dir, "System_TEST_DATABASE.txt"), testProcAnswer)
        Return dir
    End Function

    Private Shared Function SettingsFor(ByVal sql As SqlStandIn, ByVal dir As String) As cls_settings
        Dim s As New cls_settings()
        s.Cnfg_DBASE_HOST = sql.ServerName
        s.Cnfg_DBASE_PASSWORD = "x"
        s.Cnfg_DIR_PATH_TEMP_BAK = Path.Combine(dir, "temp")
        s.Cnfg_DIR_GZIP = Path.Combine(dir, "gzip")
        Return s
    End Function

    ' The database test: System_TEST_DATABASE answers @RetIznos, and the test gives no message.
    <Fact>
    Public Sub Database_test_passes_when_the_procedure_answers()
        Dim dir As String = NewDataFolder("OUTPUT @RetIznos = 1" & vbLf)
        Using sql = SqlStandIn.Start(dir)
            Dim db As New cls_dbase(SettingsFor(sql, dir))
            Assert.Equal("", db.DBase_TEST_DATABASE())
            Assert.Contains("EXEC System_TEST_DATABASE @RetIznos=NULL", sql.LogLines())
        End Using
    End Sub

    ' Without an output value, or without the database, the test returns the message to show.
    <Fact>
    Public Sub Database_test_fails_without_a_return_value_or_database()
        Dim dir As String = NewDataFolder(Nothing)
        Using sql = SqlStandIn.Start(dir)
            Dim s As cls_settings = SettingsFor(sql, dir)
            Assert.Equal("No return value!!!", New cls_dbase(s).DBase_TEST_DATABASE())
            s.Cnfg_DBASE_DATABASE_PREFIX = "Missing_"
            Assert.Contains("Cannot open database", New cls_dbase(s).DBase_TEST_DATABASE())
        End Using
    End Sub

    ' The backup job: a full and a differential BACKUP DATABASE into the temp folder, each ending
    ' gzipped in the gzip folder with the temp file gone.
    <Fact>
    Public Sub Backups_end_gzipped()
        Dim dir As String = NewDataFolder("OUTPUT @RetIznos = 1" & vbLf)
        Using sql = SqlStandIn.Start(dir)
            Dim s As cls_settings = SettingsFor(sql, dir)
            Dim db As New cls_dbase(s)
            For Each diff As Boolean In {False, True}
                Dim gz As String = mod_startup.Backup(s, db, diff)
                Assert.Equal(Path.Combine(s.Cnfg_DIR_GZIP, Path.GetFileName(gz)), gz)
                Using z As New GZipStream(File.OpenRead(gz), CompressionMode.Decompress), r As New StreamReader(z)
                    Dim text As String = r.ReadToEnd()
                    Assert.Contains("Database: BluePOS_" & Now.Year, text)
                    Assert.Contains("Kind: " & If(diff, "DIFFERENTIAL", "FULL"), text)
                End Using
            Next
            Assert.Empty(Directory.GetFiles(s.Cnfg_DIR_PATH_TEMP_BAK))
            Assert.Equal(2, sql.LogLines().Count(Function(l) l.StartsWith("BACKUP DATABASE [BluePOS_" & Now.Year & "] TO DISK = N'" & s.Cnfg_DIR_PATH_TEMP_BAK)))
        End Using
    End Sub

    ' The start's settings: the saved object when settings.bps is there, the class defaults when not.
    <Fact>
    Public Sub Settings_come_from_the_file_or_the_defaults()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bps")
        Assert.Equal(60, mod_startup.LoadSettings(path).Cnfg_WORK_BACKUP_FULL_MIN)
        Dim s As New cls_settings()
        s.Cnfg_WORK_BACKUP_FULL_MIN = 5
        Using f As FileStream = File.Create(path)
            Call New BinaryFormatter().Serialize(f, s)
        End Using
        Assert.Equal(5, mod_startup.LoadSettings(path).Cnfg_WORK_BACKUP_FULL_MIN)
    End Sub

End Class
