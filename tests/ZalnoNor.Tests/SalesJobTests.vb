Imports System.IO
Imports System.Threading
Imports Xunit
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The program behind its licence (the shared fixture, ZalnoNorProgram) on the stand-in with data_sales.
''' The licence stays unregistered; a PC edition with tables is set in memory; the fiscalization server
''' setting points at 127.0.0.1 (business premises PP1, a self-signed test signing certificate in
''' cert\certifikat.pfx, password 1234).
''' </summary>
Public NotInheritable Class SalesProgram
    Inherits ZalnoNorProgram

    Public Sub New()
        MyBase.New("data_sales")
    End Sub

    Protected Overrides Sub Prepare(ByVal programFolder As String)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_sales", "certifikat.pfx"), programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Certifikat)
    End Sub

    ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
    Protected Overrides Sub Licensed()
        For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
            lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
            lic.var_PROGRAM_USE_TABLES = True
        Next
    End Sub
End Class

Public Class SalesJobTests
    Implements IClassFixture(Of SalesProgram)

    Private ReadOnly P As SalesProgram

    Public Sub New(ByVal program As SalesProgram)
        P = program
    End Sub

    ''' <summary>Logs the waiter in by code and opens table 5 from the table map.</summary>
    Private Sub LoginAndOpenTable(ByVal m As frm_MAIN)
        m.UC_BPOS_START___M_A_I_N()
        m.UC_Login.TextBox_password.Text = "1234"
        m.UC_Login.btn_key_ENTER.PerformClick()
    End Sub

    ' Login: the waiter code from the working tables leads to the table map with the waiter's name.
    <Fact>
    Public Sub Waiter_code_logs_in_to_the_table_map()
        Dim stolShown, loginHidden As Boolean
        Dim konobar As String = Nothing
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 stolShown = m.UC_Stol.Visible
                 loginHidden = Not m.UC_Login.Visible
                 konobar = m.UC_Stol.lbl_konobar.Text
             End Sub)
        Assert.True(stolShown, "table map shown")
        Assert.True(loginHidden)
        Assert.Equal("Ana", konobar)
        Assert.Equal(7, mod_LOG_POVIJEST_AKTIVNOSTI.pub_act_Konobar_ID)
    End Sub

    ' Table map: table 5 typed opens its bill (Konobar_Init_KONOBAR_STOL) in the PC bill entry.
    <Fact>
    Public Sub Table_typed_on_the_map_opens_its_bill()
        Dim billShown As Boolean
        Dim racun As cls_main_OTVORENI_RACUN = Nothing
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 billShown = m.UC_Konobar.Visible
                 racun = m.UC_Konobar.v_Current_RACUN
             End Sub)
        Assert.True(billShown, "bill entry shown")
        Assert.Equal(41, racun.ID)
        Assert.Equal(3, racun.Stol_ID)
        Assert.Contains(P.Sql.LogLines(), Function(l) l.StartsWith("EXEC Konobar_Init_KONOBAR_STOL") AndAlso l.Contains("@wks_stol_id_fk=3"))
    End Sub

    ''' <summary>Types text into the bill grid's new-item row (its code cell) and ends the edit as Enter does.</summary>
    Private Shared Function BillGrid(ByVal m As frm_MAIN) As UltraGrid
        Return DirectCast(m.UC_Konobar.Controls.Find("UltraGrid_Main", True)(0), UltraGrid)
    End Function

    Private Shared Sub TypeCode(ByVal m As frm_MAIN, ByVal code As String)
        Dim g = BillGrid(m)
        m.UC_Konobar.UltraGrid_Main_NEW_ROW_CELL()
        Assert.True(g.PerformAction(UltraGridAction.EnterEditMode), "add-row code cell in edit mode")
        g.ActiveCell.EditorResolved.Value = code
        g.PerformAction(UltraGridAction.ExitEditMode)
    End Sub

    ' Bill entry: an article code typed into the new-item row adds the article (Osnovno_Get_ARTIKLI) as a
    ' bill item of quantity 1 and the bill total follows; the new-item row is empty again for the next code.
    <Fact>
    Public Sub Article_code_typed_in_the_new_item_row_goes_on_the_bill()
        Dim count As Integer
        Dim naziv As String = Nothing
        Dim kolicina, iznos, total As Double
        Dim nextCell As String = Nothing
        Dim templateEmpty As Boolean
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 TypeCode(m, "101")
                 Dim g = BillGrid(m)
                 count = g.Rows.Count
                 naziv = CStr(g.Rows(0).Cells("ar_naziv").Value)
                 kolicina = CDbl(g.Rows(0).Cells("wkss_kolicina").Value)
                 iznos = CDbl(g.Rows(0).Cells("wkss_iznos").Value)
                 total = m.UC_Konobar.v_Current_RACUN.Total_Ukupno
                 nextCell = If(g.ActiveCell.Row.IsTemplateAddRow, g.ActiveCell.Column.Key, Nothing)
                 templateEmpty = g.Rows.TemplateAddRow.Cells("ar_sifra").Value Is DBNull.Value
             End Sub)
        Assert.Equal(1, count)
        Assert.Equal("Kava", naziv)
        Assert.Equal(1.0, kolicina)
        Assert.Equal(10.0, iznos)
        Assert.Equal(10.0, total)
        Assert.Equal("ar_sifra", nextCell)
        Assert.True(templateEmpty)
    End Sub

    ' An unknown code removes the row it made; the bill stays empty.
    <Fact>
    Public Sub Unknown_article_code_leaves_the_bill_empty()
        Dim count As Integer = -1
        Dim total As Double = -1
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 TypeCode(m, "999")
                 count = BillGrid(m).Rows.Count
                 total = m.UC_Konobar.v_Current_RACUN.Total_Ukupno
             End Sub)
        Assert.Equal(0, count)
        Assert.Equal(0.0, total)
    End Sub

    ' Discount on an item (the waiter's percent-discount right): the item chosen, 20 typed into
    ' frm_Input_NUMBER; the item's price and the bill total drop by 20 %.
    <Fact>
    Public Sub Percent_discount_on_an_item_lowers_its_price_and_the_total()
        Dim popust, cijena, total As Double
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 TypeCode(m, "101")
                 mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK = True
                 Dim g = BillGrid(m)
                 g.ActiveRow = g.Rows(0)
                 Dim answer As New System.Windows.Forms.Timer With {.Interval = 100}
                 AddHandler answer.Tick, Sub()
                                             Dim f = System.Windows.Forms.Application.OpenForms.OfType(Of frm_Input_NUMBER)().FirstOrDefault(Function(x) x.Visible)
                                             If f Is Nothing Then Return
                                             answer.Stop()
                                             f.txt_value.Text = "20"
                                             f.btn_OK.PerformClick()
                                         End Sub
                 answer.Start()
                 Try
                     m.UC_Konobar.StartOption_POPUST_NA_STAVKU()
                 Finally
                     answer.Stop()
                     mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK = False
                 End Try
                 popust = CDbl(g.Rows(0).Cells("wkss_popust").Value)
                 cijena = CDbl(g.Rows(0).Cells("wkss_cijena").Value)
                 total = m.UC_Konobar.v_Current_RACUN.Total_Ukupno
             End Sub)
        Assert.Equal(20.0, popust)
        Assert.Equal(8.0, cijena)
        Assert.Equal(8.0, total)
    End Sub

    ' Kitchen/bar order: the unordered item goes to the order printer of its place of issue (a FILE
    ' printer writes the program's print file), the order is saved (Konobar_Insert_NARUDZBA_ALL) and
    ' the bill line is marked as ordered under the saved order's ID.
    <Fact>
    Public Sub Order_prints_the_unordered_item_to_its_place_printer_and_is_saved()
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        Dim nenarucene As Integer = -1
        Dim narudzbaId As Object = Nothing
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 TypeCode(m, "101")
                 If File.Exists(printFile) Then File.Delete(printFile)
                 Dim printers = mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE
                 Dim useNarudzba = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
                 Dim izdavanje = mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE
                 mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = New cls_settings_printer_pos_narudzba()
                 mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE.Printer_Add(1, "ŠANK", mod_CONFIGURATION.Init_Config_Default_PrintInfoObj())
                 mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
                 mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = True
                 Try
                     m.UC_Konobar.StartSelectedOption_NARUDZBA_CREATE()
                 Finally
                     mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = printers
                     mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = useNarudzba
                     mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = izdavanje
                 End Try
                 nenarucene = m.UC_Konobar.v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                 narudzbaId = m.UC_Konobar.v_Current_RACUN.Stavke_DView(0).Item("wkss_nar_ns_id_pk")
             End Sub)
        Assert.Equal(0, nenarucene)
        Assert.Equal(9, CInt(narudzbaId))
        Assert.Contains(P.Sql.LogLines(), Function(l) l.StartsWith("EXEC Konobar_Insert_NARUDZBA_ALL") AndAlso l.Contains("@nz_stol_id_fk=3") AndAlso l.Contains("@nz_konobar_id_fk=7"))
        Dim printed = File.ReadAllText(printFile)
        Assert.Contains("NARUDŽBA", printed)
        Assert.Matches("Kava +1[.,]00", printed)
    End Sub

    ' A second order on the same bill (saved as order 10): the item of the first order keeps order 9, only
    ' the item ordered now is marked with 10.
    <Fact>
    Public Sub Second_order_marks_only_its_own_items()
        Dim answer = Path.Combine(P.Sql.DataFolder, "Konobar_Insert_NARUDZBA_ALL.txt")
        Dim before = File.ReadAllText(answer)
        Dim ids As New List(Of Integer)
        Dim printers = mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE
        Dim useNarudzba = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
        Dim izdavanje = mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE
        Try
            P.Do(Sub(m)
                     LoginAndOpenTable(m)
                     m.UC_Stol.StartOption_STOL_INSERTED("5")
                     mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = New cls_settings_printer_pos_narudzba()
                     mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE.Printer_Add(1, "ŠANK", mod_CONFIGURATION.Init_Config_Default_PrintInfoObj())
                     mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
                     mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = True
                     TypeCode(m, "101")
                     m.UC_Konobar.StartSelectedOption_NARUDZBA_CREATE()
                     File.WriteAllText(answer, before.Replace("@RetVal_ID = 9", "@RetVal_ID = 10"))
                     TypeCode(m, "101")
                     m.UC_Konobar.StartSelectedOption_NARUDZBA_CREATE()
                     For Each r As System.Data.DataRowView In m.UC_Konobar.v_Current_RACUN.Stavke_DView
                         ids.Add(CInt(r("wkss_nar_ns_id_pk")))
                     Next
                 End Sub)
        Finally
            File.WriteAllText(answer, before)
            mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = printers
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = useNarudzba
            mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = izdavanje
        End Try
        Assert.Equal({9, 10}, ids)
    End Sub

    ' Closing with cash: the bill is saved (Konobar_Insert_RACUN_ALL) under the cash payment type (G);
    ' the fiscalization service at 127.0.0.1 is unreachable, so the program shows its error and keeps
    ' the bill unsigned (no JIR, left for late signing); the bill goes to the POS printer (FILE)
    ' and the table's open bill is deleted.
    <Fact>
    Public Sub Closing_with_cash_saves_prints_and_deletes_the_open_bill()
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        Dim lastNr As String = Nothing
        Dim fiskError As String = Nothing
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 TypeCode(m, "101")
                 If File.Exists(printFile) Then File.Delete(printFile)
                 Dim printer = mod_CONFIGURATION.varConfig_PRINTER_POS
                 mod_CONFIGURATION.varConfig_PRINTER_POS = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
                 Dim answer As New System.Windows.Forms.Timer With {.Interval = 100}
                 AddHandler answer.Tick, Sub()
                                             Dim f = System.Windows.Forms.Application.OpenForms.OfType(Of frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA)().FirstOrDefault(Function(x) x.Visible)
                                             If f Is Nothing Then Return
                                             answer.Stop()
                                             fiskError = f.lbl_err_description.Text
                                             f.UltraButton_OK.PerformClick()
                                         End Sub
                 answer.Start()
                 Try
                     m.UC_Konobar.StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()
                 Finally
                     answer.Stop()
                     mod_CONFIGURATION.varConfig_PRINTER_POS = printer
                 End Try
                 lastNr = m.UC_Konobar.lbl_pred_racun_broj.Text
             End Sub)
        Assert.Equal("12/1/1", lastNr)
        Assert.False(String.IsNullOrEmpty(fiskError), "fiscalization error shown")
        Dim log = P.Sql.LogLines()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL") AndAlso l.Contains("@rz_stol_id_fk=3") AndAlso
                            l.Contains("@rz_placanje_id_fk=1,") AndAlso l.Contains("@rz_fis_np=G,") AndAlso l.Contains("@rz_iznos=10,"))
        Assert.DoesNotContain(log, Function(l) l.StartsWith("EXEC Konobar_Update_RACUN_FISKAL "))
        Assert.Contains("EXEC Konobar_Delete_OTVORENI_RACUN_ALL @wks_id_pk=41", log)
        Dim printed = File.ReadAllText(printFile)
        Assert.Contains("Račun broj: 12/1/1", printed)
        Assert.Contains("Plaćanje: Gotovina", printed)
        Assert.Matches("Kava +10[.,]00 +1[.,]00 +10[.,]00", printed)
        Assert.Contains("JIR: Nije dobavljiv", printed)
    End Sub

    ' Table map, open bills given to another waiter (Dodjela računa): the bill's ordered items are cancelled
    ' under its waiter (Ana, 7), the bill moves to the waiter chosen (Marko, 8) and its items are ordered
    ' again under Marko.
    <Fact>
    Public Sub Open_bill_given_to_another_waiter_orders_its_items_again_under_that_waiter()
        Dim before = P.Sql.LogLines().Count
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 Dim cfg = mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED
                 Dim dodjela = cfg.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA
                 cfg.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA = True
                 Dim answer As New System.Windows.Forms.Timer With {.Interval = 100}
                 AddHandler answer.Tick, Sub()
                                             For Each f In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList()
                                                 If TypeOf f Is frm_Pub_LIST_SELECT_MULTISELECT Then
                                                     f.Tag = "answered"
                                                     DirectCast(f, frm_Pub_LIST_SELECT_MULTISELECT).UltraButton_OznaciSve.PerformClick()
                                                     DirectCast(f, frm_Pub_LIST_SELECT_MULTISELECT).UltraButton_OK.PerformClick()
                                                 ElseIf TypeOf f Is frm_Pub_LIST_SELECT_MEDIUM Then
                                                     f.Tag = "answered"
                                                     ZalnoNorProgram.Pick(Of frm_Pub_LIST_SELECT_MEDIUM)("kn_id_pk", "8")(f)
                                                 End If
                                             Next
                                         End Sub
                 answer.Start()
                 Try
                     m.UC_Stol.StartOption_DODJELA_RACUNA()
                 Finally
                     answer.Stop()
                     cfg.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA = dodjela
                 End Try
             End Sub)
        Dim log = P.Sql.LogLines().Skip(before).ToList()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE") AndAlso l.Contains("@wks_id_pk=43,") AndAlso l.Contains("@wks_konobar_id_fk=8,"))
        Dim orders = log.Where(Function(l) l.StartsWith("EXEC Konobar_Insert_NARUDZBA_ALL")).ToList()
        Assert.Equal(2, orders.Count)
        Assert.Contains("@nz_konobar_id_fk=7,", orders(0))
        Assert.Contains("@nz_konobar_id_fk=8,", orders(1))
    End Sub

    ' Closing part of the bill as a bill of its own (split): of two Kava lines one is picked and closed
    ' (10,00); the line left is written back to the table's open bill (41), which no longer holds the other.
    <Fact>
    Public Sub Split_bill_writes_the_items_left_back_to_the_open_bill()
        Dim since As Integer
        P.Do(Sub(m)
                 LoginAndOpenTable(m)
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 TypeCode(m, "101")
                 TypeCode(m, "101")
                 since = P.Log().Count
                 SalesScreenTests.WhenShown(Of frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT)(Sub(f)
                                                                                                    f.UltraGrid_Main.ActiveRow = f.UltraGrid_Main.Rows(0)
                                                                                                    f.Start_Foption_PLUS()
                                                                                                    f.Start_Foption_NASTAVAK()
                                                                                                End Sub)
                 SalesScreenTests.WhenShown(Of frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA)(Sub(f) f.UltraButton_OK.PerformClick())
                 m.UC_Konobar.StartSelectedOption_ZAKLJUCAK_RACUNA_VISE_RACUNA_ZA_STOL(m.UC_Konobar.v_Current_RACUN, New cls_main_RACUN_Info)
             End Sub)
        Assert.Contains(P.Calls("Konobar_Insert_RACUN_ALL", since), Function(l) l.Contains("@rz_iznos=10,"))
        Dim update = Assert.Single(P.Calls("Konobar_Update_OTVORENI_RACUN_ALL", since))
        Assert.Contains("@wks_id_pk=41,", update)
        Assert.Single(update.Substring(update.IndexOf("TABLE(")).Split(";"c))
    End Sub

End Class
