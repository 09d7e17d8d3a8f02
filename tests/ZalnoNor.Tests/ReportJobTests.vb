''' <summary>
''' Report, warehouse and management jobs of the admin control (UserControl_ADMINISTRATOR's toolbar
''' and buttons -> StartOption_* -> DoWork_* -> EndOption_*), behind the licence (nothing here makes
''' or passes a key), against the SQL Server stand-in with data/ and data_reports/.
''' </summary>
Public Class ReportJobTests

    ' Forms the job opens, answered by a WinForms timer (it also ticks inside ShowDialog's loops):
    ' each step runs once on the first visible form of its type that it has not yet taken.
    Private ReadOnly Steps As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly Taken As New HashSet(Of Form)
    Private ReadOnly Messages As New List(Of String)

    Private Sub OnForm(Of T As Form)(ByVal action As Action(Of T))
        Steps.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) action(DirectCast(f, T))))
    End Sub

    ''' <summary>
    ''' The start behind the licence, with the stored database settings on the stand-in's year
    ''' database; then the main form, the super-admin login, and job run on the admin control.
    ''' Message boxes are answered with OK (texts kept); after 20 s every form is closed.
    ''' </summary>
    Private Sub RunOnAdmin(ByVal sql As SqlStandIn, ByVal job As Action(Of UserControl_ADMINISTRATOR))
        Dim dir As String = Path.Combine(Path.GetTempPath(), "zalnonor_rep_" & Guid.NewGuid().ToString("N"))
        For Each d In {"cnfg", "lic", "cert", "cert_posl", "custom", "db_init", "db_scripts", "kpd", "log", "log_tmp", "rem_users", "tasks", "tmg"}
            Directory.CreateDirectory(Path.Combine(dir, d))
        Next
        File.WriteAllText(Path.Combine(dir, "custom", "cust_orig.bps"), "")
        mod_STARTUP.app_directory = dir
        mod_FILESYSTEM.modFile_SaveObject_Serialized(New cls_settings_dbase(sql.ServerName, "BluePOS_" & Now.Year, "sa", "x", Now.Year), dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_DataBaseSettings)

        Dim started = Now, timedOut As Boolean = False
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not f.Visible OrElse Taken.Contains(f) Then Continue For
                    Dim i = Steps.FindIndex(Function(s) s.Key.IsInstanceOfType(f))
                    If i >= 0 Then
                        Taken.Add(f)
                        Dim s = Steps(i)
                        Steps.RemoveAt(i)
                        ' Run after this tick: the step's own dialogs need the timer.
                        f.BeginInvoke(New Action(Sub() s.Value.Invoke(f)))
                    ElseIf TypeOf f Is frm_Pub_MESSAGEBOX Then
                        Taken.Add(f)
                        Messages.Add(DirectCast(f, frm_Pub_MESSAGEBOX).lbl_message.Text)
                        DirectCast(f, frm_Pub_MESSAGEBOX).UltraButton_OK.PerformClick()
                    End If
                Next
                If (Now - started).TotalSeconds > 20 AndAlso Not timedOut Then
                    timedOut = True
                    mod_EXIT.var_ExitOK = True
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                        f.Close()
                    Next
                End If
            End Sub
        tm.Start()
        Try
            Dim splash As New frm_Pub_SPLASHSCREEN_MAIN
            splash.mod_startup_Init_RESURSI()
            splash.mod_startup_Init_HW_INFO()
            splash.mod_startup_Init_MASTER_ALL()
            splash.mod_startup_Init_TEST_DATABASE()
            Assert.False(mod_LICENCE.mod_lic_Is_licence_OK(mod_CONFIGURATION.varConfig_LICENCE_MAIN))
            splash.mod_startup_Init_MEMORY_OBJECTS()
            splash.mod_startup_Init_DATABASE()
            splash.mod_startup_Init_CUSTOM_OPTIONS()
            splash.mod_startup_Init_MAIN_FORM()
            splash.Dispose()
            Dim main = mod_STARTUP.memfrm_frmMain
            OnForm(Of frm_MAIN)(Sub(f)
                                    f.UC_Login.TextBox_password.Text = mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password
                                    f.UC_Login.btn_key_ENTER.PerformClick()
                                    Assert.True(f.UC_Admin.Visible)
                                    job(f.UC_Admin)
                                End Sub)
            main.ShowDialog()
            main.Dispose()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Assert.False(timedOut, "job ended in time")
    End Sub

    ''' <summary>The main form's end, once the job's last form is done.</summary>
    Private Shared Sub CloseMain()
        mod_EXIT.var_ExitOK = True
        mod_STARTUP.memfrm_frmMain.Close()
    End Sub

    Private Shared Function ServerFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "zalnonor_rsql_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each src In {"data", "data_reports"}
            For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, src))
                File.Copy(f, Path.Combine(dir, Path.GetFileName(f)), True)
            Next
        Next
        File.AppendAllText(Path.Combine(dir, "databases.txt"), "BluePOS_" & Now.Year & vbLf)
        Return dir
    End Function

    ' Daily turnover (Izvještaji > Financijsko dnevno > Osnovno): the day chosen, the report on
    ' screen, then Tisak > A4: the ReportViewer gets the tax recap and renders a PDF.
    <Fact>
    Public Sub Daily_turnover_report_to_screen_and_to_A4()
        Dim screen As String = Nothing, pdf As Byte() = Nothing, recap As DataTable = Nothing
        Using sql = SqlStandIn.Start(ServerFolder())
            OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                              f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(New Date(2024, 3, 15))
                                              f.UltraButton_OK.PerformClick()
                                          End Sub)
            OnForm(Of frm_Izvj_Fin_OSNOVNO)(Sub(f)
                                                screen = f.rtxt.Text
                                                f.UltraButton_Tisak.PerformClick()
                                                f.UltraButton_Cancel.PerformClick()
                                                CloseMain()
                                            End Sub)
            OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick())
            OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                            Dim rep = f.ReportViewerA4.LocalReport
                                            recap = CType(rep.DataSources("ds_izvj_fin_Osnovno_dt_izvj_fin_Osnovno").Value, DataTable)
                                            pdf = rep.Render("PDF")
                                            f.UltraButton_CANCEL.PerformClick()
                                        End Sub)
            RunOnAdmin(sql, Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_fin_dnev_Osnovno"))
            Assert.Contains(sql.LogLines(), Function(l) l.StartsWith("EXEC Izvjesca_Get_FINANCIJSKO") AndAlso l.Contains("@is_period_dnevni=") AndAlso l.Contains("2024-03-15"))
        End Using
        Assert.Empty(Messages)
        Assert.Contains("15.03.2024", screen)
        Assert.Contains((100.0).ToString("0.00"), screen)
        Assert.Contains((125.0).ToString("0.00"), screen)
        Assert.Equal(100.0, CDbl(recap.Rows(0)("OSNOVICA")))
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(pdf, 0, 4))
    End Sub

End Class
