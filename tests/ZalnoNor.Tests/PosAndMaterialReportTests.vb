Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The POS reports (tool_izv_pos_*), the material reports' variants (tool_izv_mat_*) and the book of daily
''' turnover by payments (tool_izv_KnjigaDnevnihPrometa_PoPlacanjima*) from their tools, behind the licence,
''' against the SQL Server stand-in with data/, data_rep/ (shared answers) and data_posrep/.
''' </summary>
Public Class PosAndMaterialReportTests
    Implements IClassFixture(Of PosAndMaterialReportTests.Program)

    ''' <summary>
    ''' One program instance serves every test in this class because xUnit builds the class fixture
    ''' once, so its call log, messages and POS printer output build up from test to test unless a
    ''' test clears or skips past them.
    ''' </summary>
    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            ' Unlike the master-data fixture, this one names two answer folders and overrides
            ' neither Prepare nor Licensed.
            MyBase.New("data_rep", "data_posrep")
        End Sub
    End Class

    Private ReadOnly P As Program

    ''' <summary>
    ''' xUnit passes the shared fixture in here for each test, so the field below points to that one
    ''' program.
    ''' </summary>
    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ''' <summary>
    ''' Midnight of 15.03.2024; the period dialogs turn it into 00:00:00 to 23:59:59, while the
    ''' single-day dialog sends midnight as both ends.
    ''' </summary>
    Private Shared ReadOnly Day15 As New Date(2024, 3, 15)

    ''' <summary>A raw-material consumption report from its tool: its total and payment line; the card read.</summary>
    Private Function Used(ByVal tool As String, ByVal ParamArray steps As Func(Of Form, Type)()) As String()
        Dim r As String() = Nothing
        ' The log's length before the job, so the check below sees only the calls this report made
        ' and not earlier ones in the shared log.
        Dim before = P.Log().Count
        ' The caller's dialog steps come first and the report form's step is appended last,
        ' because the period or payment dialogs open before the consumption form does.
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick(tool),
                 steps.Concat({ZalnoNorProgram.OnForm(Of frm_Izvj_Mat_UTROSAK_SIROVINA)(Sub(f)
                                                                                          ' The total label comes first in the returned array
                                                                                          ' and the payment label second; if the form never
                                                                                          ' opens, r stays Nothing.
                                                                                          r = {f.lbl_TOTAL.Text, f.lbl_pay_type.Text}
                                                                                          ' Cancel closes the report so the job can end and
                                                                                          ' the next step list can run.
                                                                                          f.UltraButton_Cancel.PerformClick()
                                                                                      End Sub)}).ToArray())
        ' Each consumption variant must read the raw material's card, whatever filter it was
        ' given.
        Assert.Contains(P.Log().Skip(before), Function(l) l.StartsWith("EXEC Skladiste_Get_SIROVINA_INFO "))
        Return r
    End Function

    ' POS reports over 15.03.2024, each from its tool: consumption tax (drink categories and their total on screen,
    ' then Tisak > POS printer FILE), sales by hours (the hours' shares), the book of issued bills (the day's turnover
    ' and its transfer bill, the three recaps), an article's sales by days (the article chosen from the list), profit
    ' (base without representation less the raw materials used) and the top list (the sold articles). The book's
    ' transfer bill carries the total recalculated from its items (Pregledi_Get_RACUN_BY_ID).
    <Fact>
    Public Sub POS_reports_from_their_tools()
        ' Clears earlier POS printer output so that PosPrint below holds only this report's print.
        P.ClearPosPrint()
        Dim text As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_pos_PorezNaPotrosnju"),
                 ZalnoNorProgram.Period(Day15, Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_DETALJNO)(Sub(f)
                                                                      text = f.rtxt.Text
                                                                      ' Tisak is pressed before Cancel; the print-choice
                                                                      ' form it opens is handled by the next step, which
                                                                      ' sends the print to the POS printer.
                                                                      f.UltraButton_Tisak.PerformClick()
                                                                      f.UltraButton_Cancel.PerformClick()
                                                                  End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pos.PerformClick()))
        ' The consumption-tax report asks for the financial report by drink categories over the
        ' whole day, from midnight to 23:59:59.
        P.Called("Izvjesca_Get_FINANCIJSKO", "@use_po_kategorijama_pica=1", "@day_start=2024-03-15 00:00:00", "@day_end=2024-03-15 23:59:59")
        Assert.Contains("Alkoholna pića", text)
        ' The same total must appear on screen here and in the printed text below, written as the
        ' program writes money.
        Assert.Contains(ZalnoNorProgram.Money(153), text)
        Dim printed = P.PosPrint()
        Assert.Contains("Bezalkoholna pića", printed)
        Assert.Contains(ZalnoNorProgram.Money(153), printed)

        Dim hours As String() = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_pos_Prodaja_Po_Satima"),
                 ZalnoNorProgram.Period(Day15, Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Rest_PRODAJA_PO_SATIMA)(Sub(f)
                                                                                ' Each grid row becomes its hour period followed by
                                                                                ' its share, so the hours' order and their
                                                                                ' percentages can be compared with one array.
                                                                                hours = ZalnoNorProgram.Grid(f).Rows.Cast(Of UltraGridRow)().Select(Function(r) CStr(r.Cells("Hour_Period").Value) & " " & CStr(r.Cells("Percent_String").Value)).ToArray()
                                                                                f.UltraButton_Cancel.PerformClick()
                                                                            End Sub))
        P.Called("Izvjesca_Get_PRODAJA_ARTIKALA_PO_SATIMA", "@day_start=2024-03-15 00:00:00")
        ' Only two hours had sales; their shares, 20 and 80, add up to 100.
        Assert.Equal({"09 - 10 h " & ZalnoNorProgram.Money(20) & " %", "12 - 13 h " & ZalnoNorProgram.Money(80) & " %"}, hours)

        ' The counters start at -1 so an assert fails if a step never ran; rows is reused by the
        ' later reports in this test.
        Dim rows As Integer = -1, trans As String = Nothing, promet As String = Nothing, ukupno As String = Nothing, bill As Double = -1
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_pos_knjiga_izlaznih_racuna"),
                 ZalnoNorProgram.Period(Day15, Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Rest_KNJIGA_IZLAZNIH_RACUNA)(Sub(f)
                                                                                     rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                     ' The second grid row is the transfer bill, whose
                                                                                     ' TOTAL must be 50.
                                                                                     bill = CDbl(ZalnoNorProgram.Grid(f).Rows(1).Cells("TOTAL").Value)
                                                                                     trans = f.lbl_Tot_Trans_UKUPNO.Text
                                                                                     promet = f.lbl_Tot_Promet_UKUPNO.Text
                                                                                     ukupno = f.lbl_Tot_Ukupno_UKUPNO.Text
                                                                                     f.UltraButton_Cancel.PerformClick()
                                                                                 End Sub))
        ' The header call has @use_virman=1, so transfer bills are read along with the day's
        ' bills.
        P.Called("Pregledi_Get_RACUNI_ZAGLAVLJE", "@use_virman=1")
        ' Bill 8 is read again by its id, which is the call the recalculated total depends on.
        P.Called("Pregledi_Get_RACUN_BY_ID", "@rz_id_pk=8")
        Assert.Equal(2, rows)
        Assert.Equal(50.0, bill)
        ' The recap labels must add up: 50 of transfers plus 75 of turnover give the 125 in the
        ' overall total.
        Assert.Equal(ZalnoNorProgram.Money(50), trans)
        Assert.Equal(ZalnoNorProgram.Money(75), promet)
        Assert.Equal(ZalnoNorProgram.Money(125), ukupno)

        Dim article As String = Nothing, total As String = Nothing
        ' The article list opens before the period dialog, so the Pick step must come before the
        ' Period step; the steps follow the order in which forms open.
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_pos_prodaja_artikla_po_danima"),
                 ZalnoNorProgram.Pick(Of frm_Pub_LIST_SELECT_MEDIUM)("ar_naziv", "Mineralna voda"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 14), Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA)(Sub(f)
                                                                                       rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                       article = f.lbl_ar_name.Text
                                                                                       total = f.lbl_uk_financijsko.Text
                                                                                       f.UltraButton_Cancel.PerformClick()
                                                                                   End Sub))
        ' Article 1 is the one picked by name, and the period starts on the 14th.
        P.Called("Izvjesca_Get_PRODAJA_ARTIKLA_PO_DANIMA", "@ar_id_pk=1", "@day_start=2024-03-14 00:00:00")
        Assert.Equal(2, rows)
        Assert.Equal("Mineralna voda", article)
        ' The two days' rows give a sales total of 10 for this article.
        Assert.Equal(ZalnoNorProgram.Money(10), total)

        Dim profit As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_pos_profit"),
                 ZalnoNorProgram.Period(Day15, Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Rest_PROFIT)(Sub(f)
                                                                    profit = f.lbl_profit.Text
                                                                    f.UltraButton_Cancel.PerformClick()
                                                                End Sub))
        ' Profit is built from the financial report by payment types together with the
        ' raw-material info.
        P.Called("Izvjesca_Get_FINANCIJSKO", "@use_po_vrstama_placanja=1", "@day_start=2024-03-15 00:00:00")
        P.Called("Skladiste_Get_SIROVINA_INFO")
        ' The base of 100 less the 12 of raw materials used gives 88; the same 12 appears as the
        ' day's consumption further down.
        Assert.Equal(ZalnoNorProgram.Money(100 - 12), profit)

        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_pos_rang_lista_prodaje"),
                 ZalnoNorProgram.Period(Day15, Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Rest_PRODAJA_TOP_LISTA_ARTIKALA)(Sub(f)
                                                                                        rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                        f.UltraButton_Cancel.PerformClick()
                                                                                    End Sub))
        P.Called("Izvjesca_Get_PRODANI_ARTIKLI", "@day_start=2024-03-15 00:00:00")
        Assert.Equal(2, rows)
        ' No message box may appear during any of the six reports.
        Assert.Empty(P.Messages)
    End Sub

    ' Material reports, each from its tool: sold articles by article groups (the day's total, then Tisak > A4: the
    ' ReportViewer stand-in renders the groups' articles), by groups for one waiter (the waiter chosen, the call with
    ' his id, his articles only), filtered (the query form confirmed without filters), the raw materials used (all
    ' payments, one payment, all payments but one, all warehouse documents: the raw material's card read for each) and
    ' the sold articles printed day by day to the POS printer (FILE) by the auto-print form.
    <Fact>
    Public Sub Material_report_variants_from_their_tools()
        Dim total As String = Nothing, pdf As String = Nothing
        ' A daily report, so a single Day step stands in for the period dialog.
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_mat_dnev_ProdaniArtikli_PoGrupama"),
                 ZalnoNorProgram.Day(Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama)(Sub(f)
                                                                                       total = f.lbl_TOTAL.Text
                                                                                       f.UltraButton_Tisak.PerformClick()
                                                                                       f.UltraButton_Cancel.PerformClick()
                                                                                   End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 ' The A4 report's PDF bytes are decoded as UTF-8 so
                                                                 ' the header and article names can be searched as
                                                                 ' text.
                                                                 pdf = Text.Encoding.UTF8.GetString(f.ReportViewerA4.LocalReport.Render("PDF"))
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        ' The daily variant sends the same midnight as both the start and the end of the day.
        P.Called("Izvjesca_Get_PRODANI_ARTIKLI_PO_GRUPAMA", "@day_start=2024-03-15 00:00:00", "@day_end=2024-03-15 00:00:00")
        Assert.Equal(ZalnoNorProgram.Money(70), total)
        Assert.StartsWith("%PDF", pdf)
        ' The group's article must reach the rendered report, not just the form.
        Assert.Contains("Pizza", pdf)

        Dim waiter As String = Nothing
        ' The waiter is chosen before the period, in the order the dialogs open.
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_mat_period_ProdaniArtikli_PoGrupama_Konobar"),
                 ZalnoNorProgram.Pick(Of frm_Pub_LIST_SELECT_MEDIUM)("kn_name", "Ana"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama)(Sub(f)
                                                                                       total = f.lbl_TOTAL.Text
                                                                                       waiter = f.lbl_konobar.Text
                                                                                       f.UltraButton_Cancel.PerformClick()
                                                                                   End Sub))
        ' Picking the waiter Ana makes the call carry @kn_id_pk=1, and the month runs to 31.03 at
        ' 23:59:59.
        P.Called("Izvjesca_Get_PRODANI_ARTIKLI_PO_GRUPAMA", "@day_start=2024-03-01 00:00:00", "@day_end=2024-03-31 23:59:59", "@kn_id_pk=1")
        ' Only that waiter's articles count toward her total of 20.
        Assert.Equal(ZalnoNorProgram.Money(20), total)
        Assert.Contains("Ana", waiter)

        ' The query form is confirmed with OK and no filters set, so the list covers all of the
        ' day's sold articles.
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_mat_dnev_ProdaniArtikli_Filtrirani"),
                 ZalnoNorProgram.Day(Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Mat_PRODANI_ARTIKLI_Special_Query)(Sub(f) f.UltraButton_OK.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List)(Sub(f)
                                                                                         total = f.lbl_total.Text
                                                                                         f.UltraButton_Cancel.PerformClick()
                                                                                     End Sub))
        P.Called("Izvjesca_Get_PRODANI_ARTIKLI", "@day_start=2024-03-15 00:00:00")
        ' With no filters, the list's total equals the 70 of the group report for the same day.
        Assert.Equal(ZalnoNorProgram.Money(70), total)

        ' Element 0 of the array that Used returns is the total label.
        Assert.Equal(ZalnoNorProgram.Money(12), Used("tool_izv_mat_dnev_UtrosakSirovine", ZalnoNorProgram.Day(Day15))(0))
        Dim cash = Used("tool_izv_mat_period_UtrosakSirovine_Po_Placanju", ZalnoNorProgram.Period(Day15, Day15), ZalnoNorProgram.Pick(Of frm_Pub_LIST_SELECT_SMALL)("np_name", "Gotovina"))
        Assert.Equal(ZalnoNorProgram.Money(12), cash(0))
        ' Element 1 is the payment label, which names the payment that was picked.
        Assert.Contains("Gotovina", cash(1))
        ' Leaving out Gotovina brings the total to 0, while Gotovina alone gives 12, so all of the
        ' day's consumption in these answers comes through that payment.
        Assert.Equal(ZalnoNorProgram.Money(0), Used("tool_izv_mat_dnev_UtrosakSirovine_Bez_Placanja", ZalnoNorProgram.Day(Day15), ZalnoNorProgram.Pick(Of frm_Pub_LIST_SELECT_SMALL)("np_name", "Gotovina"))(0))
        ' Counting every warehouse document over all of March gives 14.4, which is more than the
        ' 12 of the 15th alone.
        Assert.Equal(ZalnoNorProgram.Money(14.4), Used("tool_izv_mat_period_UtrosakSirovine_SviSkladDok", ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)))(0))

        ' Cleared again so that the count of Pizza below sees only the auto-print output.
        P.ClearPosPrint()
        ' As in Used, the log's length is kept so that only the auto-print's report calls are
        ' counted.
        Dim beforeAuto = P.Log().Count
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_mat_dnev_ProdaniArtikli_AutoPrint"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 14), Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Mat_PRODANI_ARTIKLI_Auto_Print)(Sub(f) f.UltraButton_Start.PerformClick()))
        ' The two-day period, 14th and 15th, gives one sold-articles call per day.
        Assert.Equal(2, P.Log().Skip(beforeAuto).Count(Function(l) l.StartsWith("EXEC Izvjesca_Get_PRODANI_ARTIKLI ")))
        ' Each day's printout lists Pizza once, so two days give two matches.
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(P.PosPrint(), "Pizza").Count)
        ' The auto-print run must show exactly two message boxes.
        Assert.Equal(2, P.Messages.Count)
    End Sub

    ' Book of daily turnover by payments over 14.-15.03.2024: one payment-types call a day and one for the period (its
    ' totals on the form); the basic book lists the payments by their names, the system one by their system payments;
    ' the book by payments and taxes the same, then Tisak > A4: the ReportViewer stand-in renders the days.
    <Fact>
    Public Sub Book_of_daily_turnover_by_payments_from_its_tools()
        ' Runs one variant of the book and returns its distinct payment names; it is used for the
        ' basic and the system tools, which must agree on calls and totals.
        Dim payments = Function(tool As String) As String()
                           Dim names As String() = Nothing, total As String = Nothing, before = P.Log().Count
                           P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick(tool),
                                    ZalnoNorProgram.Period(New Date(2024, 3, 14), Day15),
                                    ZalnoNorProgram.OnForm(Of frm_Izvj_List_DNEVNI_PROMETI_Placanja)(Sub(f)
                                                                                                        ' The grid's source is a DataSet, and the payment
                                                                                                        ' names are taken from its second table, with
                                                                                                        ' duplicates across days removed.
                                                                                                        Dim ds = CType(ZalnoNorProgram.Grid(f).DataSource, DataSet)
                                                                                                        names = ds.Tables(1).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("PLACANJE_NAME"))).Distinct().ToArray()
                                                                                                        total = f.lbl_total.Text
                                                                                                        f.UltraButton_Cancel.PerformClick()
                                                                                                    End Sub))
                           ' Keeps only this run's financial calls by payment types, leaving out
                           ' calls from any other report in the shared log.
                           Dim calls = P.Log().Skip(before).Where(Function(l) l.StartsWith("EXEC Izvjesca_Get_FINANCIJSKO ") AndAlso l.Contains("@use_po_vrstama_placanja=1")).ToList()
                           ' One daily call for each of the two days.
                           Assert.Equal(2, calls.Where(Function(l) l.Contains("@is_period_dnevni=")).Count())
                           ' The period call is recognised by its flag and by ending on the 15th
                           ' at 23:59:59.
                           Assert.Contains(calls, Function(l) l.Contains("@is_period_nadnevak=") AndAlso l.Contains("@day_end=2024-03-15 23:59:59"))
                           ' Both variants show the same period total of 150.
                           Assert.Equal(ZalnoNorProgram.Money(150), total)
                           Return names
                       End Function
        ' The basic book shows the payments' own names.
        Assert.Equal({"Gotovina EUR", "Reprezentacija"}, payments("tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Osnovno"))
        ' The system book shows the system payments; only the cash name differs from the basic
        ' book.
        Assert.Equal({"Gotovina", "Reprezentacija"}, payments("tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Sistemsko"))

        Dim rows As Integer = -1, total2 As String = Nothing, pdf As String = Nothing
        ' The payments-and-taxes book uses the same two-day period and then prints on A4.
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_KnjigaDnevnihPrometa_PoPlacanjimaPorezima"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 14), Day15),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_List_DNEVNI_PROMETI_Placanja_Porezi)(Sub(f)
                                                                                            rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                                            total2 = f.lbl_total.Text
                                                                                            ' Tisak before Cancel, as above; the print-choice
                                                                                            ' and A4 forms follow as the next two steps.
                                                                                            f.UltraButton_Tisak.PerformClick()
                                                                                            f.UltraButton_Cancel.PerformClick()
                                                                                        End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 pdf = Text.Encoding.UTF8.GetString(f.ReportViewerA4.LocalReport.Render("PDF"))
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        ' One row per day of the period.
        Assert.Equal(2, rows)
        Assert.Equal(ZalnoNorProgram.Money(150), total2)
        Assert.StartsWith("%PDF", pdf)
        ' The rendered PDF must carry the second day's date, which shows that the days reach the
        ' report.
        Assert.Contains("15.03.2024", pdf)
        Assert.Empty(P.Messages)
    End Sub

End Class
