''' <summary>
''' The report groups of the admin control: each group's tools from the toolbar or button
''' (StartOption_* -> DoWork_* -> EndOption_*), behind the licence, against the SQL Server stand-in with
''' data/ and data_rep/. A procedure that several tools call with other flags answers from the variant
''' folder of data_rep the test puts in place (the stand-in re-reads its files at each request).
''' </summary>
Public Class ReportGroupJobTests
    Implements IClassFixture(Of ReportGroupJobTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_rep")
        End Sub

        ' The norm reports need the warehouse feature of the licence: the licence stays unregistered (the
        ' check stays in force); the feature is set in memory, as a registered copy has it.
        Protected Overrides Sub Licensed()
            For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
                lic.var_PROGRAM_USE_SKLADISTE = True
            Next
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ' Financial, by article groups, day and period: totals and receipt range from the answer on the
    ' form, the group without a name shown as "BEZ GRUPE"; Tisak > POS printer (FILE).
    <Fact>
    Public Sub Financial_by_article_groups_day_and_period_to_screen_and_POS_printer()
        P.ClearPosPrint()
        Dim total As String = Nothing, receipts As String = Nothing, periodText As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_fin_dnev_Po_Grupama_Artikala"),
                 ZalnoNorProgram.Day(New Date(2024, 3, 15)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_DETALJNO)(Sub(f)
                                                                      total = f.lbl_ukupno.Text
                                                                      receipts = f.lbl_uk_broj_racuna.Text
                                                                      f.UltraButton_Tisak.PerformClick()
                                                                      f.UltraButton_Cancel.PerformClick()
                                                                  End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pos.PerformClick()))
        P.Called("Izvjesca_Get_FINANCIJSKO", "@use_po_grupama_artikala=1", "@is_period_dnevni=", "@day_start=2024-03-15")
        Assert.Equal(ZalnoNorProgram.Money(175), total)
        Assert.Equal("3", receipts)
        Dim printed = P.PosPrint()
        Assert.Contains("BEZ GRUPE", printed)
        Assert.Contains(ZalnoNorProgram.Money(175), printed)

        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_fin_period_Po_Grupama_Artikala"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_DETALJNO)(Sub(f)
                                                                      periodText = f.lbl_period.Text
                                                                      f.UltraButton_Cancel.PerformClick()
                                                                  End Sub))
        Assert.Contains("01.03.2024 - 31.03.2024", periodText)
        Assert.Empty(P.Messages)
    End Sub

    ' Book of daily turnover by taxes (then the basic book: one row a day): the period's days, each the day's financial answer (one row a day),
    ' the totals from the period's own call (same answer here: 125.00); the Porezi form's joined Resize/AfterRowActivate handlers run as it shows;
    ' Tisak > Excel saved to a file (a real workbook through the grid exporter).
    <Fact>
    Public Sub Book_of_daily_turnover_by_taxes_to_screen_and_Excel()
        Dim xls = Path.Combine(P.Dir, "knjiga.xls")
        Dim rows As Integer = -1, total As String = Nothing, before = P.Log().Count
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_KnjigaDnevnihPrometa_PoPorezima"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 3)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_List_DNEVNI_PROMETI_Porezi)(Sub(f)
                                                                                    rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                    total = f.lbl_total.Text
                                                                                    f.UltraButton_Tisak.PerformClick()
                                                                                    f.UltraButton_Cancel.PerformClick()
                                                                                End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_excel.PerformClick()),
                 ZalnoNorProgram.SaveAs(xls))
        Assert.Equal(3, P.Log().Skip(before).Where(Function(l) l.StartsWith("EXEC Izvjesca_Get_FINANCIJSKO @is_period_dnevni=")).Count())
        P.Called("Izvjesca_Get_FINANCIJSKO", "@is_period_nadnevak=", "@day_start=2024-03-01 00:00:00", "@day_end=2024-03-03 23:59:59")
        Assert.Equal(3, rows)
        Assert.Equal(ZalnoNorProgram.Money(125), total)
        Assert.True(File.Exists(xls), String.Join(" | ", P.Messages))
        Assert.Equal("PK", Text.Encoding.ASCII.GetString(File.ReadAllBytes(xls), 0, 2))
        Assert.Contains(P.Messages, Function(m) m.Contains(xls))

        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_KnjigaDnevnihPrometa_Osnovno"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 2)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_List_DNEVNI_PROMETI_Osnovno)(Sub(f)
                                                                                     rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                     f.UltraButton_Cancel.PerformClick()
                                                                                 End Sub))
        Assert.Equal(2, rows)
    End Sub

    ' Tips, day and period: the waiters' tips from the answer, their total on the form; Tisak > PDF saved to
    ' a file (the report's A4 layout rendered by the ReportViewer stand-in).
    <Fact>
    Public Sub Tips_daily_report_to_screen_and_PDF()
        Dim pdf = Path.Combine(P.Dir, "napojnice.pdf")
        Dim total As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_Napojnice_DnevniIzvjestaj"),
                 ZalnoNorProgram.Day(New Date(2024, 3, 15)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_NAPOJNICE)(Sub(f)
                                                                       total = f.lbl_ukupno.Text
                                                                       f.UltraButton_Tisak.PerformClick()
                                                                       f.UltraButton_Cancel.PerformClick()
                                                                   End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pdf.PerformClick()),
                 ZalnoNorProgram.SaveAs(pdf))
        P.Called("Izvjesca_Get_FINANCIJSKO_NAPOJNICE", "@is_period_dnevni=", "@day_start=2024-03-15")
        Assert.Equal(ZalnoNorProgram.Money(10), total)
        Assert.True(File.Exists(pdf), String.Join(" | ", P.Messages))
        Dim content = System.Text.Encoding.UTF8.GetString(File.ReadAllBytes(pdf))
        Assert.StartsWith("%PDF", content)
        Assert.Contains("Marko", content)

        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_Napojnice_PeriodicniIzvjestaj"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_NAPOJNICE)(Sub(f)
                                                                       total = f.lbl_ukupno.Text
                                                                       f.UltraButton_Cancel.PerformClick()
                                                                   End Sub))
        P.Called("Izvjesca_Get_FINANCIJSKO_NAPOJNICE", "@is_period_nadnevak=", "@day_start=2024-03-01")
        Assert.Equal(ZalnoNorProgram.Money(10), total)
    End Sub

    ' Sold articles, day and period: the articles of the answer in the grid, the drinks/food/total figures from its
    ' recap; Tisak > A4: the ReportViewer stand-in gets the food articles.
    ' The period's A4 report (and the file it is saved to) is named by the period's first and last day.
    <Fact>
    Public Sub Sold_articles_daily_to_screen_and_A4()
        Dim rows As Integer = -1, total As String = Nothing, drinks As String = Nothing, food As DataView = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_mat_dnev_ProdaniArtikli"),
                 ZalnoNorProgram.Day(New Date(2024, 3, 15)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno)(Sub(f)
                                                                                     rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                     total = f.lbl_TOTAL.Text
                                                                                     drinks = f.lbl_TOTAL_PICE.Text
                                                                                     f.UltraButton_Tisak.PerformClick()
                                                                                     f.UltraButton_Cancel.PerformClick()
                                                                                 End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 Dim rep = f.ReportViewerA4.LocalReport
                                                                 food = CType(rep.DataSources("ds_izvj_mat_ProdaniArtikli_dt_izvj_mat_ProdaniArtikli_HRANA").Value, DataView)
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        P.Called("Izvjesca_Get_PRODANI_ARTIKLI", "@day_start=2024-03-15")
        Assert.Equal(2, rows)
        Assert.Equal(ZalnoNorProgram.Money(70), total)
        Assert.Equal(ZalnoNorProgram.Money(20), drinks)
        Assert.Equal("Pizza", CStr(food.Cast(Of DataRowView)().Single()("ar_naziv")))

        Dim name As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_mat_period_ProdaniArtikli"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno)(Sub(f)
                                                                                     total = f.lbl_TOTAL.Text
                                                                                     f.UltraButton_Tisak.PerformClick()
                                                                                     f.UltraButton_Cancel.PerformClick()
                                                                                 End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 name = f.ReportViewerA4.LocalReport.DisplayName
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        P.Called("Izvjesca_Get_PRODANI_ARTIKLI", "@day_start=2024-03-01", "@day_end=2024-03-31")
        Assert.Equal(ZalnoNorProgram.Money(70), total)
        Assert.Equal("MatIzvj_ProdaniArtikli_20240301-20240331", name)
    End Sub

    ' POS reports, turnover by months: the twelve months of the business year, the answer's months
    ' filled in, the year's total; Tisak > POS printer (FILE).
    <Fact>
    Public Sub Monthly_turnover_to_screen_and_POS_printer()
        P.ClearPosPrint()
        Dim rows As Integer = -1, total As String = Nothing, march As Double = -1
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_pos_mjesecni_prometi"),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Rest_PRODAJA_PO_MJESECIMA)(Sub(f)
                                                                                   Dim g = ZalnoNorProgram.Grid(f)
                                                                                   rows = g.Rows.Count
                                                                                   march = CDbl(g.Rows(2).Cells("TOTAL").Value)
                                                                                   total = f.lbl_total.Text
                                                                                   f.UltraButton_Tisak.PerformClick()
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pos.PerformClick()))
        P.Called("Izvjesca_Get_PROMET_PO_MESECIMA")
        Assert.Equal(12, rows)
        Assert.Equal(250.0, march)
        Assert.Equal(ZalnoNorProgram.Money(350), total)
        Assert.Contains(ZalnoNorProgram.Money(350), P.PosPrint())
    End Sub

    ' Bill reviews, daily list: the day's bills from the answer and their total; a bill's details opened
    ' (Pregledi_Get_RACUN_BY_ID with its id) show its number, company and item; then the list of all bills.
    <Fact>
    Public Sub Daily_bill_list_and_a_bills_details()
        Dim rows As Integer = -1, total As String = Nothing, number As String = Nothing, company As String = Nothing, items As Integer = -1
        P.RunJob(Sub(uc) uc.btn_preg_dnevna_lista.PerformClick(),
                 ZalnoNorProgram.Day(New Date(2024, 3, 15)),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Main)(Sub(f)
                                                                             Dim g = ZalnoNorProgram.Grid(f)
                                                                             rows = g.Rows.Count
                                                                             total = f.lbl_TOTAL.Text
                                                                             g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().First(Function(r) CStr(r.Cells("rz_broj_full").Value) = "8/PP1/1")
                                                                             f.UltraButton_PregledSadrzaja.PerformClick()
                                                                             f.UltraButton_Cancel.PerformClick()
                                                                         End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_Item)(Sub(f)
                                                                        number = f.lbl_broj.Text
                                                                        company = f.lbl_tvrtka.Text
                                                                        items = ZalnoNorProgram.Grid(f).Rows.Count
                                                                        f.UltraButton_Cancel.PerformClick()
                                                                    End Sub))
        P.Called("Pregledi_Get_RACUNI_ZAGLAVLJE", "@day_start=2024-03-15")
        P.Called("Pregledi_Get_RACUN_BY_ID", "@rz_id_pk=8")
        Assert.Empty(P.Messages)
        Assert.Equal(2, rows)
        Assert.Equal(ZalnoNorProgram.Money(70), total)
        Assert.Equal("8/PP1/1", number)
        Assert.Equal("Tvrtka d.o.o.", company)
        Assert.Equal(1, items)

        P.RunJob(Sub(uc) uc.btn_preg_svi_racuni.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Main)(Sub(f)
                                                                             rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                             total = f.lbl_TOTAL.Text
                                                                             f.UltraButton_Cancel.PerformClick()
                                                                         End Sub))
        Assert.Equal(2, rows)
        Assert.Equal(ZalnoNorProgram.Money(70), total)
    End Sub

    ' A bill's details, Tisak > A4: an item of two pieces without a discount (2 x 25.00 with 25 % VAT) goes to
    ' the A4 bill with the net amount of both pieces, 40.00, also as its net amount before the discount.
    <Fact>
    Public Sub Bill_details_to_A4_with_the_net_amount_of_all_pieces()
        Dim answer = IO.Path.Combine(P.Sql.DataFolder, "Pregledi_Get_RACUN_BY_ID.txt")
        Dim before = IO.File.ReadAllText(answer)
        Dim items As DataTable = Nothing
        Try
            IO.File.WriteAllText(answer, before.Replace("|Pizza|50.00|50.00|PDV 25%|10.00|NULL|0.00|0.00|1.00|", "|Pizza|25.00|25.00|PDV 25%|10.00|NULL|0.00|0.00|2.00|"))
            P.RunJob(Sub(uc) uc.btn_preg_dnevna_lista.PerformClick(),
                     ZalnoNorProgram.Day(New Date(2024, 3, 15)),
                     ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Main)(Sub(f)
                                                                                 Dim g = ZalnoNorProgram.Grid(f)
                                                                                 g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().First(Function(r) CStr(r.Cells("rz_broj_full").Value) = "8/PP1/1")
                                                                                 f.UltraButton_PregledSadrzaja.PerformClick()
                                                                                 f.UltraButton_Cancel.PerformClick()
                                                                             End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_Item)(Sub(f)
                                                                            f.UltraButton_Tisak.PerformClick()
                                                                            f.UltraButton_Cancel.PerformClick()
                                                                        End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                     ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                     items = CType(f.ReportViewerA4.LocalReport.DataSources("ds_racun_a4_pregledi_dt_racun_a4_stavke").Value, DataTable)
                                                                     f.UltraButton_CANCEL.PerformClick()
                                                                 End Sub))
        Finally
            IO.File.WriteAllText(answer, before)
        End Try
        Dim item = items.Rows.Cast(Of DataRow)().Single()
        Assert.Equal(40.0, CDbl(item("rs_iznos_VPC")))
        Assert.Equal(40.0, CDbl(item("rs_iznos_VPC_bez_popusta")))
    End Sub

    ' Raw materials in norms (licence feature warehouse, flag in the unregistered licence): the raw
    ' materials of the answer listed, each with the articles whose norm uses it.
    <Fact>
    Public Sub Raw_materials_in_norms_behind_the_licence_feature()
        Dim rows As Integer = -1, caption As String = Nothing
        P.RunJob(Sub(uc) uc.btn_izvj_UdioSirovinaUNormativima.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA)(Sub(f)
                                                                                          rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                          caption = ZalnoNorProgram.Grid(f).Text
                                                                                          f.Close()
                                                                                      End Sub))
        Assert.False(mod_LICENCE.mod_lic_Is_licence_OK(mod_CONFIGURATION.varConfig_LICENCE_MAIN))
        P.Called("Izvjesca_Get_UDIO_SIROVINA_NORMATIVI")
        Assert.Empty(P.Messages)
        Assert.Equal(2, rows)
        Assert.EndsWith("2", caption)
    End Sub

End Class
