''' <summary>
''' The admin jobs of the POS: each from its tool or button on UserControl_ADMINISTRATOR (ToolClick /
''' UltraButton_Click -> StartOption_* -> the worker's DoWork_* -> EndOption_*) to the form it opens,
''' behind the licence (as StartTests: nothing makes or passes a key), against the SQL Server stand-in
''' with data_admin. The forms are answered by WinForms timers.
''' </summary>
Public Class AdminJobTests
    Implements IClassFixture(Of AdminJobTests.Program)

    ''' <summary>
    ''' The program behind the licence, once for the class: its folder, the database settings on the
    ''' stand-in's year database, the splash's steps that build the main form, and the super-admin login.
    ''' </summary>
    Public Class Program
        Implements IDisposable
        Public ReadOnly Sql As SqlStandIn

        Public Sub New()
            Dim dir As String = Path.Combine(Path.GetTempPath(), "zalnonor_adm_" & Guid.NewGuid().ToString("N"))
            For Each d In {"cnfg", "lic", "cert", "cert_posl", "custom", "db_init", "db_scripts", "kpd", "log", "log_tmp", "rem_users", "tasks", "tmg"}
                Directory.CreateDirectory(Path.Combine(dir, d))
            Next
            File.WriteAllText(Path.Combine(dir, "custom", "cust_orig.bps"), "")
            mod_STARTUP.app_directory = dir
            Dim data As String = dir & "_sql"
            Directory.CreateDirectory(data)
            For Each src In {"data", "data_admin"}
                For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, src))
                    File.Copy(f, Path.Combine(data, Path.GetFileName(f)), True)
                Next
            Next
            File.AppendAllText(Path.Combine(data, "databases.txt"), "BluePOS_" & Now.Year & vbLf)
            Sql = SqlStandIn.Start(data)
            mod_FILESYSTEM.modFile_SaveObject_Serialized(New cls_settings_dbase(Sql.ServerName, "BluePOS_" & Now.Year, "sa", "x", Now.Year), dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_DataBaseSettings)
            ' A form shown while the steps run is closed and named; message boxes (a new install has no
            ' fiscal certificate) are answered with OK.
            Dim shown As New List(Of String)
            Dim guard As New Timer With {.Interval = 200}
            AddHandler guard.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
                                           If TypeOf f Is frm_Pub_MESSAGEBOX Then
                                               DirectCast(f, frm_Pub_MESSAGEBOX).UltraButton_OK.PerformClick()
                                           Else
                                               shown.Add(f.GetType().Name)
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
            guard.Start()
            Using splash As New frm_Pub_SPLASHSCREEN_MAIN
                splash.mod_startup_Init_RESURSI()
                splash.mod_startup_Init_HW_INFO()
                splash.mod_startup_Init_MASTER_ALL()
                splash.mod_startup_Init_TEST_DATABASE()
                splash.mod_startup_Init_MEMORY_OBJECTS()
                splash.mod_startup_Init_DATABASE()
                splash.mod_startup_Init_CERTIFIKAT()
                splash.mod_startup_Init_CUSTOM_OPTIONS()
                splash.mod_startup_Init_MAIN_FORM()
            End Using
            guard.Dispose()
            If shown.Count > 0 Then Throw New InvalidOperationException("shown at the start: " & String.Join(", ", shown))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sql.Dispose()
        End Sub
    End Class

    Private ReadOnly P As Program
    Private ReadOnly Messages As New List(Of String)

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ''' <summary>
    ''' Shows the main form, logs the super admin in, runs start on the admin control; each step then
    ''' runs once on the first shown form of its type (a message box is read and closed with OK). Actions
    ''' run posted to the message loop (Mono's timer doesn't tick while its own Tick runs, and an action
    ''' may open the next form modally). The main form closes when the steps are done, or after 20 s.
    ''' </summary>
    Private Sub RunJob(start As Action(Of UserControl_ADMINISTRATOR), ParamArray steps As Func(Of Form, Type)())
        Dim main = mod_STARTUP.memfrm_frmMain
        Dim pending As New List(Of Func(Of Form, Type))(steps)
        Dim started As Boolean
        Dim running As Integer = 0
        Dim deadline = Now.AddSeconds(20)
        Dim tm As New Timer With {.Interval = 100}
        Dim post = Sub(a As Action)
                       running += 1
                       main.BeginInvoke(Sub()
                                            Try
                                                a()
                                            Finally
                                                running -= 1
                                            End Try
                                        End Sub)
                   End Sub
        AddHandler tm.Tick,
            Sub()
                If Not main.Visible Then Return
                If Not started Then
                    started = True
                    If main.UC_Login.Visible Then
                        main.UC_Login.TextBox_password.Text = mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password
                        main.UC_Login.btn_key_ENTER.PerformClick()
                    End If
                    post(Sub() start(main.UC_Admin))
                    Return
                End If
                Dim open = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x IsNot main).ToList()
                For Each f As Form In open
                    If TypeOf f Is frm_Pub_MESSAGEBOX Then
                        Dim m = DirectCast(f, frm_Pub_MESSAGEBOX)
                        Messages.Add(m.lbl_message.Text)
                        m.UltraButton_OK.PerformClick()
                        Return
                    End If
                    Dim s = pending.FirstOrDefault(Function(x) x(Nothing) Is f.GetType())
                    If s Is Nothing Then Continue For
                    pending.Remove(s)
                    post(Sub() s(f))
                    Return
                Next
                If (pending.Count = 0 AndAlso running = 0 AndAlso open.Count = 0) OrElse Now > deadline Then
                    For Each f In open
                        f.Close()
                    Next
                    If open.Count = 0 Then
                        mod_EXIT.var_ExitOK = True
                        main.Close()
                    End If
                End If
            End Sub
        tm.Start()
        ' The workers of the admin control report back through the context they start in: the UI
        ' thread's, as in the program (not the test runner's).
        Dim context = Threading.SynchronizationContext.Current
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Try
            main.ShowDialog()
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(context)
            tm.Stop()
            tm.Dispose()
        End Try
        Assert.True(pending.Count = 0, "steps left: " & pending.Count & "; messages: " & String.Join(" | ", Messages))
        Dim errors = mod_STARTUP.app_directory & "\" & mod_UPDATE.str_CONFIG_FILE_NAME_Errors
        Assert.False(File.Exists(errors), "program error log: " & If(File.Exists(errors), File.ReadAllText(errors), ""))
    End Sub

    ''' <summary>A step for the first shown form of type T.</summary>
    Private Shared Function OnForm(Of T As Form)(action As Action(Of T)) As Func(Of Form, Type)
        Return Function(f)
                   If f IsNot Nothing Then action(DirectCast(f, T))
                   Return GetType(T)
               End Function
    End Function

    ''' <summary>The form's grid (some forms keep it private).</summary>
    Private Shared Function Grid(c As Control) As Infragistics.Win.UltraWinGrid.UltraGrid
        If TypeOf c Is Infragistics.Win.UltraWinGrid.UltraGrid Then Return DirectCast(c, Infragistics.Win.UltraWinGrid.UltraGrid)
        For Each child As Control In c.Controls
            Dim g = Grid(child)
            If g IsNot Nothing Then Return g
        Next
        Return Nothing
    End Function

    Private Function Log() As List(Of String)
        Return P.Sql.LogLines().ToList()
    End Function

    ' Suppliers: Izbornik > Partneri > Dobavljači lists the suppliers; "Unos" opens the item form, the new
    ' supplier is saved (its code checked) and lands in the list.
    <Fact>
    Public Sub Suppliers_list_and_a_new_supplier_saved()
        Dim rows, rowsAfter As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_partneri_dobavljaci"),
               OnForm(Of frm_Osnovno_DOBAVLJACI_List)(Sub(f)
                                                          rows = f.UltraGrid_Main.Rows.Count
                                                          f.UltraButton_Upis.PerformClick()
                                                          rowsAfter = f.UltraGrid_Main.Rows.Count
                                                          f.UltraButton_Cancel.PerformClick()
                                                      End Sub),
               OnForm(Of frm_Osnovno_DOBAVLJACI_Item)(Sub(f)
                                                          f.txt_name.Text = "Vinarija Istok"
                                                          f.txt_sifra.Text = "D3"
                                                          f.txt_oib.Text = "33392005961"
                                                          f.UltraButton_OK.PerformClick()
                                                      End Sub))
        Assert.Empty(Messages)
        Assert.Equal(2, rows)
        Assert.Equal(3, rowsAfter)
        Assert.Contains(Log(), Function(l) l.StartsWith("EXEC Osnovno_Insert_DOBAVLJACI") AndAlso l.Contains("@do_name=Vinarija Istok"))
    End Sub

    ' Articles: Izbornik > Osnovno > Lista artikala lists the active articles; "Unos" opens the item form with
    ' the next free code, the new article goes to its insert procedure and the reloaded list selects it.
    <Fact>
    Public Sub Articles_list_and_a_new_article_saved()
        Dim answer = Path.Combine(P.Sql.DataFolder, "Osnovno_Get_ARTIKLI.txt")
        Dim before = File.ReadAllText(answer)
        Dim rows, rowsAfter As Integer
        Dim code As String = Nothing, selected As Object = Nothing
        Try
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_artikli_lista"),
                   OnForm(Of frm_Osnovno_ARTIKLI_List)(Sub(f)
                                                           rows = Grid(f).Rows.Count
                                                           f.UltraButton_Upis.PerformClick()
                                                           rowsAfter = Grid(f).Rows.Count
                                                           selected = Grid(f).ActiveRow.Cells("ar_naziv").Value
                                                           f.UltraButton_Cancel.PerformClick()
                                                       End Sub),
                   OnForm(Of frm_Osnovno_ARTIKLI_Item)(Sub(f)
                                                           code = f.txt_sifra.Text
                                                           f.txt_name.Text = "Limunada"
                                                           f.txt_price.Text = "3"
                                                           ' The VAT group as its selection list sets it.
                                                           f.txt_PDV.Text = "PDV 25%" : f.lbl_PDV_ID.Text = "1" : f.lbl_PDV_postotak.Text = "25" : f.lbl_PDV_type.Text = "1"
                                                           ' The stand-in's database holds the article once it is inserted.
                                                           File.WriteAllText(answer, before.Replace(vbLf & "COLUMNS ar_id_pk:int|NormativItems:int",
                                                               vbLf & "ROW 3|3||Limunada|0|kom|3.00|-1.00|-1.00|-1.00|1|Piće|1|Bezalkoholna pića|-1|NULL|-1|NULL|0.00|1|PDV 25%|25.00|1|-1|NULL|-1|2025-01-05 10:00:00||1||-1|-1" &
                                                               vbLf & "COLUMNS ar_id_pk:int|NormativItems:int"))
                                                           f.UltraButton_OK.PerformClick()
                                                       End Sub))
        Finally
            File.WriteAllText(answer, before)
        End Try
        Assert.Empty(Messages)
        Assert.Equal(2, rows)
        Assert.Equal("3", code)
        Assert.Equal(3, rowsAfter)
        Assert.Equal("Limunada", selected)
        Assert.Contains(Log(), Function(l) l.StartsWith("EXEC Osnovno_Insert_ARTIKLI") AndAlso l.Contains("@ar_naziv=Limunada") AndAlso l.Contains("@ar_sifra=3") AndAlso l.Contains("@ar_pdv_fk=1"))
    End Sub

    ' Waiters and payment types: each button of the admin control opens its list with the rows of its
    ' procedure (waiters filtered to the active ones, with the label the query adds). Tables are a licence feature:
    ' on this unregistered copy their button is locked and says so.
    <Fact>
    Public Sub Waiters_and_payment_types_lists_from_their_buttons_tables_locked_without_the_licence()
        Dim waiters, payments As Integer
        Dim active As String = Nothing
        RunJob(Sub(a) a.btn_osn_konobari.PerformClick(),
               OnForm(Of frm_Osnovno_KONOBARI_List)(Sub(f)
                                                        waiters = f.UltraGrid_Main.Rows.Count
                                                        active = CStr(f.UltraGrid_Main.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First().Cells("kn_active_string").Value)
                                                        f.Close()
                                                    End Sub))
        RunJob(Sub(a) a.btn_osn_nacini_placanja.PerformClick(),
               OnForm(Of frm_Osnovno_NACINI_PLACANJA_List)(Sub(f)
                                                               payments = Grid(f).Rows.Count
                                                               f.Close()
                                                           End Sub))
        Assert.Empty(Messages)
        Assert.Equal(1, waiters)
        Assert.Equal(mod_LANGUAGE_NEW.str_AKTIVNO, active)
        Assert.Equal(2, payments)

        Assert.False(mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES)
        RunJob(Sub(a) a.btn_osn_stolovi.PerformClick())
        Assert.Equal({mod_LANGUAGE.str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE}, Messages)
        Assert.DoesNotContain(Log(), Function(l) l.StartsWith("EXEC Osnovno_Get_STOLOVI"))
    End Sub

    ' Database info (Alati > Baza podataka > Info) shows the settings in use, the password masked.
    <Fact>
    Public Sub Database_info_shows_the_settings_in_use()
        Dim host As String = Nothing, name As String = Nothing, pswd As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_info"),
               OnForm(Of frm_Dbase_DATABASE_Item)(Sub(f)
                                                      host = f.lbl_db_adresa.Text
                                                      name = f.lbl_db_name.Text
                                                      pswd = f.lbl_db_pswd.Text
                                                      f.Close()
                                                  End Sub))
        Assert.Equal(P.Sql.ServerName, host)
        Assert.Equal("BluePOS_" & Now.Year, name)
        Assert.NotEqual("x", pswd)
    End Sub

    ' Work settings (Alati > Podešavanje > Rad > Osnovno): the first setting (the window toolbar on
    ' forms) changed through its yes/no dialog is saved on closing, read back from its file, and
    ' applied to the main form's border.
    <Fact>
    Public Sub Work_settings_changed_are_saved_and_read_back()
        Dim before = mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_rada_osnovno"),
               OnForm(Of frm_Service_Pod_Rada_OSNOVNO)(Sub(f)
                                                           Grid(f).ActiveRow = Grid(f).Rows(0)
                                                           f.UltraButton_Izmjena.PerformClick()
                                                           f.Close()
                                                       End Sub),
               OnForm(Of frm_Input_DA_NE)(Sub(f) f.DialogResult = If(before, DialogResult.No, DialogResult.Yes)))
        Dim saved = CType(mod_FILESYSTEM.modFile_GetObject_Deserialized(mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Osnovno), cls_settings_rad_osnovno)
        Assert.Equal(Not before, saved.varConfig_BLUEPOS_TOOLBAR_ON_FORMS)
        Assert.Equal(Not before, mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS)
        Assert.Equal(If(before, FormBorderStyle.None, FormBorderStyle.FixedSingle), mod_STARTUP.memfrm_frmMain.FormBorderStyle)
    End Sub

End Class
