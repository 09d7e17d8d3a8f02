Imports Newtonsoft.Json.Linq

''' <summary>
''' The program behind its licence (shared fixture) on the stand-in with data_sales and data_eracun, its
''' ERACUN_EPOSLOVANJE_WEB_ADDRESS and ERACUN_MOJ_ERACUN_WEB_ADDRESS pointed at the e-invoice
''' intermediaries' stand-in (stubs/ERacun, data_eracun/service: API key, moj-eRacun user, one incoming
''' invoice R-2026-77 as 501, one invoice 7/PP1/1 sent earlier as 1001). The shop's settings: intermediary
''' ePoslovanje with that key, the moj-eRacun user, business process P1. Licence, certificate and
''' fiscalization as in SalesProgram.
''' </summary>
Public NotInheritable Class ERacunProgram
    Inherits ZalnoNorProgram
    Implements IDisposable

    Public Service As StandIn

    Public Sub New()
        MyBase.New("data_sales", "data_eracun")
    End Sub

    Protected Overrides Sub Prepare(ByVal programFolder As String)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_sales", "certifikat.pfx"), programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Certifikat)
        Dim posrednik = mod_CONFIGURATION.Init_Config_Default_EXTERNAL_ERACUN_POSREDNIK()
        posrednik.v_ERacun_Provider_Index = Enum_ERACUN_PROVIDERI.E_POSLOVANJE
        posrednik.v_ERacun_Provider = "ePoslovanje"
        mod_FILESYSTEM.modFile_SaveObject_Serialized(posrednik, programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ExtSust_ERacun_Posrednik)
        Dim epos = mod_CONFIGURATION.Init_Config_Default_EXT_SUSTAVI_E_POSLOVANJE()
        epos.v_API_KEY = "test-eposlovanje-key"
        mod_FILESYSTEM.modFile_SaveObject_Serialized(epos, programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ExtSust_EPoslovanje)
        Dim mer = mod_CONFIGURATION.Init_Config_Default_EXT_SUSTAVI_MOJ_E_RACUN()
        mer.v_Korisnicko_Ime = "zalno"
        mer.v_Lozinka = "tajna"
        mer.v_Email = "racuni@zalno.example"
        mod_FILESYSTEM.modFile_SaveObject_Serialized(mer, programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ExtSust_MojERacun)
        Dim postavke = mod_CONFIGURATION.Init_Config_Default_ERACUN_POSTAVKE()
        postavke.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT = "P1"
        postavke.var_CONFIG_ERacun_PRIKAZ_OPCIJA = False
        mod_FILESYSTEM.modFile_SaveObject_Serialized(postavke, programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ERacun_Postavke)
        Service = New StandIn("ERacun.exe", "{port} {data} {log}", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_eracun", "service"))
        ZalnoNorProgram.SetAppSetting("ERACUN_EPOSLOVANJE_WEB_ADDRESS", Service.Address)
        ZalnoNorProgram.SetAppSetting("ERACUN_MOJ_ERACUN_WEB_ADDRESS", Service.Address)
    End Sub

    ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
    Protected Overrides Sub Licensed()
        For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
            lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
            lic.var_PROGRAM_USE_TABLES = True
        Next
    End Sub

    Private Sub DisposeAll() Implements IDisposable.Dispose
        MyBase.Dispose()
        If Service IsNot Nothing Then Service.Dispose()
    End Sub
End Class

Public Class ERacunJobTests
    Implements IClassFixture(Of ERacunProgram)

    Private ReadOnly P As ERacunProgram

    Public Sub New(ByVal program As ERacunProgram)
        P = program
    End Sub

    ''' <summary>Postavke > Vanjski sustavi > ePoslovanje: a new API key typed (F4) and saved as the window closes.</summary>
    Private Sub SetApiKey(ByVal key As String)
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_sustavi_eracun_eposlovanje"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtSus_ERACUN_EPOSLOVANJE)(
                     Sub(f)
                         f.StartOption_API_KEY()
                         f.Close()
                     End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Input_TEXT)(
                     Sub(f)
                         f.txt_value.Text = key
                         f.btn_OK.PerformClick()
                     End Sub))
    End Sub

    ''' <summary>Upravljanje > E-računi > Posrednik: the ePoslovanje screen's connection test.</summary>
    Private Sub Ping()
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_e_racuni_posrednik"),
                 ZalnoNorProgram.OnForm(Of Frm_Eracun_Eposlovanje_MAIN)(
                     Sub(f)
                         f.UltraButton_TEST.PerformClick()
                         f.Close()
                     End Sub))
    End Sub

    ' ePoslovanje settings and connection test: a wrong key is saved and the intermediary refuses it with
    ' the program's message; the right key saved, the test connects.
    <Fact>
    Public Sub EPoslovanje_key_saved_and_connection_tested()
        Try
            SetApiKey("wrong-key")
            Dim saved = DirectCast(mod_FILESYSTEM.modFile_GetObject_Deserialized(P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ExtSust_EPoslovanje), cls_settings_ext_sust_eposlovanje)
            Assert.Equal("wrong-key", saved.v_API_KEY)
            Ping()
            Assert.Contains(P.Messages, Function(m) m.StartsWith("Spajanje na poslužitelj nije uspješno završeno!"))
            Assert.Contains(P.Service.LogLines(), Function(l) l.StartsWith("GET /api/v2/ping auth=wrong-key ") AndAlso l.Contains(" -> 401 "))
        Finally
            SetApiKey("test-eposlovanje-key")
        End Try
        Ping()
        Assert.Contains(P.Messages, Function(m) m.StartsWith("Spajanje na poslužitelj uspješno."))
        Assert.Contains(P.Service.LogLines(), Function(l) l.StartsWith("GET /api/v2/ping auth=test-eposlovanje-key ") AndAlso l.Contains(" -> 200 "))
    End Sub

    ''' <summary>The period form's answer: from 1 June 2025 to today.</summary>
    Private Shared Function Period() As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(
            Sub(f)
                f.var_SelectedDay_Start = New Date(2025, 6, 1)
                f.var_SelectedDay_End = Today
                f.StartOptions_DONE()
            End Sub)
    End Function

    ' Outgoing e-invoices for a period (ePoslovanje screen): the invoice sent earlier is listed; its status
    ' (details) is asked for and shown with its history.
    <Fact>
    Public Sub EPoslovanje_outgoing_list_and_status_of_an_invoice()
        Dim listed As New List(Of String)
        Dim documentId As String = Nothing
        Dim status As String = Nothing
        Dim history As String = Nothing
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_e_racuni_posrednik"),
                 ZalnoNorProgram.OnForm(Of Frm_Eracun_Eposlovanje_MAIN)(
                     Sub(f)
                         f.UltraButton_Racuni_Lista_Izlazni.PerformClick()
                         f.Close()
                     End Sub),
                 Period(),
                 ZalnoNorProgram.OnForm(Of Frm_Eracun_Eposlovanje_LISTA_RACUNI_IZLAZNI)(
                     Sub(f)
                         Dim g = ZalnoNorProgram.Grid(f)
                         For Each r In g.Rows
                             listed.Add(CStr(r.Cells("id").Value) & " " & CStr(r.Cells("documentId").Value))
                         Next
                         g.ActiveRow = g.Rows.First(Function(r) CStr(r.Cells("id").Value) = "1001")
                         f.StartOption_DETALJI()
                         f.Close()
                     End Sub),
                 ZalnoNorProgram.OnForm(Of Frm_Eracun_Eposlovanje_RACUN_STATUS)(
                     Sub(f)
                         documentId = f.lbl_documentId.Text
                         status = f.lbl_status.Text
                         history = f.txt_povijest_statusa.Text
                         f.Close()
                     End Sub))
        Assert.Contains("1001 7/PP1/1", listed)
        Assert.Equal("7/PP1/1", documentId)
        Assert.Equal("(2) Na slanju", status)
        Assert.Matches("Zaprimljen[\s\S]*Potpisan, čeka slanje", history)
        Dim log = P.Service.LogLines()
        Assert.Contains(log, Function(l) l.StartsWith("GET /api/v2/document/outgoing?insertedFrom=2025-06-01T00:00:00&insertedTo=") AndAlso l.Contains(" -> 200 "))
        Assert.Contains(log, Function(l) l.StartsWith("GET /api/v2/document/status/1001 ") AndAlso l.Contains(" -> 200 "))
    End Sub

    ' Incoming e-invoices for a period: invoice R-2026-77 of the roaster is listed, fetched (its UBL) and
    ' imported as an external goods receipt (Skladiste_Insert_PRIMKA_EXTERNAL_ALL with its number, supplier
    ' and totals).
    <Fact>
    Public Sub EPoslovanje_incoming_invoice_listed_and_imported_as_external_goods_receipt()
        Dim listed As New List(Of String)
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_e_racuni_posrednik"),
                 ZalnoNorProgram.OnForm(Of Frm_Eracun_Eposlovanje_MAIN)(
                     Sub(f)
                         f.UltraButton_Racuni_Lista_Ulazni.PerformClick()
                         f.Close()
                     End Sub),
                 Period(),
                 ZalnoNorProgram.OnForm(Of Frm_Eracun_Eposlovanje_LISTA_RACUNI_ULAZNI)(
                     Sub(f)
                         Dim g = ZalnoNorProgram.Grid(f)
                         For Each r In g.Rows
                             listed.Add(CStr(r.Cells("id").Value) & " " & CStr(r.Cells("documentId").Value))
                         Next
                         g.ActiveRow = g.Rows.First(Function(r) CStr(r.Cells("id").Value) = "501")
                         f.StartOption_GET_XML_FOR_IMPORT()
                         f.Close()
                     End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Skladiste_PRIMKA_EXT_Item)(Sub(f) f.StartOption_UVOZ_EXTERNA_PRIMKA()))
        Assert.Equal({"501 R-2026-77"}, listed.ToArray())
        Assert.Contains(P.Service.LogLines(), Function(l) l.StartsWith("GET /api/v2/document/get/501 ") AndAlso l.Contains(" -> 200 "))
        Dim insert = P.Log().Single(Function(l) l.StartsWith("EXEC Skladiste_Insert_PRIMKA_EXTERNAL_ALL"))
        Assert.Contains("@pez_source=E-RACUN,", insert)
        Assert.Contains("@pez_broj=R-2026-77,", insert)
        Assert.Contains("@pez_dob_oib=69435151530,", insert)
        Assert.Contains("@pez_dob_naziv=Pržionica Zrno d.o.o.,", insert)
        Assert.Contains("@pez_uk_MPC=50,", insert)
        Assert.Contains("ERačun je uspješno uvezen u BluePOS kao eksterna primka.", P.Messages)
    End Sub

    ''' <summary>Logs the waiter in, opens table 5 and puts article 101 (Kava, 10.00, KPD 56.30.11) on its bill.</summary>
    Private Shared Sub BillWithCoffee(ByVal m As frm_MAIN)
        m.UC_BPOS_START___M_A_I_N()
        m.UC_Login.TextBox_password.Text = "1234"
        m.UC_Login.btn_key_ENTER.PerformClick()
        m.UC_Stol.StartOption_STOL_INSERTED("5")
        Dim g = ZalnoNorProgram.Grid(m.UC_Konobar)
        m.UC_Konobar.UltraGrid_Main_NEW_ROW_CELL()
        Assert.True(g.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode))
        g.ActiveCell.EditorResolved.Value = "101"
        g.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
    End Sub

    ''' <summary>
    ''' Closes the bill through the closing options: payment types, the bank transfer (category 3) chosen with
    ''' an R1 company, the company Pržionica Zrno picked from the list; POS printer FILE. The licence's company
    ''' data in memory as a registered copy has them (OIB, address, IBAN).
    ''' </summary>
    Private Shared Sub CloseToCompany(ByVal m As frm_MAIN)
        Dim printer = mod_CONFIGURATION.varConfig_PRINTER_POS
        Dim lic = mod_CONFIGURATION.varConfig_LICENCE_WORK
        Dim saved = {lic.str_CONFIG_CompanyOIB, lic.str_CONFIG_CompanyName, lic.str_CONFIG_CompanyAddress_Name, lic.str_CONFIG_CompanyAddress_Broj, lic.str_CONFIG_CompanyPlace_Name, lic.str_CONFIG_CompanyPlace_PostanskiBroj, lic.str_CONFIG_CompanyIBAN}
        mod_CONFIGURATION.varConfig_PRINTER_POS = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
        lic.str_CONFIG_CompanyOIB = "12345678903"
        lic.str_CONFIG_CompanyName = "Zalno d.o.o."
        lic.str_CONFIG_CompanyAddress_Name = "Ilica"
        lic.str_CONFIG_CompanyAddress_Broj = "1"
        lic.str_CONFIG_CompanyPlace_Name = "Zagreb"
        lic.str_CONFIG_CompanyPlace_PostanskiBroj = "10000"
        lic.str_CONFIG_CompanyIBAN = "HR1723600001101234565"
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList()
                    If TypeOf f Is frm_Konobar_OPCIJE_ZAKLJUCAK Then
                        f.Tag = "answered"
                        DirectCast(f, frm_Konobar_OPCIJE_ZAKLJUCAK).btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.PerformClick()
                    ElseIf TypeOf f Is frm_Konobar_OPCIJE_NACINI_PLACANJA Then
                        f.Tag = "answered"
                        Dim g = ZalnoNorProgram.Grid(f)
                        g.ActiveRow = g.Rows.First(Function(r) CInt(r.Cells("np_category_fk").Value) = 3)
                        DirectCast(f, frm_Konobar_OPCIJE_NACINI_PLACANJA).UltraButton_Odaberi_R1_TVRTKA.PerformClick()
                    ElseIf TypeOf f Is frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT Then
                        f.Tag = "answered"
                        Dim g = ZalnoNorProgram.Grid(f)
                        g.ActiveRow = g.Rows(0)
                        DirectCast(f, frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT).UltraButton_OK.PerformClick()
                    End If
                Next
            End Sub
        answer.Start()
        Try
            m.UC_Konobar.StartSelectedOption_ZAKLJUCAK_RACUNA_OPCIJE()
        Finally
            answer.Stop()
            mod_CONFIGURATION.varConfig_PRINTER_POS = printer
            lic.str_CONFIG_CompanyOIB = saved(0) : lic.str_CONFIG_CompanyName = saved(1) : lic.str_CONFIG_CompanyAddress_Name = saved(2)
            lic.str_CONFIG_CompanyAddress_Broj = saved(3) : lic.str_CONFIG_CompanyPlace_Name = saved(4) : lic.str_CONFIG_CompanyPlace_PostanskiBroj = saved(5)
            lic.str_CONFIG_CompanyIBAN = saved(6)
        End Try
    End Sub

    ''' <summary>The UBL document the stand-in stored under an id (outgoing/id.xml).</summary>
    Private Function StoredDocument(ByVal id As String) As Xml.XmlDocument
        Dim doc As New Xml.XmlDocument()
        doc.Load(Path.Combine(P.Service.DataFolder, "outgoing", id & ".xml"))
        Return doc
    End Function

    Private Shared Function UblText(ByVal doc As Xml.XmlDocument, ByVal xpath As String) As String
        Dim ns As New Xml.XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("i", "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2")
        ns.AddNamespace("cbc", "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")
        ns.AddNamespace("cac", "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")
        Dim n = doc.SelectSingleNode(xpath, ns)
        Return If(n Is Nothing, Nothing, n.InnerText)
    End Function

    ' Closing a bill to a company in the VAT system with the bank transfer payment (FISKALIZACIJA_2): the
    ' bill is saved, its UBL invoice goes to ePoslovanje, which stores it under a new id; the id is saved
    ' with the bill (Konobar_Update_RACUN_FISKAL_2). The stored document carries the bill's item, totals and
    ' the buyer's OIB.
    <Fact>
    Public Sub Closing_a_bill_to_a_company_sends_its_e_invoice_through_ePoslovanje()
        P.Do(Sub(m)
                 BillWithCoffee(m)
                 CloseToCompany(m)
             End Sub)
        Dim send = P.Service.LogLines().LastOrDefault(Function(l) l.StartsWith("POST /api/v2/document/send "))
        Assert.True(send IsNot Nothing, "sent; messages: " & String.Join(" | ", P.Messages))
        Assert.Contains(" -> 200 ", send)
        Dim id = CStr(JObject.Parse(send.Substring(send.IndexOf(" -> 200 ") + 8))("id"))
        Dim log = P.Log()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL") AndAlso l.Contains("@rz_placanje_id_fk=3,") AndAlso l.Contains("@rz_tvrtka_id_fk=12,") AndAlso l.Contains("@rz_fis_type=2,"))
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Konobar_Update_RACUN_FISKAL_2") AndAlso l.Contains("=" & id & ",") AndAlso l.Contains("E-POSLOVANJE"))
        Assert.Contains("E-Račun je uspješno poslan.", P.Messages)
        Dim doc = StoredDocument(id)
        Assert.Equal("12/1/1", UblText(doc, "/i:Invoice/cbc:ID"))
        Assert.Equal("10.00", UblText(doc, "/i:Invoice/cac:LegalMonetaryTotal/cbc:PayableAmount"))
        Assert.Contains("69435151530", UblText(doc, "/i:Invoice/cac:AccountingCustomerParty"))
        Assert.Equal("Kava", UblText(doc, "/i:Invoice/cac:InvoiceLine/cac:Item/cbc:Name"))
    End Sub

    ' The same closing with moj-eRacun as intermediary (provider 2): the invoice goes with the shop's user,
    ' password and OIB; the ElectronicId that came back is saved with the bill. A wrong password is
    ' refused and the program shows the intermediary's answer; nothing is saved.
    <Fact>
    Public Sub Closing_a_bill_to_a_company_sends_its_e_invoice_through_moj_eRacun()
        Dim posrednik = mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index
        Dim lozinka = mod_CONFIGURATION.varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka
        Dim refused As List(Of String)
        Dim before As Integer
        mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index = Enum_ERACUN_PROVIDERI.MER
        Try
            mod_CONFIGURATION.varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka = "kriva"
            P.Do(Sub(m)
                     BillWithCoffee(m)
                     CloseToCompany(m)
                 End Sub)
            refused = P.Messages.ToList()
            before = P.Log().Count
            mod_CONFIGURATION.varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka = lozinka
            P.Do(Sub(m)
                     BillWithCoffee(m)
                     CloseToCompany(m)
                 End Sub)
        Finally
            mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index = posrednik
            mod_CONFIGURATION.varConfig_EXT_SUSTAVI_MOJ_E_RACUN.v_Lozinka = lozinka
        End Try
        Dim sends = P.Service.LogLines().Where(Function(l) l.StartsWith("POST /apis/v2/send ")).ToList()
        Assert.Equal(2, sends.Count)
        Assert.Contains(" -> 400 ", sends(0))
        Assert.Contains(refused, Function(m) m.StartsWith("Greška u slanju E-Računa!") AndAlso m.Contains("Neispravno korisničko ime ili lozinka."))
        Assert.Contains("""Username"":""zalno""", sends(1))
        Assert.Contains("""CompanyId"":""12345678903""", sends(1))
        Assert.Contains(" -> 200 ", sends(1))
        Dim id = Text.RegularExpressions.Regex.Match(sends(1), """ElectronicId"":(\d+)").Groups(1).Value
        Dim log = P.Log()
        Assert.DoesNotContain(log.Take(before), Function(l) l.StartsWith("EXEC Konobar_Update_RACUN_FISKAL_2") AndAlso l.Contains("MER"))
        Assert.Contains(log.Skip(before), Function(l) l.StartsWith("EXEC Konobar_Update_RACUN_FISKAL_2") AndAlso l.Contains("=" & id & ",") AndAlso l.Contains("MER"))
        Dim doc = StoredDocument(id)
        Assert.Equal("12/1/1", UblText(doc, "/i:Invoice/cbc:ID"))
        Assert.Contains("69435151530", UblText(doc, "/i:Invoice/cac:AccountingCustomerParty"))
    End Sub

End Class
