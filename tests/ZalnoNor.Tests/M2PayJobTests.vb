Imports Newtonsoft.Json.Linq

''' <summary>
''' The program behind its licence (shared fixture) on the stand-in with data_sales and data_m2pay, its
''' M2PAY_WEB_ADDRESS pointed at the M2PAY stand-in (stubs/M2Pay, data_m2pay/service: API key, terminal
''' 1850012345). The shop's M2PAY settings (cnfg\bpos_m2pay_main.bps): used, automatic charging for the
''' card payment type (2, Kartice), that key and terminal, the customer's copy printed. Licence, certificate
''' and fiscalization as in SalesProgram.
''' </summary>
Public NotInheritable Class M2PayProgram
    Inherits ZalnoNorProgram
    Implements IDisposable

    Public Service As StandIn

    Public Sub New()
        MyBase.New("data_sales", "data_m2pay")
    End Sub

    Protected Overrides Sub Prepare(ByVal programFolder As String)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_sales", "certifikat.pfx"), programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Certifikat)
        mod_FILESYSTEM.modFile_SaveObject_Serialized(ShopSettings(), programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_m2pay)
        Service = New StandIn("M2Pay.exe", "{port} {data} {log}", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_m2pay", "service"))
        ZalnoNorProgram.SetAppSetting("M2PAY_WEB_ADDRESS", Service.Address)
    End Sub

    ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
    Protected Overrides Sub Licensed()
        For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
            lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
            lic.var_PROGRAM_USE_TABLES = True
        Next
    End Sub

    Public Shared Function ShopSettings() As cls_settings_ext_sust_kartice_m2pay_main
        Dim m = mod_CONFIGURATION.Init_Config_Default_M2PAY()
        m.M2Pay_IsUsed = True
        m.M2Pay_AutoNaplata = True
        m.M2Pay_Placanje_ID = 2
        m.M2Pay_Placanje_NAME = "Kartice"
        m.M2Pay_API_KEY_CLOUD = "test-m2pay-key"
        m.M2Pay_ISPIS_TRANSAKCIJE_KUPAC = True
        m.M2Pay_ISPIS_TRANSAKCIJE_TRGOVAC = False
        m.M2Pay_KORISTENJE_NAPOJNICA = 0
        m.M2Pay_Uredaji_DataTable.Rows.Add("PAX-A920", "1850012345", "Šank")
        Return m
    End Function

    ''' <summary>What the card holder answers at the terminal next (the stand-in's outcome.txt).</summary>
    Public Sub CustomerAnswers(ByVal outcome As String)
        File.WriteAllText(Path.Combine(Service.DataFolder, "outcome.txt"), outcome & vbLf & "cardSchemeName=VISA" & vbLf & "paymentScenario=CHIPCONTACTLESS" & vbLf & "verificationMethod=NOT_REQUIRED" & vbLf & "tenderType=DEBIT" & vbLf)
    End Sub

    Private Sub DisposeAll() Implements IDisposable.Dispose
        MyBase.Dispose()
        If Service IsNot Nothing Then Service.Dispose()
    End Sub
End Class

Public Class M2PayJobTests
    Implements IClassFixture(Of M2PayProgram)

    Private ReadOnly P As M2PayProgram

    Public Sub New(ByVal program As M2PayProgram)
        P = program
    End Sub

    ' Postavke > Vanjski sustavi > M2PAY: a new API key (F12, typed) and a second terminal (F5, its item
    ' form) are saved to cnfg\bpos_m2pay_main.bps when the window closes; opened again it shows them.
    <Fact>
    Public Sub M2pay_settings_key_and_terminal_are_saved_and_read_back()
        Dim before = mod_CONFIGURATION.varConfig_M2PAY
        Dim shownKey As String = Nothing
        Dim shownTerminals As Integer = -1
        Try
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_kartice_m2pay"),
                     ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtSus_Kartice_M2PAY_Main)(
                         Sub(f)
                             f.StartOption_API_KEY_CLOUD()
                             f.StartOption_UNOS_KORISNIKA()
                             f.Close()
                         End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Input_TEXT)(
                         Sub(f)
                             f.txt_value.Text = "new-key-42"
                             f.btn_OK.PerformClick()
                         End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtSus_Kartice_M2PAY_Item)(
                         Sub(f)
                             f.txt_tip_uredaja.Text = "PAX-A77"
                             f.txt_serijski_broj.Text = "1850099999"
                             f.txt_opis.Text = "Terasa"
                             f.UltraButton_OK.PerformClick()
                         End Sub))
            Dim saved = DirectCast(mod_FILESYSTEM.modFile_GetObject_Deserialized(P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_m2pay), cls_settings_ext_sust_kartice_m2pay_main)
            Assert.Equal("new-key-42", saved.M2Pay_API_KEY_CLOUD)
            Assert.Equal({"1850012345", "1850099999"}, saved.M2Pay_Uredaji_DataTable.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("SERIJSKI_BROJ"))).ToArray())
            Assert.True(saved.M2Pay_IsUsed)
            Assert.Equal(2, saved.M2Pay_Placanje_ID)

            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_kartice_m2pay"),
                     ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtSus_Kartice_M2PAY_Main)(
                         Sub(f)
                             shownKey = f.lbl_m2pay_api_key_cloud.Text
                             shownTerminals = ZalnoNorProgram.Grid(f).Rows.Count
                             f.Close()
                         End Sub))
        Finally
            mod_CONFIGURATION.varConfig_M2PAY = before
            mod_FILESYSTEM.modFile_SaveObject_Serialized(before, P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_m2pay)
        End Try
        Assert.Equal("new-key-42", shownKey)
        Assert.Equal(2, shownTerminals)
    End Sub

    ''' <summary>Logs the waiter in, opens table 5 and puts article 101 (Kava, 10.00) on its bill.</summary>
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

    ''' <summary>Closes the bill with the card payment type, POS printer FILE, the fiscalization error form answered.</summary>
    Private Shared Sub CloseWithCard(ByVal m As frm_MAIN)
        Dim printer = mod_CONFIGURATION.varConfig_PRINTER_POS
        mod_CONFIGURATION.varConfig_PRINTER_POS = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA)().FirstOrDefault(Function(x) x.Visible)
                                    If f IsNot Nothing Then f.UltraButton_OK.PerformClick()
                                End Sub
        answer.Start()
        Try
            m.UC_Konobar.StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()
        Finally
            answer.Stop()
            mod_CONFIGURATION.varConfig_PRINTER_POS = printer
        End Try
    End Sub

    ' Closing with the card payment type (M2PAY, automatic charging): the sale goes to the terminal
    ' service with the bill's 10.00 in cents and the shop's terminal; the card holder authorises; the bill is
    ' saved, the transaction stored with it (its ID, status, amounts, card), the customer's slip printed with
    ' the card fields, and the open bill deleted.
    <Fact>
    Public Sub Closing_with_M2pay_charges_the_card_and_saves_the_transaction_with_the_bill()
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        P.CustomerAnswers("AUTHORISED")
        Dim lastNr As String = Nothing
        P.Do(Sub(m)
                 BillWithCoffee(m)
                 If File.Exists(printFile) Then File.Delete(printFile)
                 CloseWithCard(m)
                 lastNr = m.UC_Konobar.lbl_pred_racun_broj.Text
             End Sub)
        Dim sale = P.Service.LogLines().Last(Function(l) l.StartsWith("POST /transactions"))
        Assert.Contains("""amount"":""1000""", sale)
        Assert.Contains("""serial_number"":""1850012345""", sale)
        Assert.Contains("key=test-m2pay-key", sale)
        Assert.Contains(" -> 200 ", sale)
        Dim id = CStr(JObject.Parse(sale.Substring(sale.IndexOf(" -> 200 ") + 8))("transactionResultId"))
        Assert.Equal("12/1/1", lastNr)
        Dim log = P.Log()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL") AndAlso l.Contains("@rz_placanje_id_fk=2,") AndAlso l.Contains("@rz_iznos=10,"))
        Dim stored = log.Single(Function(l) l.StartsWith("EXEC xxx_Custom_KARTICE_M2PAY_Insert_Transakcija"))
        Assert.Contains("@m2pay_rz_id_fk=51,", stored)
        Assert.Contains("@m2pay_Var_transactionResultId=" & id & ",", stored)
        Assert.Contains("@m2pay_Var_RESULT_FinStatus=AUTHORISED,", stored)
        Assert.Contains("@m2pay_Var_PRINT_Iznos=10,", stored)
        Assert.Contains("@m2pay_Var_PRINT_ID_KARTICA_Name=VISA,", stored)
        Assert.Contains("@m2pay_Var_PRINT_GUID_STORNO_PRODAJE=NULL,", stored)
        Assert.Contains("EXEC Konobar_Delete_OTVORENI_RACUN_ALL @wks_id_pk=41", log)
        Dim printed = File.ReadAllText(printFile)
        Assert.Matches("ODOBRENO[\s\S]*Iznos: +10[.,]00 EUR[\s\S]*Kartica: +VISA[\s\S]*KOPIJA ZA KUPCA", printed)
        Assert.Contains("Plaćanje: Kartice", printed)
    End Sub

    ' The card holder cancels at the terminal: nothing is saved, the bill stays open on the table.
    <Fact>
    Public Sub Closing_with_M2pay_cancelled_at_the_terminal_leaves_the_bill_open()
        P.CustomerAnswers("CANCELLED")
        Dim before = P.Log().Count
        Dim stillOpen As Boolean
        Dim items As Integer
        P.Do(Sub(m)
                 BillWithCoffee(m)
                 CloseWithCard(m)
                 stillOpen = m.UC_Konobar.Visible
                 items = m.UC_Konobar.v_Current_RACUN.Stavke_DView.Count
             End Sub)
        Assert.Contains(P.Service.LogLines(), Function(l) l.StartsWith("GET /transactionResults/") AndAlso l.Contains("""finStatus"":""CANCELLED"""))
        Dim after = P.Log().Skip(before).ToList()
        Assert.DoesNotContain(after, Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL"))
        Assert.DoesNotContain(after, Function(l) l.StartsWith("EXEC xxx_Custom_KARTICE_M2PAY_Insert_Transakcija"))
        Assert.DoesNotContain(after, Function(l) l.StartsWith("EXEC Konobar_Delete_OTVORENI_RACUN_ALL"))
        Assert.True(stillOpen, "bill entry still shown")
        Assert.Equal(1, items)
    End Sub

    ' Uređivanje računa > Kartično plaćanje: the bills paid with the M2PAY payment type; F5 on closed bill
    ' 11/PP1/1 (24.50) charges it on the terminal and stores the authorised transaction with that bill.
    <Fact>
    Public Sub Card_payment_of_a_closed_bill_from_the_bill_list()
        P.CustomerAnswers("AUTHORISED")
        Dim listed As Integer = -1
        Dim printer = mod_CONFIGURATION.varConfig_PRINTER_POS
        mod_CONFIGURATION.varConfig_PRINTER_POS = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
        Try
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_rac_uredivanje_karticno_placanje"),
                     ZalnoNorProgram.OnForm(Of frm_Manag_RACUN_List)(
                         Sub(f)
                             listed = ZalnoNorProgram.Grid(f).Rows.Count
                             f.StartOption_AKCIJA()
                             f.Close()
                         End Sub))
        Finally
            mod_CONFIGURATION.varConfig_PRINTER_POS = printer
        End Try
        Assert.Equal(1, listed)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE") AndAlso l.Contains("@pay_type_id=2"))
        Dim sale = P.Service.LogLines().Last(Function(l) l.StartsWith("POST /transactions"))
        Assert.Contains("""amount"":""2450""", sale)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC xxx_Custom_KARTICE_M2PAY_Insert_Transakcija") AndAlso l.Contains("@m2pay_rz_id_fk=50,") AndAlso l.Contains("@m2pay_Var_PRINT_Iznos=24.5,"))
        Assert.Contains(frmManag_ChPayType_MsgBox_KarticnoPlacanje_DONE_OK, P.Messages)
    End Sub

End Class
