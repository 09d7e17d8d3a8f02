Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The warehouse jobs of the POS (Skladište): documents entered on their forms and saved, stock reports and
''' warehouse tools, each from its tool or button on UserControl_ADMINISTRATOR, behind the licence (as
''' StartTests: nothing makes or passes a key; the warehouse feature flag set in memory, as a registered copy has
''' it), against the SQL Server stand-in with data_warehouse_docs; between jobs the admin control's wait is let end.
''' </summary>
Public Class WarehouseDocumentJobTests
    Implements IClassFixture(Of WarehouseDocumentJobTests.Program)

    ''' <summary>The program behind the licence, once for the class, on the stand-in with data_warehouse_docs; stock is
    ''' a licence feature: set in memory, as a registered copy with the warehouse has it.</summary>
    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_warehouse_docs")
        End Sub

        Protected Overrides Sub Licensed()
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = True
        End Sub

        ' The server also holds last year's database (the opening stock's source), listed at the program's start.
        Protected Overrides Sub Prepare(programFolder As String)
            File.AppendAllText(Path.Combine(Sql.DataFolder, "databases.txt"), "BluePOS_" & (Now.Year - 1) & vbLf)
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

    ''' <summary>A step choosing the row of the first picker shown whose column has the value.</summary>
    Private Shared Function Pick(column As String, value As String) As Func(Of Form, Type)
        Return OnForm(Of frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT)(Sub(f)
                                                                    Dim g = ZalnoNorProgram.Grid(f)
                                                                    g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells(column).Value) = value)
                                                                    f.UltraButton_OK.PerformClick()
                                                                End Sub)
    End Function

    ''' <summary>Types into a box as a user does: focus in, text, focus out (the form reckons on leaving it).</summary>
    Private Shared Sub Type(box As TextBox, text As String, leaveTo As Control)
        box.Focus()
        box.Text = text
        leaveTo.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>An answer file of the stand-in, replaced for the duration of a test (what its database holds then).</summary>
    Private Function Answer(name As String) As String
        Return Path.Combine(P.Sql.DataFolder, name & ".txt")
    End Function

    ' Goods receipts (Skladište > Primke; entry, period list, viewing and correction are WarehouseJobTests'): a receipt
    ' whose number another receipt of the supplier has is refused for posting; leaving the form, confirmed, saves it
    ' unposted with its item (table-valued parameter); "Lista (sve)" lists all receipts.
    <Fact>
    Public Sub Goods_receipt_with_a_used_number_refused_and_saved_unposted_all_receipts_listed()
        Dim total As String = Nothing, listed As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_primke_upis"),
               OnForm(Of frm_Skladiste_PRIMKA_MAIN_Item)(Sub(f)
                                                             f.UltraButton_IzmjenaZaglavlja.PerformClick()
                                                             f.UltraButton_UpisStavke.PerformClick()
                                                             total = f.lbl_Count_TOTAL.Text
                                                             f.UltraButton_KnjizenjePrimke.PerformClick()
                                                             f.UltraButton_Cancel.PerformClick()
                                                         End Sub),
               OnForm(Of frm_Skladiste_PRIMKA_MAIN_Zaglavlje)(Sub(f)
                                                                  f.txt_broj_primke.Text = "101/25"
                                                                  f.UltraButton_Select_Dobavljac.PerformClick()
                                                                  f.UltraCalCombo_DatumPrimke.Value = New Date(2025, 3, 10)
                                                                  f.UltraCalCombo_DatumKnjizenja.Value = New Date(2025, 3, 10)
                                                                  f.UltraButton_OK.PerformClick()
                                                              End Sub),
               Pick("do_name", "Mlin Jug"),
               Pick("si_ime", "Limun"),
               OnForm(Of frm_Skladiste_PRIMKA_MAIN_Stavka)(Sub(f)
                                                               Type(f.txt_osnovna_nab_cijena, "2.50", f.txt_kup_rabat_posto)
                                                               Type(f.txt_kup_rabat_posto, "10", f.txt_kupljena_kolicina)
                                                               Type(f.txt_kupljena_kolicina, "3", f.txt_osnovna_nab_cijena)
                                                               f.UltraButton_OK.PerformClick()
                                                           End Sub))
        ' Limun 3 kg at 2.50 less 10 %: 6.75 + 0.88 VAT (13 %).
        Assert.Equal("7.63", total)
        Assert.Equal({mod_LANGUAGE_NEW.frm_Primka_NeKnjizi_POSTOJI_BROJ_PRIMKE, mod_LANGUAGE_NEW.frm_Primka_AskToExit_PORUKA_SNIMANJE_ALI_NIJE_PROKNJIZENO}, P.Messages)
        Assert.Contains(P.Log(), Function(l) l = "EXEC Skladiste_Get_PRIMKE_LIST @day_start=2000-01-01 00:00:00, @day_end=2100-01-01 00:00:00, @pr_dobavljac_id_fk=2, @pr_broj=101/25")
        Dim insert = P.Log().Last(Function(l) l.StartsWith("EXEC Skladiste_Insert_PRIMKA_ALL"))
        Assert.Contains("@pr_broj=101/25", insert)
        Assert.Contains("@pr_dobavljac_id_fk=2", insert)
        Assert.Contains("@pr_proknjizeno=0", insert)
        Assert.Contains("@Stavke_DTable=TABLE(NULL|NULL|2|3|2.5|10|2|6.75|0.88|7.63|0|0)", insert)

        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_primke_list_all"),
               OnForm(Of frm_Skladiste_PRIMKA_MAIN_List)(Sub(f)
                                                             listed = ZalnoNorProgram.Grid(f).Rows.Count
                                                             f.UltraButton_Cancel.PerformClick()
                                                         End Sub))
        Assert.Equal(1, listed)
        Assert.Contains(P.Log(), Function(l) l = "EXEC Skladiste_Get_PRIMKE_LIST @day_start=2000-01-01 00:00:00, @day_end=2100-01-01 00:00:00")
    End Sub

    ' Issues (Skladište > Izdatnice > Upis): an item before the note's date is refused; the header takes the
    ' date and description, a raw material is issued at its average purchase price from its card (50 l received
    ' at 1.20) and posting saves the note with its items as a table-valued parameter.
    <Fact>
    Public Sub Issue_note_entered_and_saved()
        Dim refused As New List(Of String)
        Dim price As String = Nothing, total As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_izdatnice_upis"),
                 OnForm(Of frm_Skladiste_IZDATNICA_Item)(Sub(f)
                                                             f.UltraButton_UpisStavke.PerformClick()
                                                             refused.AddRange(P.Messages)
                                                             f.UltraButton_IzmjenaZaglavlja.PerformClick()
                                                             f.UltraButton_UpisStavke.PerformClick()
                                                             total = f.lbl_Count_TOTAL.Text
                                                             f.UltraButton_KnjizenjeIzdatnice.PerformClick()
                                                         End Sub),
                 OnForm(Of frm_Skladiste_Izdatnica_Zaglavlje)(Sub(f)
                                                                  f.UltraCalCombo_Datum.Value = New Date(2025, 3, 12)
                                                                  f.txt_opis.Text = "Kuhinja"
                                                                  f.UltraButton_OK.PerformClick()
                                                              End Sub),
                 Pick("si_ime", "Pivo točeno"),
                 OnForm(Of frm_Skladiste_IZDATNICA_Stavka)(Sub(f)
                                                               price = f.txt_osnovna_cijena.Text
                                                               Type(f.txt_kolicina, "5", f.txt_osnovna_cijena)
                                                               f.UltraButton_OK.PerformClick()
                                                           End Sub))
        Assert.Equal({mod_LANGUAGE.frm_Izdatnica_AddSirovinaNorAlowed_EmptyData}, refused)
        Assert.Equal("1.20", price)
        Assert.Equal("7.50", total)
        Dim insert = P.Log().Last(Function(l) l.StartsWith("EXEC Skladiste_Insert_IZDATNICA_ALL"))
        Assert.Contains("@iz_datum=2025-03-12 00:00:00", insert)
        Assert.Contains("@iz_opis=Kuhinja", insert)
        Assert.Contains("@iz_proknjizeno=1", insert)
        Assert.Contains("@Stavke_DTable=TABLE(NULL|NULL|1|1|1.2|5|6|1.5|7.5|0)", insert)

        ' "Lista (sve)" lists it and "Pregled" opens it again.
        Dim listed As Integer, viewed As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_izdatnice_list_all"),
                 OnForm(Of frm_Skladiste_IZDATNICA_List)(Sub(f)
                                                             Dim g = ZalnoNorProgram.Grid(f)
                                                             listed = g.Rows.Count
                                                             g.ActiveRow = g.Rows(0)
                                                             f.UltraButton_PregledPodataka.PerformClick()
                                                             f.UltraButton_Cancel.PerformClick()
                                                         End Sub),
                 OnForm(Of frm_Skladiste_IZDATNICA_Item)(Sub(f)
                                                             viewed = f.lbl_opis.Text & " " & f.lbl_Count_TOTAL.Text
                                                             f.UltraButton_Cancel.PerformClick()
                                                         End Sub))
        Assert.Equal(1, listed)
        Assert.Equal("Kuhinja 7.50", viewed)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_IZDATNICA_BY_ID @iz_id_pk=4"))

        ' "Lista" asks for a period first.
        Dim inPeriod As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_izdatnice_list"),
               ZalnoNorProgram.Period(New Date(2025, 3, 1), New Date(2025, 3, 31)),
               OnForm(Of frm_Skladiste_IZDATNICA_List)(Sub(f)
                                                           inPeriod = ZalnoNorProgram.Grid(f).Rows.Count
                                                           f.UltraButton_Cancel.PerformClick()
                                                       End Sub))
        Assert.Equal(1, inPeriod)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_IZDATNICE_LIST") AndAlso l.Contains("2025-03-01 00:00:00") AndAlso l.Contains("2025-03-31 23:59:59"))
    End Sub

    ' Write-offs (Skladište > Otpis > Upis): posting a write-off without items is refused; a raw material is
    ' written off at its average purchase price and posting saves it with its items as a table-valued parameter.
    <Fact>
    Public Sub Write_off_entered_and_saved()
        Dim refused As New List(Of String)
        Dim total As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_otpis_upis"),
                 OnForm(Of frm_Skladiste_OTPIS_Item)(Sub(f)
                                                         f.UltraButton_IzmjenaZaglavlja.PerformClick()
                                                         f.UltraButton_KnjizenjeOtpisa.PerformClick()
                                                         refused.AddRange(P.Messages)
                                                         f.UltraButton_UpisStavke.PerformClick()
                                                         total = f.lbl_Count_TOTAL.Text
                                                         f.UltraButton_KnjizenjeOtpisa.PerformClick()
                                                     End Sub),
                 OnForm(Of frm_Skladiste_OTPIS_Zaglavlje)(Sub(f)
                                                              f.UltraCalCombo_Datum.Value = New Date(2025, 3, 12)
                                                              f.txt_opis.Text = "Razbijena bačva"
                                                              f.UltraButton_OK.PerformClick()
                                                          End Sub),
                 Pick("si_ime", "Pivo točeno"),
                 OnForm(Of frm_Skladiste_OTPIS_Stavka)(Sub(f)
                                                           Type(f.txt_kolicina, "2", f.txt_osnovna_cijena)
                                                           f.UltraButton_OK.PerformClick()
                                                       End Sub))
        Assert.Equal({mod_LANGUAGE.frm_Otpis_Knjizenje_NemaStavki}, refused)
        Assert.Equal("3.00", total)
        Dim insert = P.Log().Last(Function(l) l.StartsWith("EXEC Skladiste_Insert_OTPIS_ALL"))
        Assert.Contains("@ot_datum=2025-03-12 00:00:00", insert)
        Assert.Contains("@ot_opis=Razbijena bačva", insert)
        Assert.Contains("@Stavke_DTable=TABLE(NULL|NULL|1|1|1.2|2|2.4|0.6|3|0)", insert)

        ' "Lista (sve)" lists it and "Pregled" opens it again; Tisak > POS printer (FILE) prints it, not allowed
        ' (ot_dopusteni 0) as the form shows it.
        P.ClearPosPrint()
        Dim listed As Integer, viewed As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_otpis_list_all"),
                 OnForm(Of frm_Skladiste_OTPIS_List)(Sub(f)
                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                         listed = g.Rows.Count
                                                         g.ActiveRow = g.Rows(0)
                                                         f.UltraButton_PregledPodataka.PerformClick()
                                                         f.UltraButton_Cancel.PerformClick()
                                                     End Sub),
                 OnForm(Of frm_Skladiste_OTPIS_Item)(Sub(f)
                                                         viewed = f.lbl_opis.Text & " " & f.lbl_Count_TOTAL.Text & " " & f.lbl_DozvoljeniOtpis.Text
                                                         f.UltraButton_Tisak.PerformClick()
                                                         f.UltraButton_Cancel.PerformClick()
                                                     End Sub),
                 OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pos.PerformClick()))
        Assert.Equal(1, listed)
        Assert.Equal("Razbijena bačva 3.00 " & mod_LANGUAGE.str_NE, viewed)
        Assert.Contains(mod_LANGUAGE.str_PRINT_DOZVOLJENI_OTPIS & " " & mod_LANGUAGE.str_PRINT_NE, P.PosPrint())
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_OTPIS_BY_ID @ot_id_pk=3"))

        ' "Lista" asks for a period first.
        Dim inPeriod As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_otpis_list"),
               ZalnoNorProgram.Period(New Date(2025, 3, 1), New Date(2025, 3, 31)),
               OnForm(Of frm_Skladiste_OTPIS_List)(Sub(f)
                                                       inPeriod = ZalnoNorProgram.Grid(f).Rows.Count
                                                       f.UltraButton_Cancel.PerformClick()
                                                   End Sub))
        Assert.Equal(1, inPeriod)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_OTPISI_LIST") AndAlso l.Contains("2025-03-01 00:00:00") AndAlso l.Contains("2025-03-31 23:59:59"))
    End Sub
    ' Inventory (Skladište > Inventure > Upis, Lista): posting an inventory without items is refused; the raw materials are
    ' taken in with the stock their cards give (50 l received, 10 l sold, 2 l written off: 38 l at 1.20), the
    ' counted quantity is entered on the item form and posting saves the inventory with its items as a
    ' table-valued parameter; the list opens it again.
    <Fact>
    Public Sub Inventory_counted_quantities_entered_and_saved()
        Dim refused As New List(Of String)
        Dim items As Integer, difference As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_inventure_upis"),
                 OnForm(Of frm_Skladiste_INVENTURA_Item)(Sub(f)
                                                             f.UltraButton_KnjizenjeInventure.PerformClick()
                                                             refused.AddRange(P.Messages)
                                                             f.UltraButton_UpisStavke.PerformClick()
                                                             items = f.UltraGrid_Main.Rows.Count
                                                             f.UltraGrid_Main.ActiveRow = f.UltraGrid_Main.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("si_ime").Value) = "Pivo točeno")
                                                             f.UltraButton_IzmjenaStavke.PerformClick()
                                                             difference = f.lbl_UK_FIN_RAZLIKA.Text
                                                             f.UltraButton_KnjizenjeInventure.PerformClick()
                                                         End Sub),
                 OnForm(Of frm_Pub_LIST_SELECT_MULTISELECT)(Sub(f)
                                                                f.UltraButton_OznaciSve.PerformClick()
                                                                f.UltraButton_OK.PerformClick()
                                                            End Sub),
                 OnForm(Of frm_Skladiste_INVENTURA_Stavka)(Sub(f)
                                                               Type(f.txt_zatecena_kolicina, "36", f.txt_nab_cijena)
                                                               f.UltraButton_OK.PerformClick()
                                                           End Sub))
        Assert.Equal({mod_LANGUAGE_NEW.frm_Inventura_Knjizenje_NemaStavki}, refused)
        Assert.Equal(2, items)
        ' Limun's count is left as the register's (no difference); Pivo: 2 l short at 1.20.
        Assert.Equal("-2.40", difference)
        Dim insert = P.Log().Last(Function(l) l.StartsWith("EXEC Skladiste_Insert_INVENTURA_ALL"))
        Assert.Contains("@in_proknjizeno=1", insert)
        Assert.Contains("|1|36|38|-2|1.2|43.2|45.6|-2.4|0", insert)

        ' "Lista" lists the inventories and "Pregled" opens one again.
        Dim listed As Integer, viewed As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_inventure_list"),
               OnForm(Of frm_Skladiste_INVENTURA_List)(Sub(f)
                                                           Dim g = ZalnoNorProgram.Grid(f)
                                                           listed = g.Rows.Count
                                                           g.ActiveRow = g.Rows(0)
                                                           f.UltraButton_PregledPodataka.PerformClick()
                                                           f.UltraButton_Cancel.PerformClick()
                                                       End Sub),
               OnForm(Of frm_Skladiste_INVENTURA_Item)(Sub(f)
                                                           viewed = f.UltraGrid_Main.Rows.Count & " " & f.lbl_UK_FIN_RAZLIKA.Text
                                                           f.UltraButton_Cancel.PerformClick()
                                                       End Sub))
        Assert.Equal(1, listed)
        Assert.Equal("1 -2.40", viewed)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_INVENTURA_BY_ID @in_id_pk=1"))
    End Sub
    ' Inventory on a touch install: a shortage of one litre of Pivo typed as the quantity difference on the keypad
    ' (-1) stays -1 and counts 37 of the register's 38; the inventory is posted with it.
    <Fact>
    Public Sub Inventory_shortage_typed_as_difference_on_the_touch_keypad()
        Dim shown As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_inventure_upis"),
                 OnForm(Of frm_Skladiste_INVENTURA_Item)(Sub(f)
                                                             f.UltraButton_UpisStavke.PerformClick()
                                                             f.UltraGrid_Main.ActiveRow = f.UltraGrid_Main.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("si_ime").Value) = "Pivo točeno")
                                                             f.UltraButton_IzmjenaStavke.PerformClick()
                                                             f.UltraButton_KnjizenjeInventure.PerformClick()
                                                         End Sub),
                 OnForm(Of frm_Pub_LIST_SELECT_MULTISELECT)(Sub(f)
                                                                f.UltraButton_OznaciSve.PerformClick()
                                                                f.UltraButton_OK.PerformClick()
                                                            End Sub),
                 OnForm(Of frm_Skladiste_INVENTURA_Stavka)(Sub(f)
                                                               Dim edition = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM
                                                               mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH
                                                               Try
                                                                   f.txt_kolicina_razlika.Focus()
                                                                   f.UltraButton_Keyboard.PerformClick()
                                                               Finally
                                                                   mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = edition
                                                               End Try
                                                               shown = f.txt_kolicina_razlika.Text & " " & f.txt_zatecena_kolicina.Text
                                                               f.UltraButton_OK.PerformClick()
                                                           End Sub),
                 OnForm(Of frm_Input_NUMBER_Touch)(Sub(f)
                                                       f.text_keyboard.Text = "-1"
                                                       f.btn_OK.PerformClick()
                                                   End Sub))
        Assert.Equal("-1.0000 37.0000", shown)
        Assert.Contains("|1|37|38|-1|1.2|44.4|45.6|-1.2|0", P.Log().Last(Function(l) l.StartsWith("EXEC Skladiste_Insert_INVENTURA_ALL")))
    End Sub

    ' Calculation (Skladište > Kalkulacija artikla): the chosen article's normative priced at its raw material's
    ' average purchase price (0.5 l at 1.20) against its price without VAT (2.40); "Kalkulacija artikala"
    ' reckons every article in a list, whose details open the same calculation (this version has no button of its own
    ' for it: btn_sklad_kalkulacija_artikala is only a Case of the admin control's button handler).
    <Fact>
    Public Sub Article_calculation_one_and_all()
        Dim one As String = Nothing, all As String = Nothing, detail As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_kalkulacija_artikla"),
                 OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                           Dim g = ZalnoNorProgram.Grid(f)
                                                           g.ActiveRow = g.Rows(0)
                                                           f.UltraButton_OK.PerformClick()
                                                       End Sub),
                 OnForm(Of frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item)(Sub(f)
                                                                              one = String.Join(" ", f.lbl_prod_VPC.Text, f.lbl_uk_nab_VPC.Text, f.lbl_marza.Text, f.lbl_marza_postotak.Text)
                                                                              f.Close()
                                                                          End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_kalkulacija_artikala"),
                 OnForm(Of frm_Skladiste_Report_KALKULACIJA_ARTIKLA_List)(Sub(f)
                                                                              Dim g = ZalnoNorProgram.Grid(f)
                                                                              Dim r = g.Rows(0)
                                                                              all = String.Join(" ", r.Cells("ar_naziv").Value, r.Cells("Cijena_VPC").Value, r.Cells("UkupnoNab_VPC").Value, r.Cells("Marza").Value, r.Cells("Marza_Postotak").Value)
                                                                              g.ActiveRow = r
                                                                              f.UltraButton_Detalji_Kalkulacije.PerformClick()
                                                                              f.Close()
                                                                          End Sub),
                 OnForm(Of frm_Skladiste_Report_KALKULACIJA_ARTIKLA_Item)(Sub(f)
                                                                              detail = f.lbl_marza.Text
                                                                              f.Close()
                                                                          End Sub))
        Assert.Empty(P.Messages)
        Assert.StartsWith("2.40 0.60 1.80 300", one)
        Assert.Equal("Pivo 0,5 l 2.4 0.6 1.8 300", all)
        Assert.StartsWith("1.80", detail)
    End Sub

    ''' <summary>The rows of a report grid as "name quantity [price value]".</summary>
    Private Shared Function Rows(f As Form, ParamArray columns As String()) As List(Of String)
        Return ZalnoNorProgram.Grid(f).Rows.Cast(Of UltraGridRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) Convert.ToString(r.Cells(c).Value, Globalization.CultureInfo.InvariantCulture)))).ToList()
    End Function

    ''' <summary>Steps choosing a past day and time (the "povijest" options).</summary>
    Private Shared Function PastDay(day As Date) As Func(Of Form, Type)()
        Return {OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                  f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(day)
                                                  f.UltraButton_OK.PerformClick()
                                              End Sub),
                OnForm(Of frm_Pub_SELECT_TIME)(Sub(f)
                                                   f.txt_hour.Text = "20"
                                                   f.txt_minute.Text = "00"
                                                   f.UltraButton_OK.PerformClick()
                                               End Sub)}
    End Function

    ' Stock state, detailed (Skladište > Stanje detaljno; the basic state is WarehouseJobTests'): now, and at a past day
    ' and time, each raw material's card gives its quantity, average purchase price and value.
    <Fact>
    Public Sub Stock_state_detailed_now_and_in_the_past()
        Dim detailedNow, detailedPast As List(Of String)
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_stanje_detaljno_trenutno"),
               OnForm(Of frm_Skladiste_Report_SKLADISTE_DETALJNO)(Sub(f)
                                                                      detailedNow = Rows(f, "SirName", "KolicinaNaSkladistu", "ProsjNabCijena", "VrijednostZalihe")
                                                                      f.Close()
                                                                  End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_stanje_detaljno_povijest"),
               PastDay(New Date(2025, 3, 31)).Concat({OnForm(Of frm_Skladiste_Report_SKLADISTE_DETALJNO)(Sub(f)
                                                                                                            detailedPast = Rows(f, "SirName", "KolicinaNaSkladistu")
                                                                                                            f.Close()
                                                                                                        End Sub)}).ToArray())
        Assert.Empty(P.Messages)
        ' The stand-in answers every raw material's card with Pivo točeno's: 50 l in, 10 sold, 2 written off.
        Assert.Equal(2, detailedNow.Count)
        Assert.Equal("Pivo točeno 38 1.2 45.6", detailedNow(0))
        Assert.Equal(2, detailedPast.Count)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_SIROVINA_INFO @si_id_pk=2") AndAlso l.Contains("@dateEnd=2025-03-31 20:00:00"))
    End Sub

    ' Raw-material card (Skladište > Kartica sirovine): a raw material and a period chosen, its card shows what came in
    ' and went out in the period (50 l at 1.20; 10 l sold and 2 l written off at the average price) and the stock at
    ' its end; purchase and usage (Nabava i utrošak) lists the chosen raw materials' purchases and usage in a period.
    <Fact>
    Public Sub Raw_material_card_and_purchase_and_usage()
        Dim card As String = Nothing, usage As List(Of String) = Nothing, usageTotal As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_kartica_sirovine"),
                 OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                           Dim g = ZalnoNorProgram.Grid(f)
                                                           g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("si_ime").Value) = "Pivo točeno")
                                                           f.UltraButton_OK.PerformClick()
                                                       End Sub),
                 ZalnoNorProgram.Period(New Date(2025, 3, 1), New Date(2025, 3, 31)),
                 OnForm(Of frm_Skladiste_Report_KARTICA_SIROVINE)(Sub(f)
                                                                      card = String.Join(" ", f.lbl_primke_kol.Text, f.lbl_primke_fin.Text, f.lbl_ukupan_utrosak_kol.Text, f.lbl_ukupan_utrosak_fin.Text, f.lbl_end_stanje_kol.Text, f.lbl_end_srednja_cijena.Text, f.lbl_end_stanje_fin.Text)
                                                                      f.Close()
                                                                  End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_nabava_utrosak"),
                 ZalnoNorProgram.Period(New Date(2025, 3, 1), New Date(2025, 3, 31)),
                 OnForm(Of frm_Pub_LIST_SELECT_MULTISELECT)(Sub(f)
                                                                f.UltraButton_OznaciSve.PerformClick()
                                                                f.UltraButton_OK.PerformClick()
                                                            End Sub),
                 OnForm(Of frm_Skladiste_Report_NABAVA_UTROSAK_SIROVINE)(Sub(f)
                                                                             usage = Rows(f, "si_ime", "kol_nabavljeno", "vrijednost_nabavljeno", "kol_utroseno", "vrijednost_utroseno")
                                                                             usageTotal = f.lbl_uk_fin_vrijednost_nabave.Text & " " & f.lbl_uk_utrosena_fin_vrijednost.Text
                                                                             f.Close()
                                                                         End Sub))
        Assert.Empty(P.Messages)
        Assert.Equal("50.000 60.00 12.000 14.40 38.000 1.20 45.60", card)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_SIROVINA_INFO @si_id_pk=1") AndAlso l.Contains("@dateEnd=2025-03-31 23:59:59"))
        Assert.Equal(2, usage.Count)
        Assert.Equal("Pivo točeno 50 60 12 14.4", usage(0))
        Assert.Equal("120.00 28.80", usageTotal)
    End Sub

    ' External receipts (Skladište > Eksterne primke, a licence feature): the supplier's delivery is listed, opened
    ' for import; taking it in with an item not linked to a raw material is refused; the item is linked (a new
    ' external raw material, its raw material chosen from the list) and the delivery is taken in as a posted goods
    ' receipt (items in raw-material units: the keg is 50 l) and marked processed. With the warehouse flag off in
    ' memory, as on this unregistered copy, the admin control's setup locks the button and it says so.
    <Fact>
    Public Sub External_receipt_linked_and_taken_in_as_a_goods_receipt_locked_without_the_licence()
        Dim list = Answer("Skladiste_Get_PRIMKE_LIST")
        Dim listBefore = File.ReadAllText(list)
        Dim refused As New List(Of String)
        Dim status As String = Nothing, linked As String = Nothing
        Try
            RunJob(Sub(a) a.btn_sklad_Eksterne_Primke.PerformClick(),
                   OnForm(Of frm_Skladiste_PRIMKA_EXT_Query)(Sub(f) f.UltraButton_OK.PerformClick()),
                   OnForm(Of frm_Skladiste_PRIMKA_EXT_List)(Sub(f)
                                                                Dim g = ZalnoNorProgram.Grid(f)
                                                                g.ActiveRow = g.Rows(0)
                                                                f.UltraButton_Uvoz_BluePOS.PerformClick()
                                                                status = CStr(g.Rows(0).Cells("pez_status").Value)
                                                                f.UltraButton_Cancel.PerformClick()
                                                            End Sub),
                   OnForm(Of frm_Skladiste_PRIMKA_EXT_Import)(Sub(f)
                                                                  Dim g = ZalnoNorProgram.Grid(f)
                                                                  f.UltraButton_Uvoz_BluePOS.PerformClick()
                                                                  refused.AddRange(P.Messages)
                                                                  g.ActiveRow = g.Rows(1)
                                                                  f.UltraButton_Povezi.PerformClick()
                                                                  linked = CStr(g.Rows(1).Cells("pes_add_STATUS").Value) & " " & CStr(g.Rows(1).Cells("si_ime").Value)
                                                                  ' The database holds no goods receipt of this supplier with this number.
                                                                  File.WriteAllText(list, listBefore.Substring(0, listBefore.IndexOf(vbLf & "ROW ")) & vbLf)
                                                                  f.UltraButton_Uvoz_BluePOS.PerformClick()
                                                              End Sub),
                   OnForm(Of frm_Osnovno_SIROVINEEXT_Item)(Sub(f)
                                                               f.txt_KolPaketa.Text = "3"
                                                               f.UltraButton_Select_SIROVINA.PerformClick()
                                                               f.UltraButton_OK.PerformClick()
                                                           End Sub),
                   Pick("si_ime", "Limun"))
        Finally
            File.WriteAllText(list, listBefore)
        End Try
        Assert.Equal({frm_Primka_Ext_Import_Msg_Error_NepovezaneSirovineExists}, refused)
        Assert.Equal(mod_LANGUAGE_NEW.str_POVEZANO_SIROVINA & " Limun", linked)
        Assert.Equal(mod_LANGUAGE_NEW.str_OBRADENO, status)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Osnovno_Insert_SIROVINE_EXTERNAL") AndAlso l.Contains("LM-3"))
        Dim insert = P.Log().Last(Function(l) l.StartsWith("EXEC Skladiste_Insert_PRIMKA_ALL"))
        Assert.Contains("@pr_broj=R-77,", insert)
        Assert.Contains("@pr_dobavljac_id_fk=1", insert)
        Assert.Contains("@pr_proknjizeno=1", insert)
        ' The keg: 1 x 50 l; the lemon net: 1 x 3 kg; amounts as the supplier's document gives them.
        Assert.Contains("@Stavke_DTable=TABLE(NULL|NULL|1|50|60|0|1|60|15|75|0|0; NULL|NULL|2|3|7.5|0|2|7.5|0.98|8.48|0|0)", insert)
        Assert.Contains("@pr_ukupno=83.48", insert)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Update_PRIMKA_EXTERNAL_ALL @pez_id_pk=7") AndAlso l.Contains("@pez_status=" & mod_LANGUAGE_NEW.str_OBRADENO & ","))

        ' The unregistered copy: the admin control's setup from the licence's flags locks the button.
        Try
            P.Do(Sub(m)
                     mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = False
                     m.UC_Admin.MainToolBar_Set_DropDownButtonsToolItems_BasedOnConfig()
                 End Sub)
            RunJob(Sub(a) a.btn_sklad_Eksterne_Primke.PerformClick())
            Assert.Equal({mod_LANGUAGE.str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE}, P.Messages)
        Finally
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = True
        End Try
    End Sub

    ' Warehouse tools (Skladište > Alati): the warehouse analysis (goods articles without a normative, raw materials in
    ' no normative, documents outside the business year), the raw materials whose purchases, usage and stock disagree (each card: 60.00 bought,
    ' 14.40 used, 45.60 left: no difference), the purchase/usage/stock analysis of a period (day by day), and the recalculation
    ' of the warehouse documents (each issue, write-off and inventory re-priced from the cards and updated).
    <Fact>
    Public Sub Warehouse_analyses_and_recalculation_of_documents()
        Dim analysis As List(Of String) = Nothing
        Dim mismatched As Integer, mismatch As String = Nothing, periodRows As Integer, documents As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_alati_analiza_skladista"),
               OnForm(Of frm_Skladiste_Servis_ANALIZA_SKLADISTA)(Sub(f)
                                                                     analysis = Rows(f, "Objekt", "Description")
                                                                     f.Close()
                                                                 End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_alati_neuskladjene_sirovine"),
               OnForm(Of frm_Skladiste_Servis_NEUSKLADENE_SIROVINE)(Sub(f)
                                                                        mismatched = ZalnoNorProgram.Grid(f).Rows.Count
                                                                        mismatch = String.Join(" ", f.lbl_count_ukupna_nabava.Text, f.lbl_count_ukupni_utrosak.Text, f.lbl_count_stanje_skladista.Text, f.lbl_count_neuskladena_razlika.Text)
                                                                        f.Close()
                                                                    End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_alati_analiza_nabutr_skladiste"),
               ZalnoNorProgram.Period(New Date(2025, 3, 1), New Date(2025, 3, 31)),
               OnForm(Of frm_Skladiste_Servis_RAZLIKA_NAB_UTR_SKLADISTE)(Sub(f)
                                                                             periodRows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                             f.Close()
                                                                         End Sub))
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_alati_rekalk_sklad_dok"),
               OnForm(Of frm_Skladiste_Servis_REKALKULACIJA_SVIH_SKLAD_DOK)(Sub(f)
                                                                                documents = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                f.UltraButton_Rekalkulacija.PerformClick()
                                                                                f.Close()
                                                                            End Sub))
        ' The documents are of 2025: outside another business year (the database's is the clock's) they are listed.
        If Now.Year = 2025 Then
            Assert.Empty(analysis)
        Else
            Assert.Equal({"INVENTURA INVENTURA NIJE U POSL. GODINI", "IZDATNICA IZDATNICA NIJE U POSL. GODINI", "OTPIS OTPIS NIJE U POSL. GODINI", "PRIMKA PRIMKA NIJE U POSL. GODINI"}, analysis.OrderBy(Function(x) x))
        End If
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Osnovno_Get_NORMATIVI @ARTICAL_ID=1"))
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Izvjesca_Get_UDIO_SIROVINA_NORMATIVI @si_id_pk=2"))
        Assert.Equal(2, mismatched)
        Assert.Equal("120.00 28.80 91.20 0.00", mismatch)
        ' One row a day of the period, each from the cards up to that day.
        Assert.Equal(31, periodRows)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_SIROVINA_INFO @si_id_pk=2") AndAlso l.Contains("@dateEnd=2025-03-17 23:59:59"))
        Assert.Equal(3, documents)
        Assert.Equal({frm_Sklad_Rekalkulacija_StartAsk, frm_Sklad_Rekalkulacija_Msg_Finished}, P.Messages)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Update_IZDATNICA_ALL @iz_id_pk=4"))
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Update_OTPIS_ALL @ot_id_pk=3"))
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Update_INVENTURA_ALL @in_id_pk=1"))
    End Sub

    ' Opening stock (Skladište > Alati > Početno stanje iz arhive): last year's database is chosen, its stock at the
    ' year's end is reckoned from its cards (38 l of Pivo točeno at 1.20 per raw material, the stand-in's cards being
    ' of 2025) and taken in as a posted opening goods receipt of this year, dated 1 January.
    <Fact>
    Public Sub Opening_stock_from_last_years_database()
        Dim databases As List(Of String) = Nothing, items As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_alati_pocetno_stanje_arhiva"),
               OnForm(Of frm_Dbase_DATABASE_List)(Sub(f)
                                                      Dim g = ZalnoNorProgram.Grid(f)
                                                      databases = Rows(f, "DbaseName")
                                                      g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("DbaseName").Value) = "BluePOS_" & (Now.Year - 1))
                                                      f.UltraButton_OK.PerformClick()
                                                  End Sub),
               OnForm(Of frm_Manag_SKLADISTE_POCETNA_PRIMKA_Item)(Sub(f)
                                                                      items = ZalnoNorProgram.Grid(f).Rows.Count
                                                                      f.UltraButton_KreiranjePocetnePrimke.PerformClick()
                                                                  End Sub))
        Assert.Equal({"BluePOS_" & (Now.Year - 1), "BluePOS_" & Now.Year}, databases)
        Assert.Equal(2, items)
        Assert.Equal({frmPreg_stanjeSklad_Prebacivanje_MsgBox_Ask_KreiranjePocStanja, str_UC_Admin_MsgBox_Mat_PocetnoStanje_Kreirano}, P.Messages)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Skladiste_Get_SIROVINA_INFO") AndAlso l.Contains("@dateEnd=" & (Now.Year - 1) & "-12-31 23:59:59"))
        Dim insert = P.Log().Last(Function(l) l.StartsWith("EXEC Skladiste_Insert_PRIMKA_ALL"))
        Assert.Contains("@pr_datum=" & Now.Year & "-01-01 00:00:00", insert)
        Assert.Contains("@pr_proknjizeno=1", insert)
        Assert.Contains("|1|38|1.2|", insert)
    End Sub

    ' Automatic correction of normatives (Skladište > Alati): a raw material and a day chosen, its normatives are shown
    ' with the articles sold (20 x Pivo 0,5 l at 0.5 l: 10 l through bills); the stock counted (36 l instead of the
    ' card's 38 l) is entered and the normatives are reckoned again from it (50 received - 2 written off - 36 = 12 l
    ' through bills: 0.6 l a glass) and saved.
    <Fact>
    Public Sub Automatic_correction_of_normatives_from_the_counted_stock()
        Dim before As String = Nothing, after As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_alati_auto_korekcija_normativa"),
               OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                         g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("si_ime").Value) = "Pivo točeno")
                                                         f.UltraButton_OK.PerformClick()
                                                     End Sub),
               PastDay(New Date(2025, 3, 31))(0),
               OnForm(Of frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA)(Sub(f)
                                                                          before = String.Join(" ", Rows(f, "ArticleID", "no_kolicina", "prodana_kolicina", "utrosena_sirovina"))
                                                                          f.UltraButton_IZMJENA_STANJA_SKLADISTA.PerformClick()
                                                                          after = String.Join(" ", Rows(f, "new_normativ", "new_utrosena_sirovina")) & " " & f.lbl_calc_stanje_skladista.Text
                                                                          f.UltraButton_OK.PerformClick()
                                                                      End Sub),
               OnForm(Of frm_Input_NUMBER_Touch)(Sub(f)
                                                     f.text_keyboard.Text = "36"
                                                     f.btn_OK.PerformClick()
                                                 End Sub))
        Assert.Equal("1 0.5 20 10", before)
        Assert.Equal("0.6 12 36.000", after)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Osnovno_Update_NORMATIVI @no_id_pk=1, @no_article_id_fk=1, @no_sirovina_id_fk=1, @no_kolicina=0.6"))
    End Sub

    ' The same correction where Pivo točeno is also in a second normative (Pivo 0,3 l) whose write the server refuses
    ' after the first was written: the error is shown and the form stays open with its values, not closed as saved;
    ' leaving it then asks about the unsaved changes.
    <Fact>
    Public Sub Automatic_correction_of_normatives_failing_on_a_later_row_is_not_closed_as_saved()
        Dim normatives = Answer("Izvjesca_Get_UDIO_SIROVINA_NORMATIVI"), given = File.ReadAllText(normatives)
        Dim refused = Answer("Osnovno_Update_NORMATIVI@no_id_pk=2")
        Dim result = DialogResult.None
        File.AppendAllText(normatives, "ROW 2|1|2|2|Pivo 0,3 l|kom|Piće|Pića|2.00|0.3000" & vbLf)
        File.WriteAllText(refused, "REFUSED" & vbLf)
        Try
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_alati_auto_korekcija_normativa"),
                   OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                             Dim g = ZalnoNorProgram.Grid(f)
                                                             g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("si_ime").Value) = "Pivo točeno")
                                                             f.UltraButton_OK.PerformClick()
                                                         End Sub),
                   PastDay(New Date(2025, 3, 31))(0),
                   OnForm(Of frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA)(Sub(f)
                                                                              f.UltraButton_IZMJENA_STANJA_SKLADISTA.PerformClick()
                                                                              f.UltraButton_OK.PerformClick()
                                                                              result = f.DialogResult
                                                                              ' The failed write is logged; that log is expected here.
                                                                              File.Delete(mod_STARTUP.app_directory & "\" & mod_UPDATE.str_CONFIG_FILE_NAME_Errors)
                                                                              f.UltraButton_Cancel.PerformClick()
                                                                          End Sub),
                   OnForm(Of frm_Input_NUMBER_Touch)(Sub(f)
                                                         f.text_keyboard.Text = "36"
                                                         f.btn_OK.PerformClick()
                                                     End Sub))
        Finally
            File.WriteAllText(normatives, given)
            File.Delete(refused)
        End Try
        Assert.Equal(DialogResult.None, result)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Osnovno_Update_NORMATIVI @no_id_pk=2"))
        Assert.Equal(3, P.Messages.Count)
        Assert.Equal({frm_AutoNormativ_MsgBox_Ask, str_IZLAZ_BEZ_SNIMANJA_PROMJENA_ASK}, {P.Messages(0), P.Messages(2)})
    End Sub

    ' Raw-material cards to PDF (Skladište > Kartice > više u PDF): a period and the raw materials chosen, then a folder
    ' on the folder dialog; each raw material's card of the period is written there as a PDF file.
    <Fact>
    Public Sub Raw_material_cards_written_to_pdf_files()
        Dim folder = Path.Combine(P.Dir, "kartice")
        Directory.CreateDirectory(folder)
        ' The folder dialog (Mono's form of CommonDialog): the folder chosen and confirmed.
        Dim dialogForm = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)
        Dim chooseFolder As Func(Of Form, Type) =
            Function(f)
                If f IsNot Nothing Then
                    Dim owner = dialogForm.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(x) GetType(CommonDialog).IsAssignableFrom(x.FieldType))
                    DirectCast(owner.GetValue(f), FolderBrowserDialog).SelectedPath = folder
                    f.DialogResult = DialogResult.OK
                End If
                Return dialogForm
            End Function
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_sklad_kartica_sirovina_multi_pdf"),
               ZalnoNorProgram.Period(New Date(2025, 3, 1), New Date(2025, 3, 31)),
               OnForm(Of frm_Pub_LIST_SELECT_MULTISELECT)(Sub(f)
                                                              f.UltraButton_OznaciSve.PerformClick()
                                                              f.UltraButton_OK.PerformClick()
                                                          End Sub),
               chooseFolder)
        ' The cards are written after the dialog, on the wait form: its closing message ends the job.
        For i = 1 To 100
            If P.Messages.Count > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal({str_UC_Admin_MsgBox_Mat_Kartica_PDF_Complete_OK}, P.Messages)
        Dim files = Directory.GetFiles(folder).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x).ToList()
        Assert.Equal(2, files.Count)
        Assert.Contains(files, Function(x) x.StartsWith("Pp1_1_kartica_sirovine_limun_01.03.2025-31.03.2025") AndAlso x.EndsWith(".pdf"))
        Assert.Contains(files, Function(x) x.StartsWith("Pp1_1_kartica_sirovine_pivo_toceno_01.03.2025-31.03.2025") AndAlso x.EndsWith(".pdf"))
    End Sub
End Class
