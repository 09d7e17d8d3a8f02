''' <summary>
''' Report jobs of the admin control (UserControl_ADMINISTRATOR's toolbar and buttons -> StartOption_*
''' -> DoWork_* -> EndOption_*), behind the licence (nothing here makes or passes a key), against the
''' SQL Server stand-in with data/ and data_reports/, through the shared fixture (ZalnoNorProgram).
''' </summary>
Public Class ReportJobTests
    Implements IClassFixture(Of ReportJobTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_reports")
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ' Daily turnover (Izvještaji > Financijsko dnevno > Osnovno): the day chosen, the report on
    ' screen, then Tisak > A4: the ReportViewer gets the tax recap and renders a PDF.
    <Fact>
    Public Sub Daily_turnover_report_to_screen_and_to_A4()
        Dim screen As String = Nothing, pdf As Byte() = Nothing, recap As DataTable = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_fin_dnev_Osnovno"),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                                   f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(New Date(2024, 3, 15))
                                                                   f.UltraButton_OK.PerformClick()
                                                               End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_OSNOVNO)(Sub(f)
                                                                     screen = f.rtxt.Text
                                                                     f.UltraButton_Tisak.PerformClick()
                                                                     f.UltraButton_Cancel.PerformClick()
                                                                 End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 Dim rep = f.ReportViewerA4.LocalReport
                                                                 recap = CType(rep.DataSources("ds_izvj_fin_Osnovno_dt_izvj_fin_Osnovno").Value, DataTable)
                                                                 pdf = rep.Render("PDF")
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Izvjesca_Get_FINANCIJSKO") AndAlso l.Contains("@is_period_dnevni=") AndAlso l.Contains("2024-03-15"))
        Assert.Empty(P.Messages)
        Assert.Contains("15.03.2024", screen)
        Assert.Contains((100.0).ToString("0.00"), screen)
        Assert.Contains((125.0).ToString("0.00"), screen)
        Assert.Equal(100.0, CDbl(recap.Rows(0)("OSNOVICA")))
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(pdf, 0, 4))
    End Sub

End Class
