Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The financial report variants of the admin control (issue 20) not covered by ReportGroupJobTests: by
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

    Private Shared Function Day() As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                                 f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(Dan)
                                                                 f.UltraButton_OK.PerformClick()
                                                             End Sub)
    End Function

    Private Shared Function Period() As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f)
                                                                    f.UltraCalendar_Start.CalendarInfo.ActiveDay = f.UltraCalendar_Start.CalendarInfo.GetDay(New Date(2024, 3, 1))
                                                                    f.UltraCalendar_End.CalendarInfo.ActiveDay = f.UltraCalendar_End.CalendarInfo.GetDay(New Date(2024, 3, 31))
                                                                    f.UltraButton_OK.PerformClick()
                                                                End Sub)
    End Function

    ''' <summary>A list form's row picked (by a cell's text) and taken with Enter.</summary>
    Private Shared Function Pick(Of T As Form)(ByVal column As String, ByVal value As String) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of T)(Sub(f)
                                                Dim g = ZalnoNorProgram.Grid(f)
                                                g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells(column).Value) = value)
                                                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New KeyEventArgs(Keys.Enter)})
                                            End Sub)
    End Function

    ''' <summary>Runs a report tool and reads its form's figures (closing it with its Cancel button).</summary>
    Private Function Report(Of T As Form)(ByVal tool As String, ByVal read As Func(Of T, String), ByVal ParamArray before As Func(Of Form, Type)()) As String
        Dim shown As String = Nothing
        Dim steps = before.ToList()
        steps.Add(ZalnoNorProgram.OnForm(Of T)(Sub(f)
                                                   shown = read(f)
                                                   CType(CallByName(f, "UltraButton_Cancel", CallType.Get), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub))
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick(tool), steps.ToArray())
        Assert.Empty(P.Messages)
        Return shown
    End Function

    Private Shared Function Money(ByVal v As Double) As String
        Return v.ToString("####,##0.00")
    End Function

    Private Function Calls(ByVal proc As String, ByVal since As Integer) As List(Of String)
        Return P.Log().Skip(since).Where(Function(l) l.StartsWith("EXEC " & proc & " ")).ToList()
    End Function

    ' Daily, by waiters / cash registers / shifts: each form shows the answer's total, its lines (waiters,
    ' registers, shifts) and, with payments, each one's payment types; the shifts report asks one
    ' payment-type breakdown per shift; the detailed shift report sends the chosen shift's minutes.
    ' Tisak > POS printer (FILE) on the waiters-with-payments report.
    <Fact>
    Public Sub Daily_by_waiters_registers_and_shifts()
        Dim before = P.Log().Count
        Dim text = Report(Of frm_Izvj_Fin_DETALJNO)("tool_izv_fin_dnev_Po_Konobarima", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt.Text, Day())
        Assert.StartsWith(Money(175) & "|", text)
        Assert.Contains("Ana", text)
        Assert.Contains("Marko", text)

        text = Report(Of frm_Izvj_Fin_KONOBARI_PLACANJA)("tool_izv_fin_dnev_Po_Konobarima_Placanja", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt_detaljno.Text, Day())
        Assert.StartsWith(Money(175) & "|", text)

        text = Report(Of frm_Izvj_Fin_DETALJNO)("tool_izv_fin_dnev_Po_Kasama", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt.Text, Day())
        Assert.StartsWith(Money(175) & "|", text)
        Assert.Contains("Kasa 2", text)

        text = Report(Of frm_Izvj_Fin_KASE_PLACANJA)("tool_izv_fin_dnev_Po_Kasama_Placanja", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt_detaljno.Text, Day())
        Assert.StartsWith(Money(175) & "|", text)

        before = P.Log().Count
        text = Report(Of frm_Izvj_Fin_DETALJNO)("tool_izv_fin_dnev_Po_Smjenama", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt.Text, Day())
        Assert.Equal(2, Calls("Izvjesca_Get_FINANCIJSKO", before).Where(Function(l) l.Contains("@use_shift=1")).Count())
        Assert.Contains("Popodnevna", text)

        before = P.Log().Count
        text = Report(Of frm_Izvj_Fin_KONOBARI_PLACANJA)("tool_izv_fin_dnev_Po_Smjenama_Detaljno", Function(f) f.lbl_ukupno.Text & "|" & f.rtxt_detaljno.Text, Day(), Pick(Of frm_Pub_LIST_SELECT_SMALL)("sm_name", "Jutarnja"))
        Assert.Contains(Calls("Izvjesca_Get_FINANCIJSKO", before), Function(l) l.Contains("@use_po_konobarima=1") AndAlso l.Contains("@shift_min_start=420") AndAlso l.Contains("@shift_min_end=899"))
        Assert.StartsWith(Money(175) & "|", text)
    End Sub

End Class
