Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The financial report variants of the admin control not covered by ReportGroupJobTests: by
''' waiters, cash registers, shifts (+ payments, detailed), article categories, payment types (+ taxes), the
''' period basic report and turnover with tips, each from its tool (StartOption_* -> DoWork_* -> EndOption_*),
''' behind the licence, against the SQL Server stand-in with data/, data_rep/ (basic and tips answers) and
''' data_fin/ (one answer per breakdown flag of Izvjesca_Get_FINANCIJSKO, the shifts, the waiters).
''' </summary>
Public Class FinancialReportVariantTests
    Implements IClassFixture(Of FinancialReportVariantTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_rep", "data_fin")
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    Private Shared ReadOnly Dan As New Date(2024, 3, 15)

    ''' <summary>Runs a report tool and reads its form's figures (closing it with its Cancel button).</summary>
    Private Function Report(Of T As Form)(ByVal tool As String, ByVal read As Func(Of T, String), ByVal ParamArray before As Func(Of Form, Type)()) As String
        Dim shown As String = Nothing
        Dim steps = before.ToList()
        steps.Add(ZalnoNorProgram.OnForm(Of T)(Sub(f)
                                                   shown = read(f)
                                                   CType(f.Controls.Find("UltraButton_Cancel", True).First(), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub))
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick(tool), steps.ToArray())
        Assert.Empty(P.Messages)
        Return shown
    End Function

    ' Daily, by waiters / cash registers / shifts: each form shows the answer's total, its lines (waiters,
    ' registers, shifts) and, with payments, each one's payment types; the shifts report asks one
    ' payment-type breakdown per shift; the detailed shift report sends the chosen shift's minutes.
    ' Tisak > POS printer (FILE) on the waiters-with-payments report.
    <Fact>
    Public Sub Daily_by_waiters_registers_and_shifts()
        Dim before = P.Log().Count
        Dim text = Report(Of frm_Izvj_Fin_DETALJNO)("tool_izv_fin_dnev_Po_Konobarima", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt.Text, ZalnoNorProgram.Day(Dan))
        Assert.StartsWith(ZalnoNorProgram.Money(175) & "|", text)
        Assert.Contains("Ana", text)
        Assert.Contains("Marko", text)

        text = Report(Of frm_Izvj_Fin_KONOBARI_PLACANJA)("tool_izv_fin_dnev_Po_Konobarima_Placanja", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt_detaljno.Text, ZalnoNorProgram.Day(Dan))
        Assert.StartsWith(ZalnoNorProgram.Money(175) & "|", text)

        text = Report(Of frm_Izvj_Fin_DETALJNO)("tool_izv_fin_dnev_Po_Kasama", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt.Text, ZalnoNorProgram.Day(Dan))
        Assert.StartsWith(ZalnoNorProgram.Money(175) & "|", text)
        Assert.Contains("Kasa 2", text)

        text = Report(Of frm_Izvj_Fin_KASE_PLACANJA)("tool_izv_fin_dnev_Po_Kasama_Placanja", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt_detaljno.Text & "|" & f.rtxt_osnovno.Text, ZalnoNorProgram.Day(Dan))
        Assert.StartsWith(ZalnoNorProgram.Money(175) & "|", text)
        Assert.Contains("Kasa 2", text)
        Assert.Contains("PDV 25%", text)

        before = P.Log().Count
        text = Report(Of frm_Izvj_Fin_DETALJNO)("tool_izv_fin_dnev_Po_Smjenama", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt.Text, ZalnoNorProgram.Day(Dan))
        Assert.Equal(2, P.Calls("Izvjesca_Get_FINANCIJSKO", before).Where(Function(l) l.Contains("@use_shift=1")).Count())
        Assert.Contains("Popodnevna", text)

        before = P.Log().Count
        text = Report(Of frm_Izvj_Fin_KONOBARI_PLACANJA)("tool_izv_fin_dnev_Po_Smjenama_Detaljno", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt_detaljno.Text, ZalnoNorProgram.Day(Dan), ZalnoNorProgram.Pick(Of frm_Pub_LIST_SELECT_SMALL)("sm_name", "Jutarnja"))
        Assert.Contains(P.Calls("Izvjesca_Get_FINANCIJSKO", before), Function(l) l.Contains("@use_po_konobarima=1") AndAlso l.Contains("@shift_min_start=420") AndAlso l.Contains("@shift_min_end=899"))
        Assert.StartsWith(ZalnoNorProgram.Money(175) & "|", text)
    End Sub

    ' Period basic report, then by article categories and by payment types with taxes: the basic answer's
    ' 125.00 and the period on screen; the categories and their total; the payment types (their system
    ' types summed) and Tisak > A4: the ReportViewer stand-in gets the payment types and renders them.
    <Fact>
    Public Sub Period_basic_by_categories_and_by_payment_types_with_taxes_to_A4()
        Dim before = P.Log().Count
        Dim text = Report(Of frm_Izvj_Fin_OSNOVNO)("tool_izv_fin_period_Osnovno", Function(f) f.rtxt.Text, ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)))
        Assert.Contains(P.Calls("Izvjesca_Get_FINANCIJSKO", before), Function(l) l.Contains("@is_period_nadnevak=") AndAlso l.Contains("@day_start=2024-03-01 00:00:00") AndAlso l.Contains("@day_end=2024-03-31 23:59:59"))
        Assert.Contains("01.03.2024", text)
        Assert.Contains(ZalnoNorProgram.Money(125), text)

        text = Report(Of frm_Izvj_Fin_DETALJNO)("tool_izv_fin_period_Po_Kateg_Artikala", Function(f) f.lbl_ukupno.Text & "|" & f.lbl_uk_broj_racuna.Text & "|" & f.rtxt.Text, ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)))
        Assert.StartsWith(ZalnoNorProgram.Money(175) & "|5|", text)
        Assert.Contains("Hrana", text)

        Dim total As String = Nothing, screen As String = Nothing, payments As DataTable = Nothing, pdf As String = Nothing, a4Error As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_fin_period_Po_Vrstama_Placanja_Porezi"),
                 ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_DETALJNO)(Sub(f)
                                                                      total = f.lbl_ukupno.Text
                                                                      screen = f.rtxt.Text
                                                                      f.UltraButton_Tisak.PerformClick()
                                                                      f.UltraButton_Cancel.PerformClick()
                                                                  End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 Try
                                                                     Dim rep = f.ReportViewerA4.LocalReport
                                                                     payments = AsTable(rep.DataSources("ds_izvj_fin_PoVrstamaPlacanja_dt_izvj_fin_Main_nacini_placanja").Value)
                                                                     pdf = System.Text.Encoding.UTF8.GetString(rep.Render("PDF"))
                                                                 Catch ex As Exception
                                                                     a4Error = ex.ToString()
                                                                 End Try
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        Assert.Empty(P.Messages)
        Assert.Null(a4Error)
        Assert.Equal(ZalnoNorProgram.Money(175), total)
        Assert.Contains("Gotovinsko plaćanje", screen)
        Assert.Equal(2, payments.Rows.Count)
        Assert.StartsWith("%PDF", pdf)
        Assert.Contains("Kartica", pdf)
    End Sub

    ' Turnover with tips, day (all waiters) and period (one waiter chosen): the waiters' turnover from the
    ' by-waiters answer, the tips from the tips answer, their sum; Tisak > POS printer (FILE) prints it. The
    ' waiter's report shows his turnover with his tips (100.00 + 8.00), by payment type and by system type,
    ' a tip paid by a system type he had no sales in on a line of its own.
    <Fact>
    Public Sub Turnover_with_tips_day_and_one_waiters_period_to_POS_printer()
        P.ClearPosPrint()
        Dim shown As String() = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_Promet_I_Napojnice_Dnevno"),
                 ZalnoNorProgram.Day(Dan),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_PROMET_I_NAPOJNICE)(Sub(f)
                                                                                shown = {f.lbl_uk_PROMET.Text, f.lbl_uk_NAPOJNICE.Text, f.lbl_uk_PROMET_I_NAPOJNICE.Text}
                                                                                f.UltraButton_Tisak.PerformClick()
                                                                                f.UltraButton_Cancel.PerformClick()
                                                                            End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pos.PerformClick()))
        Assert.Empty(P.Messages)
        Assert.Equal({ZalnoNorProgram.Money(175), ZalnoNorProgram.Money(10), ZalnoNorProgram.Money(185)}, shown)
        Dim printed = P.PosPrint()
        Assert.Contains("Promet i napojnice po konobarima", printed)
        Assert.Contains("Ana" & Space(39) & ZalnoNorProgram.Money(108), printed)

        Dim before = P.Log().Count
        Dim text = Report(Of frm_Izvj_Fin_PROMET_I_NAPOJNICE_Konobar)("tool_izv_Promet_I_Napojnice_Konobar_Period", Function(f) f.lbl_konobar.Text & "|" & f.lbl_ukupno.Text & "|" & f.rtxt_details.Text,
                                                                       ZalnoNorProgram.Pick(Of frm_Pub_LIST_SELECT_MEDIUM)("kn_name", "Ana"), ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)))
        Assert.Contains(P.Calls("Izvjesca_Get_FINANCIJSKO_NAPOJNICE", before), Function(l) l.Contains("@day_start=2024-03-01"))
        Assert.StartsWith("Ana|" & ZalnoNorProgram.Money(108) & "|", text)
        Assert.Matches("Kartice\s+" & ZalnoNorProgram.Money(43), text)
        Assert.Matches("Gotovina\s+" & ZalnoNorProgram.Money(5), text)
        Assert.DoesNotContain("Marko", text)
    End Sub

    ' Period by payment types chosen with times of day (the print option for periods with time): Tisak > A4
    ' gives the report its periodic title (MAIN_LABEL), as a period of whole days does.
    <Fact>
    Public Sub Time_of_day_period_by_payment_types_to_A4_has_the_periodic_title()
        Dim text As String = Nothing
        Dim withTime = mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME
        mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = True
        Try
            P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_fin_period_Po_Vrstama_Placanja"),
                     ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD_WITH_TIME)(Sub(f)
                                                                                    f.UltraCalCombo_DatumStart.Value = Dan
                                                                                    f.UltraCalCombo_DatumEnd.Value = Dan
                                                                                    f.txt_hour_start.Text = "10"
                                                                                    f.txt_minute_start.Text = "00"
                                                                                    f.txt_hour_End.Text = "12"
                                                                                    f.txt_minute_End.Text = "45"
                                                                                    f.UltraButton_OK.PerformClick()
                                                                                End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_DETALJNO)(Sub(f)
                                                                          f.UltraButton_Tisak.PerformClick()
                                                                          f.UltraButton_Cancel.PerformClick()
                                                                      End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                     ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                     text = System.Text.Encoding.UTF8.GetString(f.ReportViewerA4.LocalReport.Render("TEXT"))
                                                                     f.UltraButton_CANCEL.PerformClick()
                                                                 End Sub))
        Finally
            mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = withTime
        End Try
        Assert.Empty(P.Messages)
        Assert.Matches("MAIN_LABEL\s*\| PERIODIČNI FINANCIJSKI PROMET", text)
    End Sub

    Private Shared Function AsTable(ByVal value As Object) As DataTable
        If TypeOf value Is DataView Then Return DirectCast(value, DataView).ToTable()
        Return DirectCast(value, DataTable)
    End Function

End Class
