''' <summary>
''' The warehouse jobs of the admin control: documents entered on their forms and saved by their
''' procedures (items as a table-valued parameter), against the SQL Server stand-in with data_warehouse. Stock is a
''' licence feature: this class's program has it set in memory, as a registered copy has it.
''' </summary>
Public Class WarehouseJobTests
    Implements IClassFixture(Of WarehouseJobTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_warehouse")
        End Sub

        Protected Overrides Sub Licensed()
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = True
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ''' <summary>A job as the fixture runs it (it waits for the admin control's last job to end).</summary>
    Private Sub RunJob(start As Action(Of UserControl_ADMINISTRATOR), ParamArray steps As Func(Of Form, Type)())
        P.RunJob(start, steps)
    End Sub

    Private Shared Function OnForm(Of T As Form)(action As Action(Of T)) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(action)
    End Function

    ''' <summary>The raw-material choice of a document item: the row of that name, confirmed.</summary>
    Private Shared Function Choose(name As String) As Func(Of Form, Type)
        Return OnForm(Of frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT)(Sub(f)
                                                                  Dim g = ZalnoNorProgram.Grid(f)
                                                                  g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("si_ime").Value) = name)
                                                                  f.UltraButton_OK.PerformClick()
                                                              End Sub)
    End Function

    ''' <summary>A receipt item: quantity and purchase price typed, reckoned as leaving the price field does, confirmed.</summary>
    Private Shared Function Item(quantity As String, price As String) As Func(Of Form, Type)
        Return OnForm(Of frm_Skladiste_PRIMKA_MAIN_Stavka)(Sub(f)
                                                              f.txt_kupljena_kolicina.Text = quantity
                                                              f.txt_osnovna_nab_cijena.Text = price
                                                              f.Recalculate_And_Reload_Data(f.txt_osnovna_nab_cijena)
                                                              f.UltraButton_OK.PerformClick()
                                                          End Sub)
    End Function

    ' Goods receipt (Skladište > Primke > Upis): a new receipt from its supplier is refused for posting while it has no
    ' items; two raw materials are entered (10 l beer at 2.00 with 25% VAT, 4 kg lemons at 1.50 with 13% VAT), the form
    ' reckons its totals, and posting, confirmed, inserts it with its items as a table-valued parameter.
    <Fact>
    Public Sub Goods_receipt_entered_with_two_raw_materials_and_posted()
        Dim rows As Integer, total As String = Nothing, expected As String = Nothing, result As DialogResult
        Dim texts As String() = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_primke_upis"),
               OnForm(Of frm_Skladiste_PRIMKA_MAIN_Item)(Sub(f)
                                                             f.UltraButton_KnjizenjePrimke.PerformClick()
                                                             f.UltraButton_UpisStavke.PerformClick()
                                                             f.UltraButton_UpisStavke.PerformClick()
                                                             rows = f.UltraGrid_Main.Rows.Count
                                                             total = f.lbl_Count_TOTAL.Text
                                                             expected = (31.78).ToString("####,##0.00")
                                                             f.UltraButton_KnjizenjePrimke.PerformClick()
                                                             result = f.DialogResult
                                                         End Sub),
               Choose("Pivo točeno"), Item("10", "2"),
               Choose("Limun"), Item("4", "1.5"))
        Assert.Equal({mod_LANGUAGE.frm_Primka_NeKnjizi_NEMA_STAVKI, mod_LANGUAGE.frm_Primka_KnjiziPrimku_ASK}, P.Messages)
        Assert.Equal(2, rows)
        Assert.Equal(expected, total)
        Assert.Equal(DialogResult.OK, result)
        Dim insert = P.Log().Single(Function(l) l.StartsWith("EXEC Skladiste_Insert_PRIMKA_ALL "))
        Assert.Contains("@pr_broj=P-7/2025", insert)
        Assert.Contains("@pr_dobavljac_id_fk=1", insert)
        Assert.Contains("@pr_proknjizeno=1", insert)
        ' Items: raw material, quantity, price, discount, VAT group, base, VAT, total (as the item form reckons them).
        Assert.Contains("@Stavke_DTable=TABLE(NULL|NULL|1|10|2|0|1|20|5|25|0|0; NULL|NULL|2|4|1.5|0|2|6|0.78|6.78|0|0)", insert)
    End Sub

    ' Goods receipts listed (Skladište > Primke > Lista, a period and "all receipts"): the list shows its two receipts; the
    ' second is opened to view with its item; "Ispravak", confirmed, puts it in write mode and opens it again for entry
    ' (the database then gives it as the receipt in entry), where a second item is added and posting updates it.
    <Fact>
    Public Sub Goods_receipts_listed_one_opened_again_and_edited()
        Dim init = Path.Combine(P.Sql.DataFolder, "Skladiste_Get_INIT_PRIMKA.txt")
        Dim before = File.ReadAllText(init)
        Dim listed, viewed, edited As Integer
        Try
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_primke_list"),
                   OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
                   OnForm(Of frm_Input_TWO_OPTIONS)(Sub(f) f.UltraButton_OPTION_1.PerformClick()),
                   OnForm(Of frm_Skladiste_PRIMKA_MAIN_List)(Sub(f)
                                                                 Dim g = ZalnoNorProgram.Grid(f)
                                                                 listed = g.Rows.Count
                                                                 g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("pr_broj").Value) = "P-6/2025")
                                                                 f.UltraButton_PregledPodataka.PerformClick()
                                                                 File.Copy(Path.Combine(P.Sql.DataFolder, "Skladiste_Get_PRIMKA_BY_ID.txt"), init, True)
                                                                 f.UltraButton_Ispravak.PerformClick()
                                                             End Sub),
                   OnForm(Of frm_Skladiste_PRIMKA_MAIN_Item)(Sub(f)
                                                                 viewed = f.UltraGrid_Main.Rows.Count
                                                                 f.Close()
                                                             End Sub),
                   OnForm(Of frm_Skladiste_PRIMKA_MAIN_Item)(Sub(f)
                                                                 f.UltraButton_UpisStavke.PerformClick()
                                                                 edited = f.UltraGrid_Main.Rows.Count
                                                                 f.UltraButton_KnjizenjePrimke.PerformClick()
                                                             End Sub),
                   Choose("Limun"), Item("2", "1.5"))
        Finally
            File.WriteAllText(init, before)
        End Try
        Assert.Equal(2, listed)
        Assert.Equal(1, viewed)
        Assert.Equal(2, edited)
        Assert.Equal({mod_LANGUAGE.frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_ISPRAVAK, mod_LANGUAGE.frm_Primka_KnjiziPrimku_ASK}, P.Messages)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Set_PRIMKA_WRITE_MODE ") AndAlso l.Contains("@pr_id_pk=6"))
        Dim update = P.Log().Single(Function(l) l.StartsWith("EXEC Skladiste_Update_PRIMKA_ALL "))
        Assert.Contains("@pr_id_pk=6", update)
        Assert.Contains("@pr_broj=P-6/2025", update)
        Assert.Contains("@Stavke_DTable=TABLE(NULL|NULL|1|20|2|0|1|40|10|50|0|0; NULL|NULL|2|2|1.5|0|2|3|0.39|3.39|0|0)", update)
    End Sub

    ' Goods receipt item with a full discount (Skladište > Primke > Upis, Upis stavke): beer at 2.00 with a 100% discount,
    ' then its quantity changed from 10 to 12: the base price stays 2.00 and the discount total is reckoned from it
    ' (12 x 2.00), not turned into NaN by dividing the net price 0.00 by 100 - 100.
    <Fact>
    Public Sub Goods_receipt_item_with_a_full_discount_keeps_its_base_price_when_the_quantity_changes()
        Dim price As String = Nothing, discount As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_primke_upis"),
               OnForm(Of frm_Skladiste_PRIMKA_MAIN_Item)(Sub(f)
                                                             f.UltraButton_UpisStavke.PerformClick()
                                                             f.Close()
                                                         End Sub),
               Choose("Pivo točeno"),
               OnForm(Of frm_Skladiste_PRIMKA_MAIN_Stavka)(Sub(f)
                                                              f.txt_kupljena_kolicina.Text = "10"
                                                              f.txt_osnovna_nab_cijena.Text = "2"
                                                              f.txt_kup_rabat_posto.Text = "100"
                                                              f.Recalculate_And_Reload_Data(f.txt_kup_rabat_posto)
                                                              f.txt_kupljena_kolicina.Text = "12"
                                                              f.Recalculate_And_Reload_Data(f.txt_kupljena_kolicina)
                                                              price = f.txt_osnovna_nab_cijena.Text
                                                              discount = f.lbl_tot_rabat.Text
                                                              f.UltraButton_Cancel.PerformClick()
                                                          End Sub))
        Assert.Equal((2).ToString("####,###0.0000"), price)
        Assert.Equal((24).ToString("####,##0.00"), discount)
    End Sub

    ' Goods receipt item prefilled from the raw material's last receipt item (work setting "load last item values"): beer
    ' last bought as 10 l at 2.00 with a 10% discount comes in at a net 1.80, a unit discount of 0.20 and a discount
    ' total of 2.00 (10 x 0.20), reckoned after the unit discount is set.
    <Fact>
    Public Sub Goods_receipt_item_prefilled_from_the_last_receipt_item_shows_its_discount_total()
        Dim last = Path.Combine(P.Sql.DataFolder, "Skladiste_Get_SIROVINA_INFO_PRIMKE_STAVKE_ZADNJA.txt")
        Dim before = File.ReadAllText(last)
        Dim prefill = mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE
        Dim discount As String = Nothing
        Try
            File.WriteAllText(last, "RESULTSET" & vbLf &
                              "COLUMNS pr_datum_knjizenja:datetime|ps_id_pk:int|ps_pr_id_fk:int|ps_si_id_fk:int|ps_si_povratna_naknada:decimal(12,2)|ps_si_nabavljena_kolicina:decimal(12,4)|ps_si_cijena_osnovna_netto:decimal(12,4)|ps_rabat_postotak:decimal(5,2)|ps_pdv_id_fk:int|gpdv_name:nvarchar|gpdv_postotak:decimal(5,2)|ps_tot_osnovica:decimal(12,2)|ps_tot_pdv:decimal(12,2)|ps_tot_ukupno:decimal(12,2)|ps_tot_povratna_naknada:decimal(12,2)" & vbLf &
                              "ROW 2025-02-10 10:00:00|11|6|1|0.00|10.0000|2.0000|10.00|1|PDV 25%|25.00|18.00|4.50|22.50|0.00" & vbLf)
            mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE = True
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_primke_upis"),
                   OnForm(Of frm_Skladiste_PRIMKA_MAIN_Item)(Sub(f)
                                                                 f.UltraButton_UpisStavke.PerformClick()
                                                                 f.Close()
                                                             End Sub),
                   Choose("Pivo točeno"),
                   OnForm(Of frm_Skladiste_PRIMKA_MAIN_Stavka)(Sub(f)
                                                                  discount = f.lbl_tot_rabat.Text
                                                                  f.UltraButton_Cancel.PerformClick()
                                                              End Sub))
        Finally
            mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE = prefill
            File.WriteAllText(last, before)
        End Try
        Assert.Equal((2).ToString("####,##0.00"), discount)
    End Sub

    ' Stock state, basic (Skladište > Stanje osnovno): now, and at a chosen day and time; each raw material's quantity is
    ' reckoned from the answer's received, issued, written-off, sold and counted quantities (beer 30 - 5 - 1 - 4 = 20 l,
    ' lemons 4 - 1.5 = 2.5 kg).
    <Fact>
    Public Sub Stock_state_now_and_at_a_past_day()
        Dim stock As New Dictionary(Of String, Double)
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_stanje_osnovno_trenutno"),
               OnForm(Of frm_Skladiste_Report_SKLADISTE_OSNOVNO)(Sub(f)
                                                                     For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In ZalnoNorProgram.Grid(f).Rows
                                                                         stock(CStr(r.Cells("SirName").Value)) = CDbl(r.Cells("KolicinaNaSkladistu").Value)
                                                                     Next
                                                                     f.Close()
                                                                 End Sub))
        Assert.Equal(20.0, stock("Pivo točeno"))
        Assert.Equal(2.5, stock("Limun"))

        Dim pastRows As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_stanje_osnovno_povijest"),
               OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                 f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(New Date(2025, 2, 15))
                                                 f.UltraButton_OK.PerformClick()
                                             End Sub),
               OnForm(Of frm_Pub_SELECT_TIME)(Sub(f)
                                                  f.txt_hour.Text = "18"
                                                  f.txt_minute.Text = "30"
                                                  f.UltraButton_OK.PerformClick()
                                              End Sub),
               OnForm(Of frm_Skladiste_Report_SKLADISTE_OSNOVNO)(Sub(f)
                                                                     pastRows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                     f.Close()
                                                                 End Sub))
        Assert.Equal(2, pastRows)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_STANJE_SKLADISTA_KOLICINE ") AndAlso l.Contains("@dateStart=2000-01-01 00:00:00") AndAlso l.Contains("@dateEnd=2025-02-15 18:30:00"))
    End Sub

End Class
