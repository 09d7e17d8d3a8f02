' The rules the jobs rest on: the working-hours rule for sending the daily report, the catering /
' retail branches, and the demo branches of the central server's part.
Public Class RuleTests

    ' Closes every message box that opens while action runs, and gives back their captions.
    Private Shared Function WithMessageBoxesClosed(action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name.Contains("MessageBox") Then
                                           captions.Add(f.Text)
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return captions
    End Function

    <Fact>
    Public Sub Working_hours_rule()
        Dim h As Integer = Now.Hour
        PubVar_settings_WorkHour_PERIOD_1_HOUR_START = h
        PubVar_settings_WorkHour_PERIOD_1_HOUR_END = h + 1
        PubVar_settings_WorkHour_PERIOD_2_HOUR_START = -1
        ' The check off: sending is allowed whatever the hour.
        PubVar_settings_WorkHour_IS_USED = 0
        Assert.Equal("", mod_public_RadnoVrijeme_SLANJE_IZVJESTAJA_IS_ALOWED())
        ' Inside period 1 (start inclusive).
        PubVar_settings_WorkHour_IS_USED = 1
        Assert.Equal("IN", mod_public_RadnoVrijeme_SLANJE_IZVJESTAJA_IS_ALOWED())
        ' The end hour is exclusive.
        PubVar_settings_WorkHour_PERIOD_1_HOUR_START = 0
        PubVar_settings_WorkHour_PERIOD_1_HOUR_END = h
        Assert.Equal("", mod_public_RadnoVrijeme_SLANJE_IZVJESTAJA_IS_ALOWED())
        ' Period 1 off (-1), period 2 holds the hour.
        PubVar_settings_WorkHour_PERIOD_1_HOUR_START = -1
        PubVar_settings_WorkHour_PERIOD_1_HOUR_END = 24
        PubVar_settings_WorkHour_PERIOD_2_HOUR_START = h
        PubVar_settings_WorkHour_PERIOD_2_HOUR_END = h + 1
        Assert.Equal("IN", mod_public_RadnoVrijeme_SLANJE_IZVJESTAJA_IS_ALOWED())
        ' Inside working hours the main form refuses the daily report before it asks for a day or
        ' reads the POS database.
        Using sql = SqlStandIn.Start(JobTests.DataFolder("mal"))
            JobTests.Configure(sql, "BLUEPOS_MAL", 1)
            Dim main As New frm_pub_MAIN
            Dim boxes = WithMessageBoxesClosed(Sub() main.StartOption_Main_DNEVNI_IZVJESTAJ())
            Assert.Equal(New String() {"Greška"}, boxes.ToArray())
            Assert.Equal(0, JobTests.Count(sql, "RACUNI_ZAGLAVLJE"))
            main.Dispose()
        End Using
        PubVar_settings_WorkHour_IS_USED = 0
    End Sub

    ' A catering register (type 0) has no daily report and no purchase orders: both are refused
    ' before the POS database is read.
    <Fact>
    Public Sub Catering_register_refuses_daily_report_and_purchase_orders()
        Using sql = SqlStandIn.Start(JobTests.DataFolder("ugo"))
            JobTests.Configure(sql, "BLUEPOS_UGO", 0)
            Dim main As New frm_pub_MAIN
            Dim boxes = WithMessageBoxesClosed(Sub()
                                                   main.StartOption_Main_DNEVNI_IZVJESTAJ()
                                                   main.StartOption_Main_UPLOAD_NARUDZBENICE()
                                               End Sub)
            Assert.Equal(New String() {"Greška", "Greška"}, boxes.ToArray())
            Assert.Empty(sql.LogLines().Where(Function(l) l.Contains("RACUNI_ZAGLAVLJE") Or l.Contains("NARUDZBENICA")))
            main.Dispose()
        End Using
    End Sub

    ' The catering database test runs System_TEST_DATABASE; the retail one only opens the
    ' connection.
    <Fact>
    Public Sub Catering_and_retail_database_tests_differ()
        Using sql = SqlStandIn.Start(JobTests.DataFolder("mal"))
            JobTests.Configure(sql, "BLUEPOS_MAL", 1)
            Dim frm = JobTests.Load(Enum_DB_Wait.TEST_DATABASE_BLUE_POS_MAL1)
            Assert.Equal("", CStr(frm.ResObj))
            Assert.Equal(0, JobTests.Count(sql, "System_TEST_DATABASE"))
            ' A database the server doesn't hold: the message comes back as the result, not as an
            ' Abort.
            PubVar_settings_CONN_STRING_BLUE_POS = sql.ConnectionString("NEMA_BAZE")
            frm = JobTests.Load(Enum_DB_Wait.TEST_DATABASE_BLUE_POS_UGO1)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.NotEqual("", CStr(frm.ResObj))
        End Using
    End Sub

    ' A catering goods receipt: each line gets its rabat and unit prices, rounded to cents, and
    ' the header agrees with the lines; the upload marks it sent.
    <Fact>
    Public Sub Catering_goods_receipt_lines_and_upload()
        Using sql = SqlStandIn.Start(JobTests.DataFolder("ugo"))
            JobTests.Configure(sql, "BLUEPOS_UGO", 0)
            Dim primka = New cls_ugo_DB(PubVar_settings_CONN_STRING_BLUE_POS).DBase_Get_PRIMKA_BY_ID(11)
            Dim line = primka.SirovineList_DTable.Rows(0)
            Assert.Equal(15.0, CDbl(line("ps_added_rabat_iznos")))
            Assert.Equal(85.0, CDbl(line("ps_added_jed_nab_cijena_neto")))
            Assert.Equal(21.25, CDbl(line("ps_added_jed_pdv")))
            Assert.Equal(106.25, CDbl(line("ps_added_jed_nab_cijena_bruto")))
            Assert.Equal(0.0, primka.Iznos_Offset_Total, 6)

            Dim loaded = JobTests.Load(Enum_DB_Wait.PRIMKE_UGO)
            Dim main As New frm_ugo_PRIMKE_MAIN
            main.SetData(CType(loaded.ResObj, DataTable))
            Dim frm As New frm_ugo_PRIMKE_WAIT
            frm.Frm_Parent = main
            frm.Primke_DTable = CType(loaded.ResObj, DataTable)
            frm.ShowDialog()
            Assert.Equal(0, frm.Cntr_ERR)
            Assert.Equal(1, JobTests.Count(sql, "Skladiste_Update_PRIMKA_ZAGLAVLJE"))
        End Using
    End Sub

    ' Demo mode (the code's default) answers the central server's part without a server; out of
    ' demo the same call goes to _BlueDnevniUtrosak and the server's error text is thrown.
    <Fact>
    Public Sub Demo_mode_answers_the_central_server()
        Dim ext As New cls_pub_db_EXTERNAL("Data Source=127.0.0.1,1;Initial Catalog=CENTRALA;User ID=sa;Password=x;Connect Timeout=2")
        PubVar_settings_IS_DEMO = True
        Dim ds = ext.DBase_Ugo_Get_LISTA_ARTIKALA()
        Assert.Equal(3, ds.Tables.Count)
        Assert.Equal(9, ds.Tables(1).Rows.Count)
        Assert.Equal(16, ext.DBase_Mal_Get_LISTA_ARTIKALA().Rows.Count)
        Assert.Equal(1, ext.DBase_Mal_Insert_PRODANI_ARTIKLI("9.3.2024", 1, 1, 25, 7, 3, 4.2, 0, 21))

        Dim dir As String = Path.Combine(Path.GetTempPath(), "mitanor_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "databases.txt"), "CENTRALA" & vbLf)
        File.WriteAllText(Path.Combine(dir, "_BlueDnevniUtrosak.txt"), "OUTPUT @cError = Nepoznat artikl" & vbLf)
        Using sql = SqlStandIn.Start(dir)
            PubVar_settings_IS_DEMO = False
            Try
                ext = New cls_pub_db_EXTERNAL(sql.ConnectionString("CENTRALA"))
                Dim ex = Assert.ThrowsAny(Of Exception)(Sub() ext.DBase_Mal_Insert_PRODANI_ARTIKLI(New Date(2024, 3, 9).ToString(), 1, 1, 25, 7, 3, 4.2, 0, 21))
                Assert.Equal("Nepoznat artikl", ex.Message)
                Assert.Equal(1, JobTests.Count(sql, "_BlueDnevniUtrosak"))
            Finally
                PubVar_settings_IS_DEMO = True
            End Try
        End Using
    End Sub

End Class
