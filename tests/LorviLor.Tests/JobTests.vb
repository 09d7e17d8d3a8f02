' One test a job of 004 (shared/JOBS.md), through the part's own forms and classes as
' frm_Lanrera__MAIN joins them: frm_Lanrera__WAIT asks the Lanrera stand-in (data/lanrera), the
' result form shows the answer, frm_Lanrera__WAIT_WITH_PROGRESS imports into the SQL Server
' stand-in.
Public Class JobTests

    ''' <summary>
    ''' Each name picks a folder of answers under the test run's base directory: "lanrera",
    ''' "lanrera_numbers" and "lanrera_empty" feed the Lanrera process, while "sql_new" and
    ''' "sql_existing" feed the SQL Server process.
    ''' </summary>
    Friend Shared Function DataFolder(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name)
    End Function

    ' The settings mod_startup.main sets, with the server at the stand-in.
    Friend Shared Sub Configure(lanrera As LanreraStandIn, Optional password As String = "tajna")
        ' These are shared globals that the wait forms read when they connect. Each Lanrera start
        ' takes a new free port, so every test calls Configure again after starting its own
        ' process.
        PubVar_TCP_SERVER_HOST = "127.0.0.1"
        PubVar_TCP_SERVER_PORT = lanrera.Port
        PubVar_TCP_SERVER_USER = "103"
        ' RuleTests passes a different password here to get the refused-login answer. The default
        ' value is the one the data folders accept.
        PubVar_TCP_SERVER_SIFRA = password
        ' A new licence object on every call, so no licence state from an earlier test carries
        ' over.
        PubVar_varConfig_LICENCE_WORK = New cls_settings_licence
        PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = cls_settings_licence.enum_program_types.demo
        PubVar_Dobavljac_LANRERA_Source = "LANRERA DINAMIC"
        PubVar_Dobavljac_LANRERA_Naziv = "Lanrera Trgovina d.o.o."
        ' The import test expects this exact value as @pez_dob_oib in the receipt lookup.
        PubVar_Dobavljac_LANRERA_OIB = "00000000000"
        ' Business year 2019: the import counts the 2018 invoice as outside the year, and the
        ' tests connect to BluePOS_2019 to match.
        PubVar_POSLOVNA_GODINA = 2019
    End Sub

    ' frm_Lanrera__WAIT as the StartOption_* subs run it.
    Friend Shared Function Load(action As Enum_DB_Wait) As frm_Lanrera__WAIT
        Dim frm As New frm_Lanrera__WAIT()
        frm.enum_IndexDBAction = action
        ' ShowDialog returns once the form closes itself after its work. DialogResult, ResObj and
        ' m_bw_ErrMess are read only after that, giving OK or Abort and the result or error text.
        frm.ShowDialog()
        Return frm
    End Function

    Friend Shared Function Import(invoices As cls_lanrera_PARTNER_FAKTURE) As cls_progress
        Dim frm As New frm_Lanrera__WAIT_WITH_PROGRESS()
        ' CurObj is set before ShowDialog, because the form imports whatever it holds once shown.
        frm.CurObj = invoices
        frm.ShowDialog()
        Return frm.oRes
    End Function

    Friend Shared Function Invoices(Optional folder As String = "lanrera") As cls_lanrera_PARTNER_FAKTURE
        ' The result object is complete before the Using stops the Lanrera process. Later import
        ' tests then need only the SQL Server side.
        Using lanrera = LanreraStandIn.Start(DataFolder(folder))
            Configure(lanrera)
            Return CType(Load(Enum_DB_Wait.PARTNER_FAKTURE).ResObj, cls_lanrera_PARTNER_FAKTURE)
        End Using
    End Function

    <Fact>
    Public Sub Test_server_answers_the_echo()
        Using lanrera = LanreraStandIn.Start(DataFolder("lanrera"))
            Configure(lanrera)
            Dim frm = Load(Enum_DB_Wait.TEST_SERVER)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal("ECHO_OK", frm.ResObj)
        End Using
    End Sub

    <Fact>
    Public Sub Delivery_places_are_shown_in_the_grid()
        Using lanrera = LanreraStandIn.Start(DataFolder("lanrera"))
            Configure(lanrera)
            Dim places = CType(Load(Enum_DB_Wait.PARTNER_DOSTAVNA_MJESTA).ResObj, cls_lanrera_PARTNER_DOSTAVNA_MJESTA)
            ' Rows(1) is the second of the two places; the form's count label confirms two rows.
            Dim row = places.DTable_Artikli_DOSTAVNA_MJESTA.Rows(1)
            Assert.Equal("Bistro | Primjer", row("NAZIV"))
            Assert.Equal("", row("DJELATNOST"))
            Assert.Equal("NE", row("AUTORIZACIJA_OK"))
            Dim frm As New frm_Lanrera_PARTNER_DOSTAVNA_MJESTA()
            frm.SetData(places)
            Assert.Equal("Broj stavki u listi: 2", frm.lbl_grid_count.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Open_items_statement_sums_debit_credit_and_balance()
        Using lanrera = LanreraStandIn.Start(DataFolder("lanrera"))
            Configure(lanrera)
            Dim ios = CType(Load(Enum_DB_Wait.PARTNER_IOS).ResObj, cls_lanrera_PARTNER_IOS)
            Assert.Equal(1927.5, ios.Total_DUG, 2)
            Assert.Equal(300.5, ios.Total_POT, 2)
            ' Worked numbers: the balance is debit minus credit, 1927.5 - 300.5 = 1627.0, compared
            ' to two decimals.
            Assert.Equal(1627.0, ios.Total_SALDO, 2)
            Assert.Equal(New Date(2019, 4, 3), ios.DTable_IOS.Rows(0)("var_DATUM_DOSPJECA"))
            ' A missing last payment date stays DBNull in the IOS table. A missing delivery date
            ' on an invoice becomes Date.MinValue instead.
            Assert.Equal(DBNull.Value, ios.DTable_IOS.Rows(0)("var_DATUM_ZADNJE_UPLATE"))
        End Using
    End Sub

    <Fact>
    Public Sub Supplier_invoices_are_listed_with_their_lines()
        Dim invoices = JobTests.Invoices()
        Assert.Equal(2, invoices.Primke_List.Count)
        Assert.Equal(786.44, invoices.Count_UKUPNO, 2)
        Dim invoice = invoices.Get_Primka_By_BROJ_RACUNA("R-19-00231")
        Assert.Equal(New DateTime(2019, 3, 4, 10, 15, 0), invoice.var_DATUM_RACUNA)
        Assert.Equal(Date.MinValue, invoice.var_DATUM_ISPORUKE)
        Assert.Equal(513.0, CDbl(invoice.DTable_ARTIKLI.Rows(1)("var_IZNOS_BEZ_POREZA")), 2)
        Assert.Equal(2, invoice.DTable_POREZI.Rows.Count)
        ' Opened from the main form's option: once the form is shown, the grid's last row (latest
        ' date) is still the active one and its invoice is shown beside it.
        Using lanrera = LanreraStandIn.Start(DataFolder("lanrera"))
            Configure(lanrera)
            Dim shown As String = Nothing
            ' This WinForms timer also ticks inside the modal loop of StartOption_PARTNER_FAKTURE,
            ' which would otherwise block the test.
            Dim tick As New Timer With {.Interval = 300}
            AddHandler tick.Tick,
                Sub()
                    Dim frm = Application.OpenForms.OfType(Of frm_Lanrera_PARTNER_FAKTURE)().FirstOrDefault()
                    If frm Is Nothing OrElse Not frm.Visible Then Return
                    ' Stopping first keeps the handler from acting twice. Cancel then closes the
                    ' form so StartOption_PARTNER_FAKTURE can return.
                    tick.Stop()
                    shown = frm.lbl_detalji_BROJ_RACUNA.Text
                    frm.UltraButton_Cancel.PerformClick()
                End Sub
            tick.Start()
            Dim main As New frm_Lanrera__MAIN()
            main.StartOption_PARTNER_FAKTURE()
            tick.Dispose()
            main.Dispose()
            Assert.Equal("R-19-00231", shown)
        End Using
    End Sub

    ' The 2019 invoice is looked up and written as an external receipt; the 2018 one is outside
    ' the business year and never reaches the database.
    <Fact>
    Public Sub Import_writes_business_year_invoices_as_external_receipts()
        Dim invoices = JobTests.Invoices()
        Using sql = SqlStandIn.Start(DataFolder("sql_new"))
            PubVar_DB_CONNECTION_STRING = sql.ConnectionString("BluePOS_2019")
            Dim result = Import(invoices)
            ' Two invoices: one inserted, one outside the business year, and no errors.
            Assert.Equal(1, result.Main_Counter_INSERTED)
            Assert.Equal(1, result.Main_Counter_IZVAN_POSL_GODINE)
            Assert.Equal(0, result.Main_Counter_ERROR)
            Dim log = sql.LogLines()
            ' Only the 2019 invoice is looked up, by its number and the OIB set in Configure.
            Assert.Equal(1, log.Count(Function(l) l.Contains("Skladiste_Get_PRIMKE_EXTERNAL_LIST") AndAlso l.Contains("@pez_broj=R-19-00231") AndAlso l.Contains("@pez_dob_oib=00000000000")))
            Dim insert = log.Single(Function(l) l.Contains("Skladiste_Insert_PRIMKA_EXTERNAL_ALL"))
            Assert.Contains("@pez_broj=R-19-00231", insert)
            Assert.Contains("@pez_uk_MPC=675.69", insert)
            ' The 2018 invoice appears in no logged call at all, lookup or insert.
            Assert.DoesNotContain(log, Function(l) l.Contains("R-18-01990"))
        End Using
    End Sub

    ' An invoice numbered as fiscal invoices are (number/office/register), with an item code that
    ' starts with zeros, is found by its number and written with number and code as sent.
    <Fact>
    Public Sub Import_keeps_invoice_number_and_item_code_as_sent()
        Dim invoices = JobTests.Invoices("lanrera_numbers")
        Assert.NotNull(invoices.Get_Primka_By_BROJ_RACUNA("17/VP1/2"))
        Using sql = SqlStandIn.Start(DataFolder("sql_new"))
            PubVar_DB_CONNECTION_STRING = sql.ConnectionString("BluePOS_2019")
            Dim result = Import(invoices)
            Assert.Equal(1, result.Main_Counter_INSERTED)
            Dim insert = sql.LogLines().Single(Function(l) l.Contains("Skladiste_Insert_PRIMKA_EXTERNAL_ALL"))
            ' The trailing comma shows the slashed number is written whole. The next check finds
            ' the item code between pipe signs with its leading zeros.
            Assert.Contains("@pez_broj=17/VP1/2,", insert)
            Assert.Contains("|000123|", insert)
        End Using
    End Sub

End Class
