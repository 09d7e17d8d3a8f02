Imports Infragistics.Win.Misc

''' <summary>
''' One test a job of the kitchen display, each through the program's own forms and modules, then
''' the rules the jobs rest on. The database jobs run behind the licence check: they start where the
''' splash goes on after it (the main form and its first load), against the SQL Server stand-in.
''' </summary>
Public Class BlueChefTests

    ' Start: splash, config files, hardware ID through the WMI stand-in, no licence: the licence
    ' dialog shows the hardware ID; "demo" goes on into the main form in demo mode.
    <Fact>
    Public Sub Start_shows_the_licence_dialog_with_the_hardware_id_and_goes_on_in_demo()
        NewProgramFolder()
        Dim shownHwId As String = Nothing
        WhenShown(Of frm_Main_LICENCE_DEMO_OPTION)(Sub(f)
                                                       shownHwId = f.lbl_HW_ID.Text
                                                       f.UltraButton_DEMO.PerformClick()
                                                   End Sub)
        Dim splash As New frm_Main_SPLASHSCREEN
        splash.ShowDialog()

        Assert.Equal(DialogResult.OK, splash.DialogResult)
        Assert.NotEqual("", mod_LICENCE.HW_ID_Long)
        Assert.Equal(mod_LICENCE.HW_ID_Calculated, shownHwId)
        Assert.True(mod_VARIABLES.PubVar_IS_DEMO)
        Assert.True(mod_VARIABLES.PubVar_FORM_MAIN.Timer_Update.Enabled)
        mod_VARIABLES.PubVar_FORM_MAIN.Dispose()
    End Sub

    ' Demo data on the board: the demo button, its parameters (one typed on the touch keypad) and
    ' the counters.
    <Fact>
    Public Sub Demo_button_puts_the_demo_orders_on_the_board()
        NewProgramFolder()
        mod_VARIABLES.PubVar_IS_DEMO = True
        Dim frm = MainFormLoaded()
        WhenShown(Of frm_Main_DEMO_PARAMS)(Sub(d)
                                               WhenShown(Of frm_Input_NUMBER_Touch)(Sub(k)
                                                                                        k.text_keyboard.Text = "4"
                                                                                        k.btn_OK.PerformClick()
                                                                                    End Sub)
                                               d.btn_broj_demo_narudzbi.PerformClick()
                                               d.lbl_broj_obradenih_narudzbi.Text = "0"
                                               d.lbl_broj_stavki_od.Text = "2"
                                               d.lbl_broj_stavki_do.Text = "2"
                                               d.UltraButton_OK.PerformClick()
                                           End Sub)
        frm.btn_demo.PerformClick()

        Assert.Equal("4", frm.lbl_narudzbe_ukupno.Text)
        Assert.Equal("8", frm.lbl_items_ukupno.Text)
        Assert.Equal("8", frm.lbl_items_cekanje.Text)
        Assert.Equal("0", frm.lbl_items_gotovo.Text)
        Assert.Equal(4, mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.panel_MASTER.Controls.Count)
        frm.Dispose()
    End Sub

    ' Order board from Management_Get_OTVORENI_RACUNI_ZAGLAVLJE_STAVKE and its counters; the refresh
    ' button loads it again.
    <Fact>
    Public Sub Board_shows_the_open_orders_of_the_database()
        NewProgramFolder()
        Using sql = SqlStandIn.Start(DataFolder())
            UseDatabase(sql)
            Dim frm = MainFormLoaded()

            Assert.Equal("", frm.lbl_update_error.Text)
            Assert.Equal("2", frm.lbl_narudzbe_ukupno.Text)
            Assert.Equal("3", frm.lbl_items_ukupno.Text)
            Assert.Equal("1", frm.lbl_items_gotovo.Text)
            Assert.Equal("2", frm.lbl_items_cekanje.Text)
            Assert.Contains(sql.LogLines(), Function(l) l.Contains("Management_Get_OTVORENI_RACUNI_ZAGLAVLJE_STAVKE") AndAlso l.Contains("@ar_mjesto_izdavanja_fk=1"))

            ' The refresh button reloads the board in the background and starts the timer again.
            frm.btn_refresh.PerformClick()
            Dim until = Now.AddSeconds(20)
            While Not frm.Timer_Update.Enabled AndAlso Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.Equal(2, sql.LogLines().Count(Function(l) l.Contains("Management_Get_OTVORENI_RACUNI_ZAGLAVLJE_STAVKE")))
            Assert.Equal("2", frm.lbl_narudzbe_ukupno.Text)
            frm.Dispose()
        End Using
    End Sub

    ' Items without a VAT amount (wkss_pdv NULL) are counted on the board like the others.
    <Fact>
    Public Sub Board_counts_items_without_a_vat_amount()
        NewProgramFolder()
        Dim data = Path.Combine(Path.GetTempPath(), "bluechef_data_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(data)
        For Each f In Directory.GetFiles(DataFolder())
            Dim lines = File.ReadAllLines(f)
            For i = 0 To lines.Length - 1
                If lines(i).StartsWith("ROW ") AndAlso Path.GetFileName(f).StartsWith("Management_Get_OTVORENI_RACUNI_") Then
                    Dim v = lines(i).Split("|"c)
                    v(9) = "NULL"
                    lines(i) = String.Join("|", v)
                End If
            Next
            File.WriteAllLines(Path.Combine(data, Path.GetFileName(f)), lines)
        Next
        Using sql = SqlStandIn.Start(data)
            UseDatabase(sql)
            Dim frm = MainFormLoaded()
            Assert.Equal("", frm.lbl_update_error.Text)
            Assert.Equal("3", frm.lbl_items_ukupno.Text)
            Assert.Equal("1", frm.lbl_items_gotovo.Text)
            Assert.Equal("2", frm.lbl_items_cekanje.Text)
            frm.Dispose()
        End Using
    End Sub

    ' Mark items ready: order panel "Detalji" -> item dialog -> wait dialog, which reads the open
    ' bill and writes the ready time of each selected waiting item.
    <Fact>
    Public Sub Marking_items_ready_writes_their_ready_time()
        NewProgramFolder()
        Using sql = SqlStandIn.Start(DataFolder())
            UseDatabase(sql)
            Dim frm = MainFormLoaded()
            Dim order = mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI.PubVar_ListOf_NARUDZBE.First(Function(o) o.var_NARUDZBA_ID = 501)
            Dim itemDialogResult As DialogResult
            WhenShown(Of frm_Main_NARUDZBA_ITEM)(Sub(f)
                                                     f.UltraButton_Select_ALL.PerformClick()
                                                     f.UltraButton_OK.PerformClick()
                                                     itemDialogResult = f.DialogResult
                                                 End Sub)
            FindButton(order.gui_panel_main).PerformClick()

            Assert.Equal(DialogResult.OK, itemDialogResult)
            Dim log = sql.LogLines()
            Assert.Contains(log, Function(l) l.Contains("Management_Get_OTVORENI_RACUN_BY_ID") AndAlso l.Contains("@wks_id_pk=11"))
            Dim updates = log.Where(Function(l) l.Contains("Konobar_Update_OTVORENI_RACUN_STAVKA")).ToList()
            Assert.Single(updates)
            Assert.Contains("@wkss_id_pk=101", updates(0))
            frm.Dispose()
        End Using
    End Sub

    ' List of all ordered items with its filters.
    <Fact>
    Public Sub Item_list_filters_waiting_and_all_items()
        NewProgramFolder()
        mod_VARIABLES.PubVar_IS_DEMO = True
        mod_DEMO_DATA.var_Demo_BROJ_NARUDZBI = 3
        mod_DEMO_DATA.var_Demo_POSTOTAK_POPUNJENOSTI = 0
        mod_DEMO_DATA.var_Demo_BROJ_STAVKI_OD = 2
        mod_DEMO_DATA.var_Demo_BROJ_STAVKI_DO = 2
        Dim list As New frm_Main_NARUDZBA_LIST
        list.SetData(mod_DEMO_DATA.mod_demoData_Get_DTable_NARUDZBE())
        Assert.Equal(6, list.UltraGrid_Main.Rows.Count)
        list.UltraButton_Filter_DONE.PerformClick()
        Assert.Equal(0, list.UltraGrid_Main.Rows.Count)
        list.UltraButton_Filter_ALL.PerformClick()
        Assert.Equal(6, list.UltraGrid_Main.Rows.Count)
        list.Dispose()
    End Sub

    ' Settings: shown, changed (a yes/no setting and a text typed on the touch keyboard), saved to
    ' cnfg\settings.bps and read back as the start reads them.
    <Fact>
    Public Sub Settings_are_saved_and_read_back()
        Dim dir = NewProgramFolder()
        Dim frm As New frm_Main_POSTAVKE
        frm.Set_Data(mod_CONFIG_FILE.varConfig_SETTINGS)
        frm.btn_nar_all_jedna_po_koloni_DA.PerformClick()
        WhenShown(Of frm_Input_TEXT_Touch)(Sub(k)
                                               k.text_keyboard.Text = "BluePOS_2024"
                                               k.btn_OK.PerformClick()
                                           End Sub)
        frm.btn_baza_database.PerformClick()
        frm.UltraButton_OK.PerformClick()
        Assert.True(File.Exists(Path.Combine(dir, "cnfg", "settings.bps")))

        mod_CONFIG_FILE.varConfig_SETTINGS = Nothing
        mod_CONFIG_FILE.Init_Config_SETTINGS()
        Dim s = mod_CONFIG_FILE.varConfig_SETTINGS
        Assert.True(s.Cnfg_NARUDZBA_All_JEDNA_NARUDZBA_PO_KOLONI)
        Assert.True(s.Cnfg_NARUDZBA_ITEM_Is_Ised_ITEM_LINE)
        Assert.False(s.Cnfg_NARUDZBA_ITEM_Prikaz_SAMO_NEDOVRSENE)
        Assert.Equal("BluePOS_2024", s.Cnfg_BAZA_DATABASE)
        Assert.Equal("Localhost\SQLEXPRESS", s.Cnfg_BAZA_HOST)
        Assert.Equal(30, s.Cnfg_RAD_INTERVAL_AZURIRANJA_SEC)
        frm.Dispose()
    End Sub

    ' Settings: the database test (System_TEST_DATABASE) with the values on screen.
    <Fact>
    Public Sub Database_test_reports_the_connection()
        NewProgramFolder()
        Using sql = SqlStandIn.Start(DataFolder())
            UseDatabase(sql)
            Dim frm As New frm_Main_POSTAVKE
            frm.Set_Data(mod_CONFIG_FILE.varConfig_SETTINGS)
            Dim texts As New List(Of String)
            WhenShown(Of frm_Pub_MESSAGEBOX)(Sub(q)
                                                 AnswerMessageBox(texts)
                                                 q.UltraButton_OK.PerformClick()
                                             End Sub)
            frm.btn_baza_test.PerformClick()

            Assert.Equal(mod_LANGUAGE.str_MsgBox_Info_VEZA_NA_BAZU_PODATAKA_USPJESNA, texts.Single())
            Assert.Contains(sql.LogLines(), Function(l) l.Contains("System_TEST_DATABASE"))
            frm.Dispose()
        End Using
    End Sub

    ' About and exit: the about dialog names the program; exit asks first and a "no" keeps it open.
    <Fact>
    Public Sub About_names_the_program_and_exit_asks_first()
        NewProgramFolder()
        Dim about As New frm_Main_O_PROGRAMU
        Assert.Equal("Blue Chef", about.lab_prog_name.Text)
        Assert.Equal(mod_VARIABLES.PubVar_PROGRAM_VERSION, about.lab_prog_version.Text)
        about.Dispose()

        mod_VARIABLES.PubVar_IS_DEMO = True
        Dim frm = MainFormLoaded()
        WhenShown(Of frm_Pub_MESSAGEBOX)(Sub(q) q.UltraButton_Cancel.PerformClick())
        frm.btn_exit.PerformClick()
        Assert.False(frm.IsDisposed)
        Assert.True(frm.Visible)
        WhenShown(Of frm_Pub_MESSAGEBOX)(Sub(q) q.UltraButton_OK.PerformClick())
        frm.btn_exit.PerformClick()
        Assert.True(frm.IsDisposed OrElse Not frm.Visible)
    End Sub

    '=========================================================================================
    ' Rules
    '=========================================================================================

    ' The licence check takes a stored licence only for this machine's hardware ID with its own
    ' activation code: no licence, or this machine's ID with a wrong code, is refused.
    <Fact>
    Public Sub Licence_check_refuses_missing_and_wrong_licences()
        NewProgramFolder()
        mod_LICENCE.mod_lic_INIT_HW_INFO()
        Assert.False(mod_LICENCE.mod_lic_Is_licence_OK(mod_CONFIG_FILE.varConfig_LICENCE))

        Dim wrongCode As New cls_LICENCA With {.var_LIC_HW_ID_CALCULATED = mod_LICENCE.HW_ID_Calculated, .var_LIC_ACTIVATION_CODE = "1"}
        Assert.False(mod_LICENCE.mod_lic_Is_licence_OK(wrongCode))
    End Sub

    ' A wrong serial key typed in the licence dialog is told so, writes no licence file and keeps
    ' the dialog open.
    <Fact>
    Public Sub Wrong_serial_key_is_refused_and_saves_nothing()
        Dim dir = NewProgramFolder()
        mod_LICENCE.mod_lic_INIT_HW_INFO()
        mod_LICENCE.mod_lic_INIT_HW_LICENCE()
        Dim dlg As New frm_Main_LICENCE_DEMO_OPTION
        Dim told As String = Nothing
        WhenShown(Of frm_Input_TEXT_Touch)(Sub(k)
                                               WhenShown(Of frm_Pub_MESSAGEBOX_TIMER)(Sub(m) told = m.lab_message.Text)
                                               k.text_keyboard.Text = "1234"
                                               k.btn_OK.PerformClick()
                                           End Sub)
        dlg.UltraButton_SERIAL.PerformClick()

        Assert.Equal(mod_LANGUAGE.str_MsgBox_Info_POGRESAN_AKTIVACIJSKI_KOD, told)
        Assert.Equal(DialogResult.None, dlg.DialogResult)
        Assert.False(File.Exists(Path.Combine(dir, "cnfg", "mylic.lic")))
        dlg.Dispose()
    End Sub

    ' Demo-data parameters: the share of finished orders decides the ready times, the item bounds
    ' the number of items of each order.
    <Theory>
    <InlineData(0, 0)>
    <InlineData(100, 15)>
    Public Sub Demo_parameters_decide_the_share_of_ready_items(ByVal percent As Integer, ByVal readyItems As Integer)
        NewProgramFolder()
        mod_DEMO_DATA.var_Demo_BROJ_NARUDZBI = 5
        mod_DEMO_DATA.var_Demo_POSTOTAK_POPUNJENOSTI = percent
        mod_DEMO_DATA.var_Demo_BROJ_STAVKI_OD = 3
        mod_DEMO_DATA.var_Demo_BROJ_STAVKI_DO = 3
        Dim t = mod_DEMO_DATA.mod_demoData_Get_DTable_NARUDZBE()

        Assert.Equal(15, t.Rows.Count)
        Assert.Equal(5, t.Rows.Cast(Of DataRow)().Select(Function(r) r("wkss_nar_ns_id_pk")).Distinct().Count())
        Assert.Equal(readyItems, t.Rows.Cast(Of DataRow)().Count(Function(r) Not IsDBNull(r("wkss_nar_vrijeme_spremnosti"))))
        ' Each generated item has an id of its own.
        Assert.Equal(15, t.Rows.Cast(Of DataRow)().Select(Function(r) r("wkss_id_pk")).Distinct().Count())
    End Sub

    ' Settings: a missing or unreadable settings file gives the defaults.
    <Fact>
    Public Sub Unreadable_settings_file_gives_the_defaults()
        Dim dir = NewProgramFolder()
        File.WriteAllText(Path.Combine(dir, "cnfg", "settings.bps"), "not a settings file")
        mod_CONFIG_FILE.varConfig_SETTINGS = Nothing
        mod_CONFIG_FILE.Init_Config_SETTINGS()
        Assert.Equal(30, mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_RAD_INTERVAL_AZURIRANJA_SEC)
        Assert.Equal("BluePOS_2020", mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_DATABASE)
    End Sub

End Class
