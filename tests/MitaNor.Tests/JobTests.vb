' One test a job of 006 (shared/JOBS.md), through the part's own forms and classes as frm_pub_MAIN
' joins them: frm_pub_WAIT loads, the job's wait form sends. The POS database is the SQL Server
' stand-in with data/ugo or data/mal; the central server's part is the demo mode the code sets, but
' for the daily report and one article sync, run with demo off against the stand-in's CENTRALA database.
Public Class JobTests

    ' A copy of data/<name>: the stand-in rewrites table files on UPDATE / DELETE.
    Friend Shared Function DataFolder(name As String) As String
        ' Each call makes a new folder under the temp directory, named with a GUID. That way no
        ' test sees table files that an earlier test's UPDATE or DELETE rewrote. The folders are
        ' not removed afterwards.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "mitanor_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' Only the top-level files of data/<name> beside the test assembly are copied; subfolders
        ' are not.
        For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        Return dir
    End Function

    ' Points the settings at the stand-in the way frm_pub_POSTAVKE does.
    Friend Shared Sub Configure(sql As SqlStandIn, posDatabase As String, blue_pos_type As Integer)
        ' These are shared module-level settings read by every job in the process, so each test
        ' calls Configure before loading anything. Both connection strings point at the same
        ' server process and differ only in the catalog.
        PubVar_settings_CONN_STRING_BLUE_POS = sql.ConnectionString(posDatabase)
        PubVar_settings_CONN_STRING_EXTERNAL = sql.ConnectionString("CENTRALA")
        PubVar_settings_BLUE_POS_TYPE = blue_pos_type
        ' Demo is the default. Tests that switch it off set it back to True, so later tests start
        ' from the same state.
        PubVar_settings_IS_DEMO = True
    End Sub

    ' frm_pub_WAIT as frm_pub_MAIN runs it: the action (and argument) set, then ShowDialog.
    Friend Shared Function Load(action As Enum_DB_Wait, Optional argument As Object = Nothing) As frm_pub_WAIT
        Dim frm As New frm_pub_WAIT
        ' The action and argument must be set before ShowDialog, because the form runs its work
        ' while it is shown. ShowDialog returns only once the form has closed, so DialogResult and
        ' ResObj are final when the form is returned.
        frm.enum_IndexDBAction = action
        frm.ArgumentObj = argument
        frm.ShowDialog()
        Return frm
    End Function

    Friend Shared Function Count(sql As SqlStandIn, text As String) As Integer
        ' Counts the log lines that contain the text, not the occurrences within them. A bare
        ' procedure name therefore counts every call of it, whatever its parameters.
        Return sql.LogLines().Count(Function(l) l.Contains(text))
    End Function

    ' The article sync as frm_pub_MAIN runs it: the list loads, the wait form writes it.
    Friend Shared Function SyncUgo() As frm_ugo_SYNC_ARTIKLI_WAIT
        Dim loaded = Load(Enum_DB_Wait.SINHRONIZACIJA_ARTIKALA_UGO)
        ' The load must end in OK before ResObj is cast. For catering, ResObj is a DataSet, and
        ' the wait form takes its raw-material table from the main form rather than from ResObj.
        Assert.Equal(DialogResult.OK, loaded.DialogResult)
        Dim main As New frm_ugo_SYNC_ARTIKLI_MAIN
        main.SetData(CType(loaded.ResObj, DataSet))
        Dim frm As New frm_ugo_SYNC_ARTIKLI_WAIT
        frm.Frm_Parent = main
        ' pub_External_DTable_SIROVINE is read after main.SetData, so SetData must run first.
        frm.Sirovine_DTable = main.pub_External_DTable_SIROVINE
        frm.ShowDialog()
        Return frm
    End Function

    Friend Shared Function SyncMal() As frm_mal_SYNC_ARTIKLI_WAIT
        ' Unlike SyncUgo, the load's DialogResult is not asserted here. The same DataTable from
        ' ResObj is given to both the main form and the wait form.
        Dim loaded = Load(Enum_DB_Wait.SINHRONIZACIJA_ARTIKALA_MAL)
        Dim main As New frm_mal_SYNC_ARTIKLI_MAIN
        main.SetData(CType(loaded.ResObj, DataTable))
        Dim frm As New frm_mal_SYNC_ARTIKLI_WAIT
        frm.Frm_Parent = main
        frm.Artikli_DTable = CType(loaded.ResObj, DataTable)
        frm.ShowDialog()
        Return frm
    End Function

    ' The goods receipts upload as frm_pub_MAIN runs it: the list loads, the wait form sends and marks them.
    Friend Shared Function SendReceipts() As frm_mal_PRIMKE_WAIT
        Dim loaded = Load(Enum_DB_Wait.PRIMKE_MAL)
        Dim main As New frm_mal_PRIMKE_MAIN
        main.SetData(CType(loaded.ResObj, DataTable))
        Dim frm As New frm_mal_PRIMKE_WAIT
        frm.Frm_Parent = main
        ' The receipt list is taken from the main form, so it is only filled once main.SetData has
        ' run.
        frm.Primke_DTable = main.pub_ListaPrimki_DTable
        frm.ShowDialog()
        Return frm
    End Function

    <Fact>
    Public Sub Catering_article_sync_writes_every_raw_material()
        Using sql = SqlStandIn.Start(DataFolder("ugo"))
            Configure(sql, "BLUEPOS_UGO", 0)
            ' A zero error count together with the log counts below shows the whole list went
            ' through. Exactly one statement deactivates the raw materials.
            Assert.Equal(0, SyncUgo().Cntr_ERR)
            Assert.Equal(1, Count(sql, "UPDATE SIROVINE SET si_active = 0"))
            ' Inserts and updates are summed, so the test holds whichever of the two each raw
            ' material takes. Nine matches the row count of the demo list's second table, as
            ' asserted in RuleTests.
            Assert.Equal(9, Count(sql, "Osnovno_Insert_SIROVINE") + Count(sql, "Osnovno_Update_SIROVINE"))
        End Using
    End Sub

    <Fact>
    Public Sub Retail_article_sync_writes_every_article()
        Using sql = SqlStandIn.Start(DataFolder("mal"))
            Configure(sql, "BLUEPOS_MAL", 1)
            Assert.Equal(0, SyncMal().Cntr_ERR)
            ' Sixteen matches the row count of the demo retail list asserted in RuleTests, one
            ' insert or update per article.
            Assert.Equal(16, Count(sql, "Osnovno_Insert_ARTIKLI") + Count(sql, "Osnovno_Update_ARTIKLI"))
        End Using
    End Sub

    ' Demo off: the lists are the central database's functions (_BlueListaSirovina(),
    ' _BlueListaArtikala(@cSifra_poslovnice)); their rows reach the POS database with their values.
    <Fact>
    Public Sub Article_sync_with_demo_off_writes_the_central_lists()
        Using sql = SqlStandIn.Start(DataFolder("ugo"))
            Configure(sql, "BLUEPOS_UGO", 0)
            ' Demo is turned off only around the sync and set back before the asserts, so a
            ' failing assert still leaves the default for later tests.
            PubVar_settings_IS_DEMO = False
            Dim frm = SyncUgo()
            PubVar_settings_IS_DEMO = True
            Assert.Equal(0, frm.Cntr_ERR)
            ' The expected text ends with a comma, so it pins the leading parameters of the call
            ' and ignores the rest of the line.
            Assert.Equal(1, Count(sql, "EXEC Osnovno_Insert_SIROVINE @si_sifra=S10, @si_ime=Mineralna voda, @si_jmj=kom, @si_grupa_fk=60, @si_kategorija_fk=1, @si_min_kolicina=0, @si_povratna_naknada=0.5, @si_kalo=0,"))
        End Using
        Using sql = SqlStandIn.Start(DataFolder("mal"))
            Configure(sql, "BLUEPOS_MAL", 1)
            PubVar_settings_IS_DEMO = False
            Dim frm = SyncMal()
            PubVar_settings_IS_DEMO = True
            Assert.Equal(0, frm.Cntr_ERR)
            ' An existing article is written through Update, keyed by @ar_id_pk. The new article
            ' in the next assert is written through Insert, which carries no id.
            Assert.Equal(1, Count(sql, "EXEC Osnovno_Update_ARTIKLI @ar_id_pk=1, @ar_sifra=1, @ar_kpd_sifra=NULL, @ar_barcode=1134906007677, @ar_naziv=Esspresso, @ar_jmj=šal, @ar_pdv_fk=1, @ar_cijena_vpc=6, @ar_cijena_mpc_1=7.5, @ar_cijena_mpc_2=7, @ar_cijena_mpc_3=6.5,"))
            Assert.Equal(1, Count(sql, "EXEC Osnovno_Insert_ARTIKLI @ar_sifra=21, @ar_kpd_sifra=NULL, @ar_barcode=3850000000212, @ar_naziv=Sok od naranče, @ar_jmj=kom, @ar_pdv_fk=1, @ar_cijena_vpc=12, @ar_cijena_mpc_1=15, @ar_cijena_mpc_2=14, @ar_cijena_mpc_3=13, @ar_min_kol=0, @ar_grupa_fk=50, @ar_povratna_naknada=0.5,"))
            ' An article without a VAT rate (no tax group) keeps its retail price as its net price.
            Assert.Equal(1, Count(sql, "@ar_naziv=Vrecica, @ar_jmj=kom, @ar_pdv_fk=NULL, @ar_cijena_vpc=0.5, @ar_cijena_mpc_1=0.5,"))
        End Using
    End Sub

    <Fact>
    Public Sub Daily_report_is_read_for_the_day_and_sent()
        Using sql = SqlStandIn.Start(DataFolder("mal"))
            Configure(sql, "BLUEPOS_MAL", 1)
            PubVar_settings_IS_DEMO = False
            Dim day As New Date(2024, 3, 9)
            ' The day is the load's argument, and the same Date later goes to the main form and to
            ' the wait form as CurDay.
            Dim loaded = Load(Enum_DB_Wait.PRODANI_ARTIKALI_MAL, day)
            Dim report = CType(loaded.ResObj, DataTable)
            Assert.Equal(3, report.Rows.Count)
            ' A single query on the receipt header table shows the report is read once for the
            ' whole day.
            Assert.Equal(1, Count(sql, "FROM RACUNI_ZAGLAVLJE"))
            Dim main As New frm_mal_DNEVNI_IZVJESTAJ_MAIN
            main.SetData(day, report)
            Dim frm As New frm_mal_DNEVNI_IZVJESTAJ_WAIT
            frm.Frm_Parent = main
            frm.CurDay = day
            frm.MainDTable = report
            ' The wait form writes its progress into the main form's txt_debug, which the assert
            ' below reads.
            frm.ShowDialog()
            PubVar_settings_IS_DEMO = True
            Assert.Equal(0, frm.Cntr_ERR)
            Assert.Contains("OBRAĐENO    Naziv: Cappuccino", main.txt_debug.Text)
            ' Three calls, one for each of the three report rows, each carrying the same branch
            ' value and the day at midnight.
            Assert.Equal(3, Count(sql, "EXEC _BlueDnevniUtrosak @cError=NULL, @cUtr_sifra_poslovnice=12, @dUtr_datum=2024-03-09 00:00:00"))
        End Using
    End Sub

    <Fact>
    Public Sub Goods_receipts_are_sent_and_marked()
        Using sql = SqlStandIn.Start(DataFolder("mal"))
            Configure(sql, "BLUEPOS_MAL", 1)
            Dim frm = SendReceipts()
            Assert.Equal(0, frm.Cntr_ERR)
            ' One read by id and one header update show that the data holds a single receipt,
            ' which is both sent and marked.
            Assert.Equal(1, Count(sql, "Skladiste_Get_PRIMKA_BY_ID"))
            Assert.Equal(1, Count(sql, "Skladiste_Update_PRIMKA_ZAGLAVLJE"))
            ' The progress text is read through Frm_Parent, the main form this wait form writes
            ' into.
            Assert.Contains("PREBAČENO    PRIMKA - br: P-5/2024", frm.Frm_Parent.txt_debug.Text)
        End Using
    End Sub

    ' Demo off, a receipt whose second line the central database rejects: the header and first line
    ' go in one transaction that is rolled back, so no part of the receipt stays there.
    <Fact>
    Public Sub Goods_receipt_with_a_rejected_line_leaves_nothing_stored()
        Dim dir As String = DataFolder("ugo")
        ' The data is changed before the server is started on the folder. A second line is
        ' appended to the POS database's answer for the receipt by id.
        File.AppendAllText(Path.Combine(dir, "Skladiste_Get_PRIMKA_BY_ID.txt"), "ROW S2|1|10.00|25|0|10.00|2.50|12.50|0" & vbLf)
        ' A file named after the procedure and one parameter value answers only the call for that
        ' raw material code, with an error in the output parameter.
        File.WriteAllText(Path.Combine(dir, "_BluePrimkaStavke@cPs_si_sifra=S2.txt"), "OUTPUT @cError = Nepoznata sirovina" & vbLf)
        Using sql = SqlStandIn.Start(dir)
            Configure(sql, "BLUEPOS_UGO", 0)
            PubVar_settings_IS_DEMO = False
            Dim main As New frm_ugo_PRIMKE_MAIN
            ' The same load-then-send flow as SendReceipts, but for catering, written inline
            ' because demo must be off.
            main.SetData(CType(Load(Enum_DB_Wait.PRIMKE_UGO).ResObj, DataTable))
            Dim frm As New frm_ugo_PRIMKE_WAIT
            frm.Frm_Parent = main
            frm.Primke_DTable = main.pub_ListaPrimki_DTable
            frm.ShowDialog()
            PubVar_settings_IS_DEMO = True
            ' The rejected line fails the receipt as a whole, giving one error.
            Assert.Equal(1, frm.Cntr_ERR)
            ' Keeps the transaction statements and the _BluePrimka calls, cut to their first two
            ' words so parameters don't matter. Because COMMIT lines also contain "TRANSACTION",
            ' exact equality also shows that no commit was sent.
            Dim log = sql.LogLines().Where(Function(l) l.Contains("TRANSACTION") OrElse l.StartsWith("EXEC _BluePrimka")).Select(Function(l) l.Split(" "c)(0) & " " & l.Split(" "c)(1)).ToArray()
            Assert.Equal({"BEGIN TRANSACTION", "EXEC _BluePrimkaZag", "EXEC _BluePrimkaStavke", "EXEC _BluePrimkaStavke", "ROLLBACK TRANSACTION"}, log)
        End Using
    End Sub

    ' A cancelling (storno) receipt keeps the link to the receipt it cancels when it is marked sent.
    <Fact>
    Public Sub Storno_goods_receipt_keeps_its_storno_link_when_marked()
        Dim dir As String = DataFolder("mal")
        Dim answer As String = Path.Combine(dir, "Skladiste_Get_PRIMKA_BY_ID.txt")
        ' Rewrites the trailing fields of the stored receipt row so that it carries a storno id of
        ' 20 and the sign S.
        File.WriteAllText(answer, File.ReadAllText(answer).Replace("|0|NULL|1|NULL|NULL|NULL|NULL|NULL|NULL|NULL", "|0|NULL|1|20|S|4|P-4/2024|NULL|NULL|NULL"))
        Using sql = SqlStandIn.Start(dir)
            Configure(sql, "BLUEPOS_MAL", 1)
            Dim frm = SendReceipts()
            Assert.Equal(0, frm.Cntr_ERR)
            ' The marking call must pass the storno id and sign on unchanged.
            Assert.Equal(1, Count(sql, "@pr_storno_id_fk=20, @pr_storno_sign=S,"))
        End Using
    End Sub

    <Fact>
    Public Sub Purchase_orders_are_sent_and_marked()
        Using sql = SqlStandIn.Start(DataFolder("mal"))
            Configure(sql, "BLUEPOS_MAL", 1)
            Dim loaded = Load(Enum_DB_Wait.NARUDZBENICE_MAL)
            Dim main As New frm_mal_NARUDZBENICE_MAIN
            main.SetData(CType(loaded.ResObj, DataTable))
            Dim frm As New frm_mal_NARUDZBENICE_WAIT
            frm.Frm_Parent = main
            ' As in SyncMal, the loaded table goes to both forms.
            frm.Narudzbenice_DTable = CType(loaded.ResObj, DataTable)
            frm.ShowDialog()
            Assert.Equal(0, frm.Cntr_ERR)
            Assert.Equal(1, Count(sql, "Skladiste_Get_NARUDZBENICA_BY_ID"))
            Assert.Equal(1, Count(sql, "Skladiste_Update_NARUDZBENICA_ZAGLAVLJE"))
        End Using
    End Sub

    <Fact>
    Public Sub Test_of_the_POS_database_runs_its_procedure()
        Using sql = SqlStandIn.Start(DataFolder("ugo"))
            Configure(sql, "BLUEPOS_UGO", 0)
            Dim frm = Load(Enum_DB_Wait.TEST_DATABASE_BLUE_POS_UGO1)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            ' On success the result is an empty string. RuleTests shows that a failing POS test
            ' returns its message here, still with OK.
            Assert.Equal("", CStr(frm.ResObj))
            Assert.Equal(1, Count(sql, "System_TEST_DATABASE"))
        End Using
    End Sub

    ' The central server test opens the connection; a database the server doesn't hold ends in
    ' Abort with the server's message.
    <Fact>
    Public Sub Test_of_the_central_database_connects()
        Using sql = SqlStandIn.Start(DataFolder("mal"))
            Configure(sql, "BLUEPOS_MAL", 1)
            Dim frm = Load(Enum_DB_Wait.TEST_DATABASE_EXTERNAL1)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            ' An empty m_bw_ErrMess means the connection opened.
            Assert.Equal("", frm.m_bw_ErrMess)
            ' A catalog the server does not hold makes opening the connection fail.
            PubVar_settings_CONN_STRING_EXTERNAL = sql.ConnectionString("NEMA_BAZE")
            frm = Load(Enum_DB_Wait.TEST_DATABASE_EXTERNAL1)
            ' Unlike the POS database test, this failure ends in Abort, with the message in
            ' m_bw_ErrMess.
            Assert.Equal(DialogResult.Abort, frm.DialogResult)
            Assert.NotEqual("", frm.m_bw_ErrMess)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_form_sets_the_values_the_jobs_read()
        Dim frm As New frm_pub_POSTAVKE
        ' The form is shown first so it fills its controls from the current settings; the values
        ' typed next replace them.
        frm.Show()
        frm.txt_CONN_STRING_BLUE_POS.Text = "Data Source=127.0.0.1,1500;Initial Catalog=BLUEPOS_MAL;User ID=sa;Password=x"
        frm.txt_CONN_STRING_EXTERNAL.Text = "Data Source=127.0.0.1,1500;Initial Catalog=CENTRALA;User ID=sa;Password=x"
        frm.txt_BLUE_POS_TYPE.Text = "1"
        frm.txt_WorkHour_IS_USED.Text = "1"
        frm.txt_WorkHour_PERIOD_1_HOUR_START.Text = "8"
        frm.txt_WorkHour_PERIOD_1_HOUR_END.Text = "16"
        ' A start of -1 turns a period off, as RuleTests shows for period 1.
        frm.txt_WorkHour_PERIOD_2_HOUR_START.Text = "-1"
        frm.txt_WorkHour_PERIOD_2_HOUR_END.Text = "0"
        ' The box starts checked because demo is the default that every test restores.
        Assert.True(frm.chk_IS_DEMO.Checked)
        frm.chk_IS_DEMO.Checked = False
        ' Clicking OK copies the text boxes and checkbox into the shared settings and closes the
        ' form with OK.
        frm.btn_OK.PerformClick()
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        frm.Dispose()
        Assert.Equal("Data Source=127.0.0.1,1500;Initial Catalog=CENTRALA;User ID=sa;Password=x", PubVar_settings_CONN_STRING_EXTERNAL)
        ' Only the end of the POS string is compared, so its server part is not pinned.
        Assert.EndsWith("Initial Catalog=BLUEPOS_MAL;User ID=sa;Password=x", PubVar_settings_CONN_STRING_BLUE_POS)
        Assert.Equal(1, PubVar_settings_BLUE_POS_TYPE)
        Assert.Equal(1, PubVar_settings_WorkHour_IS_USED)
        Assert.Equal(8, PubVar_settings_WorkHour_PERIOD_1_HOUR_START)
        Assert.Equal(16, PubVar_settings_WorkHour_PERIOD_1_HOUR_END)
        Assert.Equal(-1, PubVar_settings_WorkHour_PERIOD_2_HOUR_START)
        Assert.False(PubVar_settings_IS_DEMO)
        ' The form shows the values it set when it opens again.
        frm = New frm_pub_POSTAVKE
        frm.Show()
        Assert.Equal("16", frm.txt_WorkHour_PERIOD_1_HOUR_END.Text)
        Assert.False(frm.chk_IS_DEMO.Checked)
        frm.Dispose()
        ' Working hours and demo are restored because the other tests read these shared settings.
        PubVar_settings_WorkHour_IS_USED = 0
        PubVar_settings_IS_DEMO = True
    End Sub

    <Fact>
    Public Sub Exit_button_closes_the_main_form()
        Dim frm As New frm_pub_MAIN
        frm.Show()
        frm.btn_EXIT.PerformClick()
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        frm.Dispose()
    End Sub

End Class
