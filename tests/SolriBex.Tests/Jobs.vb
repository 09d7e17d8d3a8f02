Imports System.Reflection
Imports SolriBex

' Shared set-up: each test gets its own copy of the data folder (the jobs change its tables) and the
' stand-in on it; var_Pub_DB_Settings points at it as the connect job leaves it.
Friend Module Fixture
    Friend Function NewDataFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "solribex_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        Return dir
    End Function

    Friend Function Connect(sql As SqlStandIn) As cls_settings_dbase
        var_Pub_DB_Settings = New cls_settings_dbase(sql.ServerName, "BluePOS_2025", "sa", "x")
        Return var_Pub_DB_Settings
    End Function

    Friend Function CallPrivate(obj As Object, name As String, ParamArray args As Object()) As Object
        Return obj.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
    End Function

    Friend Function Logged(sql As SqlStandIn, part As String) As Boolean
        Return sql.LogLines().Any(Function(l) l.IndexOf(part, StringComparison.OrdinalIgnoreCase) >= 0)
    End Function
End Module

Public Class JobTests

    ' Connect: the connection test, then the working tables every other job reads.
    <Fact>
    Public Sub Connect_tests_the_database_and_loads_the_working_tables()
        Using sql = SqlStandIn.Start(NewDataFolder()), ans As New Answerer()
            Dim frm As New frm_pub_DB_CONNECT
            frm.txt_host.Text = sql.ServerName
            frm.txt_database_name.Text = "BluePOS_2025"
            frm.txt_user.Text = "sa"
            frm.txt_pswd.Text = "x"
            CallPrivate(frm, "btn_connect_Click", Nothing, EventArgs.Empty)
            Assert.Empty(ans.Texts)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal("BluePOS_2025", var_Pub_DB_Settings.DBase_DATABASE_NAME)
            Assert.Equal(3, Current_MAIN_object.DataTable_Placanje.Rows.Count)
            Assert.Equal(2, Current_MAIN_object.DataTable_Tvrtke.Rows.Count)
        End Using
    End Sub

    ' List databases: the server's databases, master left out.
    <Fact>
    Public Sub Lists_the_databases_of_the_server()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Dim list As DataTable = New cls_db(Connect(sql)).DBase_Get_ALL_DATABASES()
            Dim names = list.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("DbaseName"))).ToList()
            Assert.Contains("BluePOS_2025", names)
            Assert.Contains("BluePOS_2024", names)
        End Using
    End Sub

    ' Update: the five scripts run in their order, the update script twice; the version gate lets
    ' only a database below 14.0.0. through.
    <Fact>
    Public Sub Update_runs_the_database_scripts_in_order()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Assert.Equal("", mod_database_UPDATE_BAZE_PODATAKA(Connect(sql)))
            Dim log = sql.LogLines().Where(Function(l) l.StartsWith("UPDATE SYS_VERSION") OrElse l.StartsWith("DROP ") OrElse l.StartsWith("CREATE ")).
                Select(Function(l) l.Split(" "c)(0) & " " & l.Split(" "c)(1)).ToArray()
            Assert.Equal({"UPDATE SYS_VERSION", "DROP PROCEDURE", "DROP TYPE", "UPDATE SYS_VERSION", "CREATE TYPE", "CREATE PROCEDURE"}, log)
            Assert.Contains("ROW 14|0|0", File.ReadAllText(Path.Combine(sql.DataFolder, "SYS_VERSION.txt")))
        End Using
        Dim cur As New cls_service_version_info("14.0.0.")
        Assert.Equal(Enum_Program_Version_Compare.NEW_LOWER_THEN_OLD, mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(cur, New cls_service_version_info("13.5.0.")))
        Assert.Equal(Enum_Program_Version_Compare.NEW_EQUAL_OLD, mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(cur, New cls_service_version_info("14.0.0.")))
        Assert.Equal(Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD, mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(cur, New cls_service_version_info("14.0.1.")))
    End Sub

    ' Delete selected tables: the invoice-protection triggers are dropped, only the ticked tables are
    ' emptied (details before headers), and the triggers are made again.
    <Fact>
    Public Sub Deleting_selected_tables_empties_only_the_ticked_ones_between_the_triggers()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Connect(sql)
            Dim info As New cls_temp_delete_tables_info
            info.Is_delete_RACUNI = True
            info.Is_delete_PONUDE = True
            Dim frm As New frm_pub_WAIT
            frm.var_Enum_DB_WAIT = Enum_DB_WAIT.BRISANJE_ODABRANIH_TABLICA
            frm.ArgumentObj_1 = info
            frm.ShowDialog()
            Assert.Equal("", frm.m_bw_ErrMess)
            Dim log = sql.LogLines()
            Dim del = log.Single(Function(l) l.StartsWith("DELETE FROM"))
            Assert.Equal("DELETE FROM PONUDA_STAVKE DELETE FROM PONUDA_ZAGLAVLJE DELETE FROM _sys_sql_assebmly DELETE FROM RACUNI_STAVKE DELETE FROM RACUNI_ZAGLAVLJE", del.Trim())
            Dim iDel = Array.IndexOf(log, del)
            Assert.True(log.Take(iDel).Any(Function(l) l.Contains("DROP TRIGGER [dbo].[sys_owner_bckp]")))
            Assert.Equal(5, log.Skip(iDel).Count(Function(l) l.ToUpperInvariant().Contains("CREATE TRIGGER")))
            Assert.DoesNotContain("ROW ", File.ReadAllText(Path.Combine(sql.DataFolder, "RACUNI_ZAGLAVLJE.txt")))
            Assert.Contains("ROW ", File.ReadAllText(Path.Combine(sql.DataFolder, "ARTIKLI.txt")))
        End Using
    End Sub

    ' Delete all tables: one script over every table, master data included.
    <Fact>
    Public Sub Deleting_all_tables_empties_master_data_too()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Connect(sql)
            Dim frm As New frm_pub_WAIT
            frm.var_Enum_DB_WAIT = Enum_DB_WAIT.BRISANJE_SVIH_TABLICA
            frm.ShowDialog()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.DoesNotContain("ROW ", File.ReadAllText(Path.Combine(sql.DataFolder, "ARTIKLI.txt")))
            Assert.DoesNotContain("ROW ", File.ReadAllText(Path.Combine(sql.DataFolder, "KONOBARI.txt")))
        End Using
    End Sub

    ' A delete that fails (a table the database lacks) still makes the dropped triggers again.
    <Fact>
    Public Sub Failed_delete_of_all_tables_makes_the_triggers_again()
        Dim dir As String = NewDataFolder()
        File.Delete(Path.Combine(dir, "ARTIKLI.txt"))
        Using sql = SqlStandIn.Start(dir)
            Connect(sql)
            Dim frm As New frm_pub_WAIT
            frm.var_Enum_DB_WAIT = Enum_DB_WAIT.BRISANJE_SVIH_TABLICA
            frm.ShowDialog()
            Assert.Equal(DialogResult.Abort, frm.DialogResult)
            Dim log = sql.LogLines()
            Assert.Equal(5, log.SkipWhile(Function(l) Not l.StartsWith("DELETE FROM")).Count(Function(l) l.ToUpperInvariant().Contains("CREATE TRIGGER")))
        End Using
    End Sub

    ' The same for a failed delete of selected tables.
    <Fact>
    Public Sub Failed_delete_of_selected_tables_makes_the_triggers_again()
        Dim dir As String = NewDataFolder()
        File.Delete(Path.Combine(dir, "PONUDA_STAVKE.txt"))
        Using sql = SqlStandIn.Start(dir)
            Connect(sql)
            Dim frm As New frm_pub_WAIT
            frm.var_Enum_DB_WAIT = Enum_DB_WAIT.BRISANJE_ODABRANIH_TABLICA
            frm.ArgumentObj_1 = New cls_temp_delete_tables_info With {.Is_delete_PONUDE = True}
            frm.ShowDialog()
            Assert.Equal(DialogResult.Abort, frm.DialogResult)
            Dim log = sql.LogLines()
            Assert.Equal(5, log.SkipWhile(Function(l) Not l.StartsWith("DELETE FROM")).Count(Function(l) l.ToUpperInvariant().Contains("CREATE TRIGGER")))
        End Using
    End Sub

    ' Starting invoice number: a receipt header with that number.
    <Fact>
    Public Sub Starting_invoice_number_is_written_as_a_receipt_header()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Call New cls_db(Connect(sql)).DBase_MAIN_Insert_POCETNI_BROJ_RACUNA(120)
            Assert.True(Logged(sql, "@rz_broj=120"))
            Assert.Contains("|120|", File.ReadAllText(Path.Combine(sql.DataFolder, "RACUNI_ZAGLAVLJE.txt")).Replace("ROW ", "|"))
        End Using
    End Sub

    ' SQL scripts: the form's built-in script (tax IDs of the bill items from their articles) runs on the
    ' current database.
    <Fact>
    Public Sub Sql_script_form_runs_its_tax_id_script()
        Dim dir As String = NewDataFolder()
        File.AppendAllText(Path.Combine(dir, "RACUNI_STAVKE.txt"), "ROW 1|1|NULL|NULL" & vbLf)
        Using sql = SqlStandIn.Start(dir), ans As New Answerer(DialogResult.OK)
            Connect(sql)
            Dim frm As New frm_Akcije_SQL_SKRIPTE
            CallPrivate(frm, "btn_SQL_update_porezi_ID_Click", Nothing, EventArgs.Empty)
            CallPrivate(frm, "btn_start_script_Click", Nothing, EventArgs.Empty)
            Assert.Contains("Postupak izvršavanje SQL skripte uspješno završen.", ans.Texts)
            Assert.Contains("ROW 1|1|2|NULL", File.ReadAllLines(Path.Combine(dir, "RACUNI_STAVKE.txt")))
        End Using
    End Sub

    ' Remote users XML: the list is written with booleans as 1/0, as the POS reads it back; a name with an
    ' ampersand or angle brackets is written escaped, so the list stays well-formed and the name reads back unchanged.
    <Fact>
    Public Sub Remote_users_list_is_written_as_xml()
        Dim frm As New frm_Akcije_XML_KORISNICI_LIST
        Dim dt As DataTable = frm.GetEmpty_DTable()
        Dim r = dt.NewRow()
        For Each c As DataColumn In dt.Columns
            If c.DataType Is GetType(String) Then r(c) = ""
        Next
        r("ObjectName") = "Caffe Bar"
        r("CompanyName") = "Kava & Čaj <d.o.o.>"
        r("Lic_Stolovi") = True : r("Lic_Skladiste") = False : r("Lic_Narudzbe") = True
        r("AddInfo_U_sustavu_PDV") = False : r("AddInfo_Active") = True
        dt.Rows.Add(r)
        Dim xml As String = frm.Get_XML_String_From_DataView(dt.DefaultView)
        Dim doc As New Xml.XmlDocument
        doc.LoadXml(xml)
        Assert.Equal("Caffe Bar", doc.SelectSingleNode("/BPOS_DBases/RemoteDBUser/ObjectName").InnerText)
        Assert.Equal("1", doc.SelectSingleNode("/BPOS_DBases/RemoteDBUser/Lic_Stolovi").InnerText)
        Assert.Equal("0", doc.SelectSingleNode("/BPOS_DBases/RemoteDBUser/Lic_Skladiste").InnerText)
        Assert.Equal("Kava & Čaj <d.o.o.>", doc.SelectSingleNode("/BPOS_DBases/RemoteDBUser/CompanyName").InnerText)
    End Sub

    ' Remote users list as the user keeps it: two entries added (NR 1 and 2), the first deleted (Briši), the
    ' list saved, closed (Zatvori) and the file opened again (Otvori); the grid shows the one left under its
    ' captions and Izmjena opens it. The entry forms and the file dialogs are answered as a user would;
    ' message boxes by Answerer.
    <Fact>
    Public Sub Remote_users_list_is_saved_with_an_entry_deleted_and_opened_again()
        Dim file As String = Path.Combine(Path.GetTempPath(), "solribex_" & Guid.NewGuid().ToString("N") & ".xml")
        Dim entries As New Queue(Of String)({"Caffe Bar|12345678903", "Bistro Mlin|69740213216"})
        Dim picked As String = Nothing
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim tick As New Timer With {.Interval = 150}
        AddHandler tick.Tick,
            Sub()
                tick.Stop()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    Dim item = TryCast(f, frm_Akcije_XML_KORISNICI_ITEM)
                    If item IsNot Nothing AndAlso item.Visible Then
                        If item.txt_TVRTKA_naziv.Text = "" Then
                            Dim e = entries.Dequeue().Split("|"c)
                            item.txt_DB_host.Text = "127.0.0.1,1433" : item.txt_DB_prefix.Text = "BluePOS_" : item.txt_DB_user.Text = "sa" : item.txt_DB_pswd.Text = "x"
                            item.txt_TVRTKA_naziv.Text = e(0) : item.txt_TVRTKA_adresa_naziv.Text = "Ilica" : item.txt_TVRTKA_mjesto_postanski_broj.Text = "10000"
                            item.txt_TVRTKA_mjesto_naziv.Text = "Zagreb" : item.txt_TVRTKA_OIB.Text = e(1) : item.txt_OBJEKT_naziv.Text = e(0)
                        Else
                            picked = item.txt_TVRTKA_naziv.Text
                        End If
                        item.btn_ok.PerformClick()
                    ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                        Dim dialog = f.GetType().GetField("owner", flags).GetValue(f)
                        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = file
                        GetType(FileDialog).GetMethod("OnClickOpenSaveButton", flags).Invoke(dialog, {Nothing, EventArgs.Empty})
                    End If
                Next
                tick.Start()
            End Sub
        Using ans As New Answerer()
            tick.Start()
            Dim frm As New frm_Akcije_XML_KORISNICI_LIST
            frm.Show()
            Application.DoEvents()
            frm.btn_ITEM_NEW.PerformClick()
            frm.btn_ITEM_NEW.PerformClick()
            Assert.Equal(2, frm.DataGridView_MAIN.Rows(1).Cells("NR").Value)
            frm.DataGridView_MAIN.Rows(0).Selected = True
            frm.btn_ITEM_DELETE.PerformClick()
            frm.btn_Main_SAVE_AS.PerformClick()
            Dim saved As New Xml.XmlDocument
            saved.LoadXml(IO.File.ReadAllText(file))
            Assert.Equal(1, saved.SelectNodes("/BPOS_DBases/RemoteDBUser").Count)
            frm.btn_Main_CLOSE.PerformClick()
            Assert.Equal(0, frm.DataGridView_MAIN.Rows.Count)
            frm.btn_Main_BROWSE.PerformClick()
            Application.DoEvents()
            Assert.Equal(file, frm.lbl_datoteka.Text)
            Assert.Equal(1, frm.DataGridView_MAIN.Rows.Count)
            Assert.Equal("TVR. NAZIV", frm.DataGridView_MAIN.Columns("CompanyName").HeaderText)
            Assert.True(frm.DataGridView_MAIN.Columns("NR").Visible)
            frm.DataGridView_MAIN.Rows(0).Selected = True
            frm.btn_ITEM_EDIT.PerformClick()
            tick.Dispose()
            Assert.Equal("Bistro Mlin", picked)
            Assert.Equal("Bistro Mlin", frm.DataGridView_MAIN.Rows(0).Cells("ObjectName").Value)
            Assert.Equal({"Brisanje odabranog objekta iz liste?"}, ans.Texts)
            frm.Dispose()
        End Using
        IO.File.Delete(file)
    End Sub

    ' Fiscal-type check: receipt 4 (transaction account, company without OIB) is the one wrong type;
    ' the change mode sets it to "none" (-1). UUID check: receipts 2 and 4 are fiscalized the
    ' first way without a UUID.
    <Fact>
    Public Sub Receipt_checks_find_and_change_the_faulty_receipts()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Current_MAIN_object = New cls_db(Connect(sql)).DBase_MAIN_Get_ALL_WORKING_TABLES()
            Dim main As New frm_pub_M_A_I_N
            Dim chk As New Frm_Wait_With_Progress_DebugMessage With {.Frm_Parent = main, .WorkIndex = 2, .Argument1 = 1}
            chk.ShowDialog()
            Assert.Equal(1, chk.ErrorNr)
            Dim uuid As New Frm_Wait_With_Progress_DebugMessage With {.Frm_Parent = main, .WorkIndex = 1, .Argument1 = 1}
            uuid.ShowDialog()
            Assert.Equal(2, uuid.ErrorNr)
            Dim change As New Frm_Wait_With_Progress_DebugMessage With {.Frm_Parent = main, .WorkIndex = 2, .Argument1 = 2}
            change.ShowDialog()
            Assert.Equal(0, change.ErrorNr)
            Assert.True(Logged(sql, "update RACUNI_ZAGLAVLJE set rz_fis_type = @rz_fis_type where rz_id_pk = @rz_id_pk -- @rz_id_pk=4, @rz_fis_type=-1"))
        End Using
    End Sub

    ' Runs a form's job to its end: pumps the message loop until the form has a DialogResult.
    Private Shared Sub WaitFor(frm As Form, Optional seconds As Integer = 120)
        Dim until As Date = Now.AddSeconds(seconds)
        While frm.DialogResult = DialogResult.None AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ' Standard test database: the tables are built and written stage by stage through the form's own
    ' worker steps (a whole START run is the same steps in a row and takes minutes under Mono); every
    ' article that the touch screen groups and note links name is among those written.
    <Fact>
    Public Sub Standard_test_database_writes_its_tables()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Connect(sql)
            Dim frm As New frm_TestPodaci_BAZA_STANDARD With {.Frm_Parent = New frm_pub_M_A_I_N, .ProgressWait_miliSec = 0}
            frm.bw_main = New ComponentModel.BackgroundWorker With {.WorkerReportsProgress = True}
            frm.FILL_ALL_DATATABLES()
            Assert.False(frm.INSERT_Dtable_GRUPE_PDV())
            Assert.False(frm.INSERT_Dtable_GRUPE_ARTIKALA())
            Assert.False(frm.INSERT_Dtable_ARTIKLI())
            Dim log = sql.LogLines()
            Dim ids As New HashSet(Of Integer)
            For Each r As DataRow In frm.Get_Grupe_TouchScreen_Artikli_DataTable().Rows : ids.Add(CInt(r("ar_id_pk"))) : Next
            For Each r As DataRow In frm.Get_Napomene_Artikli_DataTable().Rows : ids.Add(CInt(r("artikal_id"))) : Next
            Assert.Equal(ids.Count, log.Count(Function(l) l.StartsWith("EXEC Osnovno_Insert_ARTIKLI ")))
            Assert.Equal(frm.Get_PDV_Grupe_DataTable().Rows.Count, log.Count(Function(l) l.StartsWith("EXEC Osnovno_Insert_GRUPE_PDV ")))
        End Using
    End Sub

    ' Invoice generator: the settings form's OK hands its values on; two days of receipts go in, the
    ' receipts with a company also as offers (numbered by the database).
    <Fact>
    Public Sub Invoice_generator_writes_receipts_for_each_day()
        Using sql = SqlStandIn.Start(NewDataFolder()), ans As New Answerer(DialogResult.OK)
            Current_MAIN_object = New cls_db(Connect(sql)).DBase_MAIN_Get_ALL_WORKING_TABLES()
            Dim main As New frm_pub_M_A_I_N
            Dim edit As New frm_TestPodaci_GENERATOR_RACUNA_EDIT
            edit.frm_alati_generator_racuna_edit_Load(Nothing, EventArgs.Empty)
            edit.DateTimePicker_START.Value = New Date(2025, 3, 1)
            edit.DateTimePicker_END.Value = New Date(2025, 3, 2)
            edit.NumericUpDown_Iznos.Value = 100
            edit.NumericUpDown_MaxOdstupanje.Value = 20
            CallPrivate(edit, "btn_OK_Click", Nothing, EventArgs.Empty)
            Assert.Equal(DialogResult.OK, edit.DialogResult)
            Assert.Equal(2, edit.CurrentGenerRacSettings_Obj.Calc_BrojDana)
            Assert.Equal(200.0, edit.CurrentGenerRacSettings_Obj.Calc_UkupniPromet)
            Dim frm As New frm_TestPodaci_GENERATOR_RACUNA_PROGRESS With {.Frm_Parent = main}
            frm.SetData(edit.CurrentGenerRacSettings_Obj)
            frm.Show()
            CallPrivate(frm, "btn_MAIN_Click", Nothing, EventArgs.Empty)
            WaitFor(frm, 60)
            Assert.True(frm.DialogResult = DialogResult.OK, String.Join(" | ", ans.Texts))
            Dim days = sql.LogLines().Where(Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL")).
                Select(Function(l) l.Substring(l.IndexOf("@rz_day=") + 8, 10)).Distinct().ToList()
            Assert.Equal({"2025-03-01", "2025-03-02"}, days)
            Assert.True(Logged(sql, "EXEC Management_Insert_PONUDA_ALL @RetVal_ID=NULL, @pnz_broj=1,"))
        End Using
    End Sub

    ' Invoice generator on a database without articles: no receipt can have items, so each day ends
    ' with none instead of waiting for its total.
    <Fact>
    Public Sub Invoice_generator_ends_the_days_when_there_are_no_articles()
        Using sql = SqlStandIn.Start(NewDataFolder()), ans As New Answerer(DialogResult.OK)
            Current_MAIN_object = New cls_db(Connect(sql)).DBase_MAIN_Get_ALL_WORKING_TABLES()
            Current_MAIN_object.DataTable_Artikli.Rows.Clear()
            Dim edit As New frm_TestPodaci_GENERATOR_RACUNA_EDIT
            edit.frm_alati_generator_racuna_edit_Load(Nothing, EventArgs.Empty)
            edit.DateTimePicker_START.Value = New Date(2025, 3, 1)
            edit.DateTimePicker_END.Value = New Date(2025, 3, 2)
            edit.NumericUpDown_Iznos.Value = 100
            edit.NumericUpDown_MaxOdstupanje.Value = 20
            CallPrivate(edit, "btn_OK_Click", Nothing, EventArgs.Empty)
            Dim frm As New frm_TestPodaci_GENERATOR_RACUNA_PROGRESS With {.Frm_Parent = New frm_pub_M_A_I_N}
            frm.SetData(edit.CurrentGenerRacSettings_Obj)
            frm.Show()
            CallPrivate(frm, "btn_MAIN_Click", Nothing, EventArgs.Empty)
            WaitFor(frm, 30)
            Dim result As DialogResult = frm.DialogResult
            frm.UserAbortFlag = True
            Assert.Equal(DialogResult.OK, result)
            Assert.DoesNotContain(sql.LogLines(), Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN"))
        End Using
    End Sub

    ' The daily amount the generator aims at lies in [amount - deviation, amount + deviation).
    <Fact>
    Public Sub Generator_daily_amount_stays_in_its_range()
        Dim frm As New frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
        For i = 1 To 200
            Dim v = frm.GetRandomIntegerValue(1000, 200)
            Assert.InRange(v, 800, 1199)
        Next
        Assert.Equal(500, frm.GetRandomIntegerValue(500, 0))
    End Sub

    ' Test invoices: all receipts are read and checked one by one.
    <Fact>
    Public Sub Test_of_invoices_checks_every_receipt()
        Using sql = SqlStandIn.Start(NewDataFolder()), ans As New Answerer(DialogResult.OK)
            Connect(sql)
            Dim wait As New frm_pub_WAIT With {.var_Enum_DB_WAIT = Enum_DB_WAIT.SVI_RACUNI}
            wait.ShowDialog()
            Assert.Equal(DialogResult.OK, wait.DialogResult)
            Dim main As New frm_pub_M_A_I_N
            Dim frm As New frm_Akcije_TEST_RACUNA With {.Frm_Parent = main}
            frm.SetData(CType(wait.ResObj, DataTable))
            CallPrivate(frm, "btn_OK_Click", Nothing, EventArgs.Empty)
            WaitFor(frm)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal(4, sql.LogLines().Count(Function(l) l.StartsWith("EXEC Pregledi_Get_RACUN_BY_ID")))
            Assert.Equal(0, frm.Error_Counter_TOTAL)
        End Using
    End Sub

    ' External stock: the opening receipt takes only the rows found in the destination with stock and
    ' value, on the destination's raw material and VAT group.
    <Fact>
    Public Sub External_stock_becomes_an_opening_receipt_of_the_good_rows()
        Dim src As New DataTable
        For Each c In {"SirID", "SirSifra", "SirName", "SirPovNak", "KolicinaNaSkladistu", "VrijednostZalihe"}
            src.Columns.Add(c, If(c.StartsWith("Sir") AndAlso c <> "SirPovNak" AndAlso c <> "SirID", GetType(String), GetType(Double)))
        Next
        src.Rows.Add(1, "1", "Kava", 0, 2, 30)
        src.Rows.Add(2, "2", "Mlijeko", 0.5, 0, 0)
        src.Rows.Add(3, "9", "Nepoznato", 0, 5, 10)
        Dim stanje As New cls_sklad_stanje_detaljno
        stanje.ResultListDView_STANJE_SKLADISTA = src.DefaultView
        Dim dest As New DataTable
        dest.Columns.Add("si_id_pk", GetType(Integer)) : dest.Columns.Add("si_ime", GetType(String))
        dest.Columns.Add("si_sifra", GetType(String)) : dest.Columns.Add("si_pdv_id_fk", GetType(Integer))
        dest.Columns.Add("si_povratna_naknada", GetType(Double))
        dest.Rows.Add(11, "Kava", "1", 2, 0) : dest.Rows.Add(12, "Mlijeko", "2", 2, 0.5)
        Dim doc As New cls_temp_stanje_skladista_to_document(stanje, dest)
        Dim primka = mod_object_to_object_Get_PRIMKA_From_STANJE_SKLADISTA(doc)
        Assert.Equal(1, primka.SirovineList_DTable.Rows.Count)
        Dim line = primka.SirovineList_DTable.Rows(0)
        Assert.Equal(11, CInt(line("ps_si_id_fk")))
        Assert.Equal(2, CInt(line("ps_pdv_id_fk")))
        Assert.Equal(15.0, CDbl(line("ps_si_cijena_osnovna_netto")))
        Assert.Equal(30.0, primka.Iznos_Netto)
    End Sub

    ' Excel article import: the sheet's description column reaches the article row that is written
    ' as ar_description.
    <Fact>
    Public Sub Article_import_keeps_the_description()
        Dim sheet As New DataTable
        For Each c In {"SIFRA", "KPD", "NAZIV ARTIKLA", "CIJENA", "CIJENA POPUST 1", "CIJENA POPUST 2", "JMJ", "KATEG", "GRUPA PICA",
                       "PDV (%)", "PNP (%)", "GRUPA ARTIKALA", "TSCR GRUPA", "LOK ISPORUKE", "BOJA 1-24", "VEL 1-3", "BARKOD", "OPIS ARTIKLA", "TIP"}
            sheet.Columns.Add(c, GetType(Object))
        Next
        sheet.Rows.Add(7, "", "Pivo 0,5", 3.5, DBNull.Value, DBNull.Value, "kom", "PIĆE", "PIVO", 25, 3, "Pića", "Pivo", "Šank", 1, 1, "",
                       "Točeno pivo", "")
        Dim ds As New DataSet
        ds.Tables.Add(sheet)
        Dim excel As New cls_excel_advanced(ds)
        Assert.Equal(1, excel.DTable_ARTIKLI.Rows.Count)
        Assert.Equal(CObj("Točeno pivo"), excel.DTable_ARTIKLI.Rows(0)("ar_description"))
    End Sub

    ' Test of invoices: a receipt that is not found stops the run; the log tells of the error, not of a
    ' successful test.
    <Fact>
    Public Sub Test_of_invoices_reports_a_run_stopped_by_a_missing_receipt()
        Dim dir As String = NewDataFolder()
        File.WriteAllText(Path.Combine(dir, "Pregledi_Get_RACUN_BY_ID@rz_id_pk=3.txt"), "RESULTSET" & vbLf & "COLUMNS rz_id_pk:int" & vbLf)
        Using sql = SqlStandIn.Start(dir), ans As New Answerer(DialogResult.OK)
            Connect(sql)
            Dim ids As New DataTable
            ids.Columns.Add("rz_id_pk", GetType(Integer))
            ids.Rows.Add(1) : ids.Rows.Add(3) : ids.Rows.Add(4)
            Dim main As New frm_pub_M_A_I_N
            Dim frm As New frm_Akcije_TEST_RACUNA With {.Frm_Parent = main}
            frm.SetData(ids)
            CallPrivate(frm, "btn_OK_Click", Nothing, EventArgs.Empty)
            WaitFor(frm)
            Dim log As String = CType(GetType(frm_pub_M_A_I_N).GetField("page_Main", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), uc_main).TextBox_Output.Text
            Assert.Contains("prekinut zbog greške", log)
            Assert.DoesNotContain("uspješno završen", log)
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    ' Test warehouse: a database that fails every day (here it is gone once the run starts) gives
    ' one error a day and the run ends; the failing day used to be tried again without end (the
    ' timer stops such a run). The worker's steps run on the test thread, as in the standard
    ' database's test.
    <Fact>
    Public Sub Warehouse_generator_moves_past_a_failing_day()
        Using sql = SqlStandIn.Start(NewDataFolder()), ans As New Answerer(DialogResult.OK)
            Current_MAIN_object = New cls_db(Connect(sql)).DBase_MAIN_Get_ALL_WORKING_TABLES()
            Dim frm As New frm_TestPodaci_SKLADISTE With {.Frm_Parent = New frm_pub_M_A_I_N, .ProgressWait_miliSec = 0}
            frm.bw_main = New ComponentModel.BackgroundWorker With {.WorkerReportsProgress = True}
            frm.SelDay_START = New Date(2025, 3, 1)
            frm.SelDay_END = New Date(2025, 3, 2)
            frm.Calc_BrojDana = 2
            frm.Use_PRIMKA = True
            sql.Dispose()
            Using stopper As New Timer With {.Interval = 20000}
                AddHandler stopper.Tick, Sub() frm.UserAbortFlag = True
                stopper.Start()
                CallPrivate(frm, "bw_main_DoWork", Nothing, Nothing)
            End Using
            Assert.False(frm.UserAbortFlag)
            Assert.Equal(2, frm.ErrorNr)
        End Using
    End Sub

    ' Invoice generator, combined payment split over a list of two payment methods: always those two;
    ' the draw of a third method used to repeat without end.
    <Fact>
    Public Sub Payment_split_over_two_methods_gives_both()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Current_MAIN_object = New cls_db(Connect(sql)).DBase_MAIN_Get_ALL_WORKING_TABLES()
        End Using
        Current_MAIN_object.DataTable_Placanje.Rows.RemoveAt(2)
        Dim counts As New List(Of Integer)
        Dim split As New Threading.Thread(
            Sub()
                For i = 1 To 50
                    counts.Add(mod_main_object_Get_NACINI_PLACANJA_TOTAL(100).Rows.Count)
                Next
            End Sub)
        split.IsBackground = True
        split.Start()
        If Not split.Join(10000) Then
            ' A draw that waits for a third method ends once a row takes a new ID, so the run can close.
            Dim newId As Integer = 100
            Do Until split.Join(500)
                Current_MAIN_object.DataTable_Placanje.Rows(0)("np_id_pk") = newId
                newId += 1
            Loop
        End If
        Assert.Equal(Enumerable.Repeat(2, 50), counts)
    End Sub

    ' Invoice generator: a receipt that got a JIR was sent at its own time, not before that time was set.
    <Fact>
    Public Sub Invoice_generator_sends_a_receipt_with_a_jir_at_its_own_time()
        Using sql = SqlStandIn.Start(NewDataFolder()), ans As New Answerer(DialogResult.OK)
            Current_MAIN_object = New cls_db(Connect(sql)).DBase_MAIN_Get_ALL_WORKING_TABLES()
            Dim edit As New frm_TestPodaci_GENERATOR_RACUNA_EDIT
            edit.frm_alati_generator_racuna_edit_Load(Nothing, EventArgs.Empty)
            edit.DateTimePicker_START.Value = New Date(2025, 3, 1)
            edit.DateTimePicker_END.Value = New Date(2025, 3, 1)
            edit.NumericUpDown_Iznos.Value = 100
            CallPrivate(edit, "btn_OK_Click", Nothing, EventArgs.Empty)
            Dim frm As New frm_TestPodaci_GENERATOR_RACUNA_PROGRESS With {.Frm_Parent = New frm_pub_M_A_I_N}
            frm.SetData(edit.CurrentGenerRacSettings_Obj)
            frm.Show()
            CallPrivate(frm, "btn_MAIN_Click", Nothing, EventArgs.Empty)
            WaitFor(frm, 60)
            Dim param = Function(l As String, n As String) l.Substring(l.IndexOf("@" & n & "=") + n.Length + 2).Split({", @"}, StringSplitOptions.None)(0)
            Dim sent = sql.LogLines().Where(Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL") AndAlso param(l, "rz_fis_jir").Contains("X")).ToList()
            Assert.NotEmpty(sent)
            For Each l In sent
                Assert.Equal(param(l, "rz_vrijeme"), param(l, "rz_fis_vrijeme_slanja"))
            Next
        End Using
    End Sub

    ' Test of invoices: a receipt with an item that has PNP but no PDV rate passes the total check.
    <Fact>
    Public Sub Receipt_with_an_item_without_a_pdv_rate_passes_the_tax_checks()
        Dim dir As String = NewDataFolder()
        Dim lines = File.ReadAllLines(Path.Combine(dir, "Pregledi_Get_RACUN_BY_ID.txt")).ToList()
        Dim head As Integer = lines.FindIndex(Function(l) l.StartsWith("ROW "))
        lines(head) = lines(head).Replace("|12.50|2.50|0.00|12.50|", "|22.80|2.50|0.30|22.80|")
        lines.Add("ROW 2|2|1.000|10.30|10.30|0.00|0.30|NULL||0.00|1|PNP (3%)|3.00")
        File.WriteAllLines(Path.Combine(dir, "Pregledi_Get_RACUN_BY_ID@rz_id_pk=5.txt"), lines)
        Using sql = SqlStandIn.Start(dir)
            Dim racun = New cls_db(Connect(sql)).DBase_Get_RACUN_BY_ID(5)
            Assert.Equal(22.8, racun.Total_Ukupno)
            Assert.Equal("", racun.Fiskalizacija_Check_Errors())
        End Using
    End Sub

End Class
