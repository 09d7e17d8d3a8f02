Imports BluePOS_MAL_Launcher
Imports ICSharpCode.SharpZipLib.Zip

Public Class LauncherTests

    ' The update job: the progress window unpacks the package into the launcher's folder and
    ' leaves an empty error text.
    <Fact>
    Public Sub Update_window_unpacks_the_package()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "mal_launcher_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim zip As String = Path.Combine(dir, "BluePOS_Web_MAL.zip")
        Using s As New ZipOutputStream(File.Create(zip))
            s.PutNextEntry(New ZipEntry("ElveRen.exe.config"))
            Dim data = Text.Encoding.UTF8.GetBytes("<configuration/>")
            s.Write(data, 0, data.Length)
        End Using
        Dim frm As New frm_Update_PROGRESS
        frm.ArgumentObj_1 = zip
        frm.ArgumentObj_2 = dir
        frm.ShowDialog()
        Assert.Equal("", frm.Var_ErrorDescription)
        Assert.Equal("<configuration/>", File.ReadAllText(Path.Combine(dir, "ElveRen.exe.config")))
    End Sub

    ' A broken package ends with the error text the launcher shows, not with an exception.
    <Fact>
    Public Sub Broken_package_gives_the_error_text()
        Dim zip As String = Path.GetTempFileName()
        File.WriteAllText(zip, "not a zip")
        Dim frm As New frm_Update_PROGRESS
        frm.ArgumentObj_1 = zip
        frm.ArgumentObj_2 = Path.GetTempPath()
        frm.ShowDialog()
        Assert.NotEqual("", frm.Var_ErrorDescription)
    End Sub

End Class
